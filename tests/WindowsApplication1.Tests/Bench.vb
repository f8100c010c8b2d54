''' <summary>
''' The LED controller's end of the serial line for the tests: a pty made by socat, linked as COM10
''' in the output folder, which is also the working folder that the form reads its data from.
''' </summary>
Public NotInheritable Class Line
    Implements IDisposable

    Private ReadOnly socat As Process
    Private ReadOnly received As New ConcurrentQueue(Of Byte)

    Public Sub New()
        Environment.CurrentDirectory = AppContext.BaseDirectory
        socat = Process.Start(New ProcessStartInfo("socat", "-u pty,raw,echo=0,link=COM10 -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As Stream = socat.StandardOutput.BaseStream
        Dim reader As New Thread(Sub()
                                     Dim value As Integer = output.ReadByte()
                                     While value >= 0
                                         received.Enqueue(CByte(value))
                                         value = output.ReadByte()
                                     End While
                                 End Sub) With {.IsBackground = True}
        reader.Start()
        SpinWait.SpinUntil(Function() File.Exists("COM10"), 5000)
    End Sub

    ''' <summary>Takes the whole frames that have arrived, each as "250,addr,R,G,B".</summary>
    Public Function Take() As List(Of String)
        Dim frames As New List(Of String)
        While received.Count >= 5
            Dim frame(4) As Byte
            For i = 0 To 4
                received.TryDequeue(frame(i))
            Next
            frames.Add(String.Join(",", frame))
        End While
        Return frames
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        socat.Kill()
        socat.WaitForExit()
    End Sub
End Class

<CollectionDefinition("Form1")>
Public Class Form1Collection
    Implements ICollectionFixture(Of Line)
End Class

''' <summary>
''' The form as the program makes it (My.Forms' Form1), shown and run on the test's thread. Message
''' boxes that it shows are closed and their captions kept in Boxes.
''' </summary>
Public NotInheritable Class Panel
    Implements IDisposable

    Public ReadOnly Form As Form1
    Public ReadOnly Frames As New List(Of String)
    Public ReadOnly Boxes As New List(Of String)
    Private ReadOnly line As Line
    Private WithEvents Closer As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}

    Public Sub New(line As Line)
        Me.line = line
        line.Take()
        Form = Global.WindowsApplication1.My.MyProject.Forms.Form1
        Form.Show()
        Application.DoEvents()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Form).ToList()
            Boxes.Add(box.Text)
            box.Close()
        Next
    End Sub

    ''' <summary>Runs the form's timers, collecting the frames that arrive, until done holds or the time is up.</summary>
    Public Function Pump(done As Func(Of Boolean), Optional seconds As Double = 5) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Frames.AddRange(line.Take())
            If done() Then Return True
            Thread.Sleep(10)
        Loop While clock.Elapsed.TotalSeconds < seconds
        Return False
    End Function

    ''' <summary>Runs the form's timers for the given time and returns the frames that arrived meanwhile.</summary>
    Public Function Wait(seconds As Double) As List(Of String)
        Dim before = Frames.Count
        Pump(Function() False, seconds)
        Return Frames.Skip(before).ToList()
    End Function

    ''' <summary>Opens COM10 with the シリアルポート button.</summary>
    Public Sub OpenPort()
        Form.SP_Bt1.PerformClick()
        Assert.True(Form.SerialPort1.IsOpen)
    End Sub

    ''' <summary>Chooses a program in the list, the shipped one unless named, as a click does.</summary>
    Public Sub ChooseProgram(Optional name As String = "sample.txt")
        Form.LB1.SelectedIndex = Form.LB1.FindStringExact(name)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        Form.Close()
        Application.DoEvents()
    End Sub
End Class
