''' <summary>The jobs that send frames to the LED controller, read at the controller's end of the line.</summary>
<Collection("Form1")>
Public Class SerialTests
    ''' <summary>
    ''' This is the colour a button is expected to take when its job is stopped or refused, as RGB
    ''' 255,192,192.
    ''' </summary>
    Private Shared ReadOnly Pink As Color = Color.FromArgb(255, 192, 192)
    ''' <summary>
    ''' This frame is address 225 with all three channels zero. The form is expected to send it
    ''' after an end time passes.
    ''' </summary>
    Private Const Off As String = "250,225,0,0,0"
    Private ReadOnly line As Line

    Public Sub New(line As Line)
        Me.line = line
    End Sub

    ''' <summary>A time of day as Timer3 compares it with the start and end times.</summary>
    Private Shared Function Clock(time As Date) As String
        ' ToLongTimeString can give a one-digit hour such as "7:05:09". Padding to eight
        ' characters with zeros gives "07:05:09", which matches the "17:00:00" form of the start
        ' and end boxes.
        Return time.ToLongTimeString().PadLeft(8, "0"c)
    End Function

    <Fact>
    Public Sub PortOpensAndClosingStopsBothTimers()
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.OpenPort()
            Assert.Equal(Color.Lime, f.SP_Bt1.BackColor)
            f.Button1.PerformClick()
            ' Slider mode sends only when Timer1 ticks, so Pump waits for the first frame.
            Assert.True(panel.Pump(Function() panel.Frames.Any()))
            ' A click on an open port closes it and must also stop Timer1 here, and Timer2 in the
            ' second half.
            f.SP_Bt1.PerformClick()
            Assert.False(f.SerialPort1.IsOpen)
            Assert.False(f.Timer1.Enabled)
            Assert.Equal(Pink, f.SP_Bt1.BackColor)

            panel.OpenPort()
            panel.ChooseProgram()
            f.Bt_ST1.PerformClick()
            Assert.True(f.Timer2.Enabled)
            f.SP_Bt1.PerformClick()
            Assert.False(f.Timer2.Enabled)
            ' The wait is longer than the program's 300 ms step, and still no frame may arrive
            ' after the port closes.
            Assert.Empty(panel.Wait(0.7))
            Assert.Empty(panel.Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenShowsTheErrorAndTurnsPinkAgain()
        Using panel As New Panel(line)
            ' Index 0 of the list is a port that cannot open here. The click must show exactly one
            ' box with this caption and leave the button pink.
            panel.Form.SP_CBox1.SelectedIndex = 0
            panel.Form.SP_Bt1.PerformClick()
            Assert.Equal({"通信ポートエラー"}, panel.Boxes)
            Assert.False(panel.Form.SerialPort1.IsOpen)
            Assert.Equal(Pink, panel.Form.SP_Bt1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub SendingJobsRefuseAClosedPort()
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.ChooseProgram()
            ' None of these three jobs opens the port. Each click must show one box and leave its
            ' timer off, which gives three boxes.
            f.Button1.PerformClick()
            f.Bt_ST1.PerformClick()
            f.Bt_LEDset.PerformClick()
            Assert.Equal(3, panel.Boxes.Count)
            Assert.False(f.Timer1.Enabled Or f.Timer2.Enabled)
            Assert.Equal(Pink, f.Bt_LEDset.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub PresetSendsItsRowWithTheChosenAddress()
        ' Bt_CL03 sends the third row (index 2). Field 0 is the caption and the rest are R,G,B, so
        ' only numeric fields are used and the default encoding is enough.
        Dim row = File.ReadAllLines(Path.Combine("Button_Data", "color.txt"))(2).Split(","c)
        Dim rgb = String.Join(",", row.Skip(1))
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.OpenPort()
            f.Bt_CL03.PerformClick()
            ' The first click uses the start address 225, and the second uses the typed 210. Two
            ' frames must arrive in that order.
            Assert.Equal(rgb, f.TextBox2.Text)
            f.Tx_ADD1.Text = "210"
            f.Bt_CL03.PerformClick()
            Assert.Equal("250,210," & rgb, f.TextBox1.Text)
            Assert.True(panel.Pump(Function() panel.Frames.Count = 2))
            Assert.Equal({"250,225," & rgb, "250,210," & rgb}, panel.Frames)
        End Using
    End Sub

    <Fact>
    Public Sub ReloadMakesThePresetSendTheNewValues()
        Dim colors = Path.Combine("Button_Data", "color.txt")
        ' The shipped bytes are kept so that Finally restores the file exactly, whatever the
        ' Shift_JIS round trip changes.
        Dim shipped = File.ReadAllBytes(colors)
        Dim shiftJis = Encoding.GetEncoding("Shift_JIS")
        Dim rows = File.ReadAllLines(colors, shiftJis)
        Using panel As New Panel(line)
            Try
                panel.OpenPort()
                rows(2) = "青,10,20,30"
                File.WriteAllLines(colors, rows, shiftJis)
                ' Before Bt_Re1 the button still sends the values loaded at start, 0,0,200. After
                ' the reload it sends the new 10,20,30.
                panel.Form.Bt_CL03.PerformClick()
                panel.Form.Bt_Re1.PerformClick()
                panel.Form.Bt_CL03.PerformClick()
                Assert.True(panel.Pump(Function() panel.Frames.Count = 2))
                Assert.Equal({"250,225,0,0,200", "250,225,10,20,30"}, panel.Frames)
            Finally
                File.WriteAllBytes(colors, shipped)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SliderModeSendsTheSlidersUntilStopped()
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.OpenPort()
            ' The three sliders become R,G,B of every frame, so 150,20,0 gives "250,225,150,20,0".
            f.TBar1.Value = 150
            f.TBar2.Value = 20
            f.TBar3.Value = 0
            f.Button1.PerformClick()
            Assert.True(panel.Pump(Function() panel.Frames.Count >= 3))
            Assert.All(panel.Frames, Sub(frame) Assert.Equal("250,225,150,20,0", frame))
            Assert.Equal("ON = 150 , OFF = 50", f.Tx_t1_1.Text)
            ' A second click toggles slider mode off, so nothing may arrive in the next 0.3 s.
            f.Button1.PerformClick()
            Assert.Empty(panel.Wait(0.3))
        End Using
    End Sub

    <Fact>
    Public Sub SliderModeAndProgramStopEachOther()
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.OpenPort()
            panel.ChooseProgram()
            f.Button1.PerformClick()
            ' Starting the program must stop slider mode and the reverse; the stopped job's button
            ' turns pink.
            f.Bt_ST1.PerformClick()
            Assert.Equal({False, True}, {f.Timer1.Enabled, f.Timer2.Enabled})
            Assert.Equal(Pink, f.Button1.BackColor)
            f.Button1.PerformClick()
            Assert.Equal({True, False}, {f.Timer1.Enabled, f.Timer2.Enabled})
            Assert.Equal(Pink, f.Bt_ST1.BackColor)
        End Using
    End Sub

    ''' <summary>The shipped program: a red row, a time row of 300 ms, a green row, a nop row and a blue row.</summary>
    <Fact>
    Public Sub ProgramPlaysItsRowsInOrderAndWraps()
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.OpenPort()
            panel.ChooseProgram()
            f.Bt_ST1.PerformClick()
            ' The time row sends nothing but sets Timer2 to 300 ms, and the nop row sends nothing.
            ' So red, green and blue are followed by red again, which shows the wrap.
            Assert.True(panel.Pump(Function() panel.Frames.Count >= 4))
            Assert.Equal({"250,225,200,0,0", "250,225,0,200,0", "250,225,0,0,200", "250,225,200,0,0"}, panel.Frames.Take(4))
            Assert.Equal(300, f.Timer2.Interval)
            f.Bt_ST1.PerformClick()
            Assert.Empty(panel.Wait(0.7))
            Assert.Empty(panel.Boxes)
        End Using
    End Sub

    ''' <summary>A time row as the last row wraps to row 1; a time row of 0 ms stops the program with the error box.</summary>
    <Fact>
    Public Sub ProgramTimeRowAtTheEndWrapsAndAZeroOneStops()
        Dim program = Path.Combine("Color_Data", "edge.txt")
        Try
            ' Here the time row is last. After it the program wraps to row 1, giving red, green,
            ' red, green.
            File.WriteAllLines(program, {"ADD,R,G,B", "225,10,0,0", "225,0,10,0", "time,100,0,0"})
            Using panel As New Panel(line)
                panel.OpenPort()
                panel.ChooseProgram("edge.txt")
                panel.Form.Bt_ST1.PerformClick()
                Assert.True(panel.Pump(Function() panel.Frames.Count >= 4))
                ' Stopping as soon as four frames arrived keeps the program from sending while
                ' edge.txt is rewritten.
                panel.Form.Bt_ST1.PerformClick()
                Assert.Equal({"250,225,10,0,0", "250,225,0,10,0", "250,225,10,0,0", "250,225,0,10,0"}, panel.Frames.Take(4))
                Assert.Empty(panel.Boxes)
            End Using
            ' With a 0 ms time row after the first row, only the red frame may be sent. Then one
            ' error box appears, Timer2 stops and Bt_ST1 turns pink.
            File.WriteAllLines(program, {"ADD,R,G,B", "225,10,0,0", "time,0,0,0", "225,0,10,0"})
            Using panel As New Panel(line)
                panel.OpenPort()
                panel.ChooseProgram("edge.txt")
                panel.Form.Bt_ST1.PerformClick()
                Assert.Equal({"250,225,10,0,0"}, panel.Wait(1.5))
                Assert.Equal({"エラー※"}, panel.Boxes)
                Assert.False(panel.Form.Timer2.Enabled)
                Assert.Equal(Pink, panel.Form.Bt_ST1.BackColor)
            End Using
        Finally
            File.Delete(program)
        End Try
    End Sub

    <Fact>
    Public Sub RunningProgramRefusesAnotherChoiceAndStopsWhenNoneIsChosen()
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.OpenPort()
            panel.ChooseProgram()
            f.Bt_ST1.PerformClick()
            ' Clearing the choice while running must show one box, keep the loaded file and leave
            ' Timer2 running. The stop click then shows a second box and still stops.
            f.LB1.SelectedIndex = -1
            Assert.Equal({"エラー"}, panel.Boxes)
            Assert.Equal("Color_Data\sample.txt", f.TextBox3.Text)
            Assert.True(f.Timer2.Enabled)
            f.Bt_ST1.PerformClick()
            Assert.Equal({"エラー", "エラー"}, panel.Boxes)
            Assert.False(f.Timer2.Enabled)
            Assert.Equal(Pink, f.Bt_ST1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub ArmedTimerRunsTheProgramFromStartToEndThenSendsOff()
        Using panel As New Panel(line)
            Dim f = panel.Form
            ' The start is two seconds ahead and the end two seconds after it, both formatted by
            ' Clock as the form compares them.
            Dim start = Now.AddSeconds(2)
            panel.OpenPort()
            panel.ChooseProgram()
            f.Tx_STime.Text = Clock(start)
            f.Tx_ETime.Text = Clock(start.AddSeconds(2))
            ' Arming sends nothing by itself. Timer2 may start only when the clock shows the start
            ' time.
            f.Bt_LEDset.PerformClick()
            Assert.True(panel.Pump(Function() f.Timer2.Enabled))
            Assert.Equal(f.Tx_STime.Text, f.Tx_Time.Text)
            Assert.Empty(panel.Frames)
            Assert.True(panel.Pump(Function() Not f.Timer2.Enabled))
            Assert.Equal(f.Tx_ETime.Text, f.Tx_Time.Text)
            Assert.Equal("250,225,200,0,0", panel.Frames.First())
            ' After Timer2 stops at the end time, the Off frame is expected between 0.9 and 3
            ' seconds later.
            Dim stopped = Stopwatch.StartNew()
            Assert.True(panel.Pump(Function() panel.Frames.LastOrDefault() = Off))
            Assert.InRange(stopped.Elapsed.TotalSeconds, 0.9, 3)
        End Using
    End Sub

    <Fact>
    Public Sub UnarmedEndTimeStopsSliderModeAndSendsOff()
        Using panel As New Panel(line)
            Dim f = panel.Form
            panel.OpenPort()
            ' Without arming, only the end time applies. When the clock reaches it, slider mode
            ' must stop and the Off frame follow.
            f.Tx_ETime.Text = Clock(Now.AddSeconds(2))
            f.Button1.PerformClick()
            Assert.True(panel.Pump(Function() Not f.Timer1.Enabled))
            Assert.Equal(f.Tx_ETime.Text, f.Tx_Time.Text)
            Assert.True(panel.Pump(Function() panel.Frames.LastOrDefault() = Off))
        End Using
    End Sub
End Class
