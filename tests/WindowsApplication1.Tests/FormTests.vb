''' <summary>The jobs of the form that need no serial line: the start, the program list and the slider interval.</summary>
<Collection("Form1")>
Public Class FormTests
    ''' <summary>
    ''' The Line fixture is shared by every test in the "Form1" collection. Each test builds a Panel
    ''' on it, which discards frames still waiting on the line and shows the form.
    ''' </summary>
    Private ReadOnly line As Line

    Public Sub New(line As Line)
        Me.line = line
    End Sub

    <Fact>
    Public Sub StartShowsPresetsProgramsPortAddressAndClock()
        Using panel As New Panel(line)
            Dim f = panel.Form
            ' Each caption is the first comma field of a row of the preset file, read as
            ' Shift_JIS. The ten preset buttons must show these captions in file order, so a file
            ' with a different row count fails the comparison.
            Dim captions = File.ReadAllLines(Path.Combine("Button_Data", "color.txt"), Encoding.GetEncoding("Shift_JIS")).
                Select(Function(row) row.Split(","c)(0))
            Assert.Equal(captions, {f.Bt_CL01, f.Bt_CL02, f.Bt_CL03, f.Bt_CL04, f.Bt_CL05,
                                    f.Bt_CL06, f.Bt_CL07, f.Bt_CL08, f.Bt_CL09, f.Bt_CL10}.Select(Function(b) b.Text))
            Assert.NotEqual(-1, f.LB1.FindStringExact("sample.txt"))
            Assert.Equal("COM10", f.SP_CBox1.Text)
            Assert.Equal("225", f.Tx_ADD1.Text)
            Assert.Equal(50, f.Timer1.Interval)
            Assert.Equal({"17:00:00", "06:00:00"}, {f.Tx_STime.Text, f.Tx_ETime.Text})
            ' The clock box is filled only by the form's timers, so Pump runs the message loop
            ' until it has text. It fails after the default five seconds.
            Assert.True(panel.Pump(Function() f.Tx_Time.Text <> ""))
        End Using
    End Sub

    <Fact>
    Public Sub TimerButtonSetsTheSliderInterval()
        Using panel As New Panel(line)
            ' The entered "12" must become an interval of 120 ms, ten times the number.
            panel.Form.Tbox_T1Time.Text = "12"
            panel.Form.Bt_Time1.PerformClick()
            Assert.Equal(120, panel.Form.Timer1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub ListRefreshShowsAFileAddedAfterTheStart()
        Dim added = Path.Combine("Color_Data", "added.txt")
        Using panel As New Panel(line)
            Try
                ' The file is written after the form has started, so the list must lack it until
                ' Bt_Re2 rebuilds the list. Finally deletes it so later tests see the shipped
                ' folder.
                File.WriteAllText(added, "ADD,R,G,B")
                Assert.Equal(-1, panel.Form.LB1.FindStringExact("added.txt"))
                panel.Form.Bt_Re2.PerformClick()
                Assert.NotEqual(-1, panel.Form.LB1.FindStringExact("added.txt"))
            Finally
                File.Delete(added)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAProgramLoadsItsSteps()
        ' The count includes the header row, so the shown step count is rows minus one; a file of
        ' six lines gives "5".
        Dim rows = File.ReadAllLines(Path.Combine("Color_Data", "sample.txt")).Length
        Using panel As New Panel(line)
            panel.ChooseProgram()
            Assert.Equal("Color_Data\sample.txt", panel.Form.TextBox3.Text)
            Assert.Equal((rows - 1).ToString(), panel.Form.Tx_M2c.Text)
            Assert.Empty(panel.Boxes)
        End Using
    End Sub
End Class
