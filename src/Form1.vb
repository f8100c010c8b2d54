' Drives a serial device with five-byte frames (header 250, an address byte, then three value
' bytes) from three sources: trackbar streaming on Timer1, ten preset buttons filled from
' Button_Data\color.txt, and a program read from a file in Color_Data and stepped row by row by
' Timer2. The fields by1, by3 and by5 hold the three values last set by whichever source ran, and
' SP2 or the tick handlers write them out. Mode is kept in button back colors rather than flags:
' Lime means running or armed, pink 255,192,192 means stopped, and handlers branch on these
' comparisons. Timer3 checks the clock against start and end texts to launch or stop the program,
' and Timer4 sends an all-zero frame ten ticks after a stop. The port must be opened first, since
' every sending path writes to SerialPort1.
Imports System.IO.Ports

Public Class Form1
    '*****宣言******************************
    Dim DSP_C1 As Integer 'シリアルポート SP_CBox1選択番号
    Dim C_01 As Integer   'パターン 確認用

    ''' <summary>
    ''' by1, by3 and by5 are the three value bytes placed after the address; by2, by4 and by6
    ''' receive 200 minus each of them.
    ''' </summary>
    Dim by1 As Byte
    Dim by2 As Byte
    Dim by3 As Byte
    Dim by4 As Byte
    Dim by5 As Byte
    Dim by6 As Byte

    '--------------------------------------
    ' ボタン色読み込み
    Private Sub ボタンカラー取得()
        'ファイル取得１（項目数確認）-------
        Dim strSplit1() As String
        Dim Me1_0 As Integer

        ' Reads the file twice: the first pass counts rows into the field Me1_1 and keeps the
        ' field count of the last row, the second fills Memori1 as (column, row), so column 0 of
        ' row n is a button caption and columns 1 to 3 its three values.
        Dim Data1 As FileIO.TextFieldParser
        Data1 = New FileIO.TextFieldParser("Button_Data\color.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))

        Data1.SetDelimiters(",")

        Me1_0 = 0
        Me1_1 = 0

        Try
            While Not Data1.EndOfData
                strSplit1 = Data1.ReadFields()
                Me1_0 = strSplit1.Length
                Me1_1 = Me1_1 + 1
            End While
        Finally
            Data1.Close()
        End Try

        ' Field count becomes the upper bound of the first dimension, e.g. four fields give bound
        ' 3 for columns 0 to 3. The copy below reads columns 0 to 3 of every row, so each row
        ' needs at least four fields or it throws; the second dimension uses the row count as its
        ' bound, leaving one trailing slot Nothing.
        Me1_0 = Me1_0 - 1

        'ファイル取得２（データ読込）-------
        ReDim Memori1(Me1_0, Me1_1)
        Dim Me2 As Integer
        Me2 = 0

        Data1 = New FileIO.TextFieldParser("Button_Data\color.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))
        Data1.SetDelimiters(",")

        Try
            While Not Data1.EndOfData
                strSplit1 = Data1.ReadFields()
                Memori1(0, Me2) = strSplit1(0)
                Memori1(1, Me2) = strSplit1(1)
                Memori1(2, Me2) = strSplit1(2)
                Memori1(3, Me2) = strSplit1(3)
                Me2 = Me2 + 1
            End While
        Finally
            Data1.Close()
        End Try

    End Sub

    '--------------------------------------
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'シリアルポートコンボ登録
        With SP_CBox1
            .Items.Add("COM1")
            .Items.Add("COM2")
            .Items.Add("COM3")
            .Items.Add("COM4")
            .Items.Add("COM5")
            .Items.Add("COM6")
            .Items.Add("COM7")
            .Items.Add("COM8")
            .Items.Add("COM9")
            .Items.Add("COM10")
            .Items.Add("COM11")
            .Items.Add("COM12")
            .Items.Add("COM13")
            .Items.Add("COM14")
            .Items.Add("COM15")
            .Items.Add("COM16")
            .Items.Add("COM17")
            .Items.Add("COM18")
            .Items.Add("COM19")
            .Items.Add("COM20")
            .Items.Add("COM21")
            .Items.Add("COM22")
            .Items.Add("COM23")
            .Items.Add("COM24")
            .Items.Add("COM25")
            .DropDownStyle = ComboBoxStyle.DropDownList
            ' Index 9 selects COM10 as the default port.
            .SelectedIndex = 9
        End With

        SP_Bt1.BackColor = Color.FromArgb(255, 192, 192)
        Button1.BackColor = Color.FromArgb(255, 192, 192)

        'パターン
        C_01 = 1

        '初期化
        by1 = 0
        by2 = 0
        by3 = 0
        by4 = 0
        by5 = 0
        by6 = 0

        'ボタン色
        ボタンカラー取得()

        ' Captions are column 0 of the first ten rows in file order, so color.txt needs at least
        ' ten rows for every button to get a label.
        Bt_CL01.Text = Memori1(0, 0)
        Bt_CL02.Text = Memori1(0, 1)
        Bt_CL03.Text = Memori1(0, 2)
        Bt_CL04.Text = Memori1(0, 3)
        Bt_CL05.Text = Memori1(0, 4)
        Bt_CL06.Text = Memori1(0, 5)
        Bt_CL07.Text = Memori1(0, 6)
        Bt_CL08.Text = Memori1(0, 7)
        Bt_CL09.Text = Memori1(0, 8)
        Bt_CL10.Text = Memori1(0, 9)

        'データ表示１
        データ表示１()

        'アドレス指定
        Tx_ADD1.Text = 225
        'シリアルタイマ刻み時間
        Tbox_T1Time.Text = 5

        Dim Temp1 As Integer
        ' Implicit text-to-Integer conversion throws on non-numeric text; the default 5 gives a 50
        ' ms Timer1 interval.
        Temp1 = Tbox_T1Time.Text
        Timer1.Interval = 10 * Temp1

        'RTS制御
        SerialPort1.RtsEnable = True

        'タイマー初期値設定
        Tx_STime.Text = "17:00:00"
        ' Timer3 compares these by exact text with the zero-padded clock, so typed values must
        ' keep the HH:mm:ss form.
        Tx_ETime.Text = "06:00:00"

    End Sub
    'トラックバーサンプル実行
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'バー操作での色設定時間
        If Timer1.Enabled = False Then
            'シリアルポートチェック
            '通信ポート状態チェック
            If SerialPort1.IsOpen Then
                'プログラム実行ボタンの色を消して
                Bt_ST1.BackColor = Color.FromArgb(255, 192, 192)
                ' Stopping Timer2 leaves Timer1 as the only source writing by1, by3 and by5 and
                ' sending frames.
                Timer2.Enabled = False
                Timer1.Enabled = True
                Button1.BackColor = Color.Lime
            Else
                MessageBox.Show("通信ポートが閉じています")
            End If
        Else
            Timer1.Enabled = False
            Button1.BackColor = Color.FromArgb(255, 192, 192)
        End If

    End Sub
    'トラックバーサンプル
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '1Byte目
        by1 = TBar1.Value
        ' Trackbar values must stay within 0 to 200: above 200 the Integer result of 200 - by1 is
        ' negative and assigning it to a Byte throws OverflowException. Example: 150 shows ON =
        ' 150, OFF = 50.
        by2 = 200 - by1
        Tx_t1_1.Text = "ON = " & by1 & " , OFF = " & by2

        '2Byte目
        by3 = TBar2.Value
        by4 = 200 - by3
        Tx_t1_2.Text = "ON = " & by3 & " , OFF = " & by4

        '3Byte目
        by5 = TBar3.Value
        by6 = 200 - by5
        Tx_t1_3.Text = "ON = " & by5 & " , OFF = " & by6

        ' Sends a frame every tick with the current trackbar values and the address typed in
        ' Tx_ADD1.
        SP2()

    End Sub
    'トラックバーサンプル時間設定
    Private Sub Bt_Time1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Time1.Click
        Dim Temp1 As Integer
        Temp1 = Tbox_T1Time.Text
        ' Interval is ten times the entered number in milliseconds; a Windows Forms Timer rejects
        ' intervals below 1, so the entry must be at least 1.
        Timer1.Interval = 10 * Temp1

    End Sub
    'シリアルポート ボタン
    Private Sub SP_Bt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SP_Bt1.Click
        If SerialPort1.IsOpen = False Then
            'PortName・BoudRateプロパティを設定する
            SerialPort1.PortName = SP_CBox1.Text '設定
            ' Port opens at 9600 baud, no parity, on the name chosen in SP_CBox1; the button turns
            ' Lime first and goes back to pink if Open throws, so its color follows the open
            ' state.
            SerialPort1.BaudRate = 9600
            SerialPort1.Parity = Parity.None
            'オープン
            SP_Bt1.BackColor = Color.Lime
            SP_Bt1.ForeColor = Color.Black
            Try
                SerialPort1.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "通信ポートエラー")
                SP_Bt1.BackColor = Color.FromArgb(255, 192, 192)
                SP_Bt1.ForeColor = Color.Black
            End Try


        Else
            If SerialPort1.IsOpen = True Then
                ' Both sending timers are stopped and their buttons reset before the port is
                ' closed, because their ticks write to SerialPort1.
                Timer1.Enabled = False
                Timer2.Enabled = False
                Button1.BackColor = Color.FromArgb(255, 192, 192)
                Bt_ST1.BackColor = Color.FromArgb(255, 192, 192)

                SP_Bt1.BackColor = Color.FromArgb(255, 192, 192)
                Try

                    SerialPort1.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "通信ポートエラー")
                End Try
            End If
        End If

    End Sub

    '単色点灯ボタン
    Private Sub Bt_L01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL01.Click
        ' Each color button copies columns 1 to 3 of its row (row 0 for Bt_CL01 up to row 9 for
        ' Bt_CL10) into by1, by3, by5 and sends one frame; conversion throws for text that is not
        ' a number from 0 to 255. While Timer1 streams, its next tick replaces these values with
        ' the trackbar positions.
        by1 = Memori1(1, 0)
        by3 = Memori1(2, 0)
        by5 = Memori1(3, 0)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL02.Click
        by1 = Memori1(1, 1)
        by3 = Memori1(2, 1)
        by5 = Memori1(3, 1)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL03.Click
        by1 = Memori1(1, 2)
        by3 = Memori1(2, 2)
        by5 = Memori1(3, 2)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL04.Click
        by1 = Memori1(1, 3)
        by3 = Memori1(2, 3)
        by5 = Memori1(3, 3)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL05.Click
        by1 = Memori1(1, 4)
        by3 = Memori1(2, 4)
        by5 = Memori1(3, 4)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL06.Click
        by1 = Memori1(1, 5)
        by3 = Memori1(2, 5)
        by5 = Memori1(3, 5)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL07.Click
        by1 = Memori1(1, 6)
        by3 = Memori1(2, 6)
        by5 = Memori1(3, 6)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL08.Click
        by1 = Memori1(1, 7)
        by3 = Memori1(2, 7)
        by5 = Memori1(3, 7)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL09.Click
        by1 = Memori1(1, 8)
        by3 = Memori1(2, 8)
        by5 = Memori1(3, 8)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_L10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL10.Click
        by1 = Memori1(1, 9)
        by3 = Memori1(2, 9)
        by5 = Memori1(3, 9)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    'シリアル送信2018
    Private Sub SP2()
        Dim Temp_by10 As Byte

        ' Implicit conversion to Byte means the address text must be a number from 0 to 255; load
        ' sets it to 225.
        Temp_by10 = Tx_ADD1.Text

        TextBox1.Text = ""

        ' Echoes the frame in decimal, e.g. 250,225,150,80,0.
        TextBox1.Text = ("250," & Temp_by10 & "," & by1 & "," & by3 & "," & by5)
        'シリアル通信
        Dim bytesData() As Byte

        Try
            SerialPort1.Parity = Parity.None
            ReDim bytesData(4)
            ' Layout: header 250, address, then the three values.
            bytesData(0) = 250
            bytesData(1) = Temp_by10
            bytesData(2) = by1
            bytesData(3) = by3
            bytesData(4) = by5
            SerialPort1.Write(bytesData, 0, bytesData.Length)

        Catch ex As Exception
            ' A write failure, such as writing while the port is closed, stops trackbar streaming
            ' and marks Button1 red with a stopped caption.
            Timer1.Enabled = False
            Button1.BackColor = Color.Red
            Button1.Text = "バー調整 停止"
            Button1.ForeColor = Color.Black
            MessageBox.Show(ex.Message, "エラー")
        End Try


    End Sub

    ''' <summary>
    ''' Re-reads color.txt so edited values apply on the next color button press; the captions
    ''' assigned during load are not reassigned here.
    ''' </summary>
    Private Sub ボタンカラー更新(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Re1.Click
        ボタンカラー取得()

    End Sub

    'プログラムデータ読込
    Dim Me1_1 As Integer
    Dim Me1_2 As Integer
    Dim Me1_3 As Integer

    ''' <summary>
    ''' Both tables are indexed (column, row); Memori2 holds the currently selected program.
    ''' </summary>
    Dim Memori1(,) As String
    Dim Memori2(,) As String

    Dim SetPG As String


    Private Sub データ表示１()
        '一覧表示
        LB1.Items.Clear()
        ' Path is relative to the working directory; each file found becomes a list entry, and the
        ' text of the selected entry is later joined to Color_Data\ to open it.
        Dim dirInfo1 As New System.IO.DirectoryInfo("Color_Data")
        LB1.Items.AddRange(dirInfo1.GetFiles())

    End Sub

    Private Sub LB1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB1.SelectedIndexChanged
        'プログラム実行中は選択不可
        If Bt_ST1.BackColor = Color.Lime Then
            ' While a program runs the new selection is not loaded, so Memori2 keeps the rows
            ' Timer2 is stepping through.
            MsgBox("プログラムを停止してから選択して下さい", MsgBoxStyle.OkOnly, "エラー")
        Else
            '実行ファイル設定
            SetPG = LB1.Text
            'ファイル名作成
            Dim t1 As String
            t1 = "Color_Data\" & SetPG

            'テキストボックス表示
            TextBox3.Text = t1

            'ファイル取得１
            Dim strSplit1() As String
            ' Only Me1_2, the row count, is kept for Timer2.
            Dim Me1_0 As Integer

            Dim Data1 As FileIO.TextFieldParser
            ' Same two-pass read as color.txt, so every row needs four fields. The count shown in
            ' Tx_M2c is Me1_2 - 1 because row 0 is never executed: Timer2 starts at row 1 and
            ' wraps back to 1, e.g. a five-row file shows 4 and runs rows 1 to 4.
            Data1 = New FileIO.TextFieldParser(t1, System.Text.Encoding.GetEncoding("Shift_JIS"))

            Data1.SetDelimiters(",")

            Me1_0 = 0
            Me1_2 = 0

            Try
                While Not Data1.EndOfData
                    strSplit1 = Data1.ReadFields()
                    Me1_0 = strSplit1.Length
                    Me1_2 = Me1_2 + 1
                End While
            Finally
                Data1.Close()
            End Try

            Me1_0 = Me1_0 - 1

            'ファイル取得２
            ReDim Memori2(Me1_0, Me1_2)
            Dim Me2 As Integer
            Me2 = 0

            Data1 = New FileIO.TextFieldParser(t1, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Data1.SetDelimiters(",")

            Try
                While Not Data1.EndOfData
                    strSplit1 = Data1.ReadFields()
                    Memori2(0, Me2) = strSplit1(0)
                    Memori2(1, Me2) = strSplit1(1)
                    Memori2(2, Me2) = strSplit1(2)
                    Memori2(3, Me2) = strSplit1(3)
                    Me2 = Me2 + 1
                End While
            Finally
                Data1.Close()
            End Try
            'プログラムのワード数表示
            Tx_M2c.Text = Me1_2 - 1
        End If
    End Sub

    'プログラム実行ボタン
    Private Sub プログラム実行(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ST1.Click

        '選択項目がない場合－＞中止
        If LB1.SelectedIndex = -1 Then
            ' Without a selected file the press is refused, and a program already running is
            ' stopped too.
            MsgBox("実行するプログラムを選択して下さい", MsgBoxStyle.OkOnly, "エラー")
            If Bt_ST1.BackColor = Color.Lime Then
                Bt_ST1.BackColor = Color.FromArgb(255, 192, 192)
                Timer2.Enabled = False
            End If
            Exit Sub
        End If

        '通信ポート状態チェック
        If SerialPort1.IsOpen Then

            ' Bt_ST1's back color is the run flag: pink means start on this press, Lime means
            ' stop.
            If Bt_ST1.BackColor = Color.FromArgb(255, 192, 192) Then

                'バー操作での色設定はなしに
                Timer1.Enabled = False
                Button1.BackColor = Color.FromArgb(255, 192, 192)

                Bt_ST1.BackColor = Color.Lime
                Bt_ST1.ForeColor = Color.Black
                ' The row pointer is reset to 1 right after enabling, but the interval is not
                ' reset, so a run starts at whatever interval the last time row left.
                Timer2.Enabled = True

                'カウンタ初期設定（カウンタ用です）
                Me1_3 = 1

            Else

                Bt_ST1.BackColor = Color.FromArgb(255, 192, 192)
                Bt_ST1.ForeColor = Color.Black
                Timer2.Enabled = False
            End If
        Else
            MessageBox.Show("通信ポートが閉じています")
        End If
    End Sub
    'プログラム実行
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' First column decides the row kind: time sets the interval, nop holds for one tick, and
        ' anything else is a numeric address sent with columns 1 to 3 as values.
        Dim Temp_C1 As String = Memori2(0, Me1_3)
        Dim Temp_by11 As Byte

        '実行時間変更
        If Temp_C1 = "time" Then
            Try
                ' Column 1 of a time row is the new interval in milliseconds; non-numeric or
                ' non-positive text throws and stops the program.
                Timer2.Interval = Memori2(1, Me1_3)
            Catch ex As Exception
                Bt_ST1.BackColor = Color.FromArgb(255, 192, 192)
                Bt_ST1.ForeColor = Color.Black
                Timer2.Enabled = False
                MessageBox.Show(ex.Message, "エラー※")
                Exit Sub
            End Try
            ' After a time row the pointer advances and the next row is handled in this same tick.
            ' That row must be a data row: Temp_C1 still holds time, so it is sent, and a nop or
            ' time there fails the Byte conversion and stops the run.
            Me1_3 = Me1_3 + 1
            ' Wraps before Me1_2, e.g. with five rows the pointer goes 4 to 5 and back to 1.
            If Me1_2 <= Me1_3 Then
                Me1_3 = 1
            End If
        End If

        '実行命令なし
        If Temp_C1 = "nop" Then
        Else
            'シリアル送信
            Try
                ' Values must be 0 to 200, since 200 minus each is stored in a Byte; any
                ' conversion or write failure stops the program and shows the message.
                by1 = Memori2(1, Me1_3)
                by3 = Memori2(2, Me1_3)
                by5 = Memori2(3, Me1_3)
                by2 = 200 - by1
                by4 = 200 - by3
                by6 = 200 - by5
                ' Column 0 of a data row is the address byte, so each row can target its own
                ' address instead of Tx_ADD1.
                Temp_by11 = Memori2(0, Me1_3)

                SerialPort1.Parity = Parity.None
                Dim bytesData() As Byte
                ReDim bytesData(4)
                bytesData(0) = 250
                bytesData(1) = Temp_by11
                bytesData(2) = by1
                bytesData(3) = by3
                bytesData(4) = by5

                SerialPort1.Write(bytesData, 0, bytesData.Length)


            Catch ex As Exception
                Bt_ST1.BackColor = Color.FromArgb(255, 192, 192)
                Bt_ST1.ForeColor = Color.Black
                Timer2.Enabled = False
                MessageBox.Show(ex.Message, "エラー※")
            End Try

        End If

        ' Advances once per tick whether the row was sent, skipped as nop, or failed.
        Me1_3 = Me1_3 + 1
        If Me1_2 <= Me1_3 Then
            Me1_3 = 1
        End If

    End Sub
    'データ更新
    Private Sub Bt_Re2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Re2.Click
        データ表示１()
    End Sub
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim Time_NowX As String = Now.ToLongTimeString()
        ' Pads a single-digit hour, e.g. 7:05:00 becomes 07:05:00, to match the HH:mm:ss texts;
        ' the format of ToLongTimeString follows the current culture.
        Time_NowX = Time_NowX.PadLeft(8, "0")
        Tx_Time.Text = Time_NowX

        ' Matching is exact string equality, so a start or end time is acted on only if a tick
        ' lands inside that second, and every tick within that second repeats the action.
        Dim Time_Start As String = Tx_STime.Text
        Dim Time_End As String = Tx_ETime.Text

        'タイマー設定中
        If Bt_LEDset.BackColor = Color.Lime Then
            '点灯開始時間
            If Time_NowX = Time_Start AndAlso SerialPort1.IsOpen Then

                'バー操作での色設定はなしに
                Timer1.Enabled = False
                ' Schedule start mirrors a Bt_ST1 press: stop trackbar streaming, restart at row 1
                ' and mark Bt_ST1 Lime so the start button and the list lock see the run.
                Button1.BackColor = Color.FromArgb(255, 192, 192)
                'カウンタ初期設定（カウンタ用です）
                Me1_3 = 1

                Bt_ST1.BackColor = Color.Lime
                Timer2.Enabled = True
                '消灯開始時間
            ElseIf Time_NowX = Time_End Then
                ' Stops the program and starts Timer4 with its counter cleared; repeated ticks in
                ' the end second clear it again, so the zero frame follows ten Timer4 ticks after
                ' the last of them.
                Timer2.Enabled = False
                Bt_ST1.BackColor = Color.FromArgb(255, 192, 192)
                '実行中のLEDを消灯
                C_Timer4 = 0
                Timer4.Enabled = True
            End If
            '継続の場合
        Else
            ' With no schedule armed, the end time still stops trackbar streaming if it runs and
            ' blanks the same way; a program started by hand is not stopped here.
            If Button1.BackColor = Color.Lime Then

                If Time_NowX = Time_End Then

                    Timer1.Enabled = False
                    Button1.BackColor = Color.FromArgb(255, 192, 192)
                    '実行中のLEDを消灯
                    C_Timer4 = 0
                    Timer4.Enabled = True
                End If

            End If

        End If

    End Sub

    'タイマー設定
    Private Sub Bt_LEDset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_LEDset.Click

        '通信ポート状態チェック
        If SerialPort1.IsOpen = False Then
            ' Arming needs an open port and a selected file because Timer3's start branch runs
            ' Memori2 over SerialPort1.
            MessageBox.Show("通信ポートが閉じています")

            Exit Sub
        End If

        '選択項目がない場合－＞中止
        If LB1.SelectedIndex = -1 Then
            MsgBox("実行するプログラムを選択して下さい", MsgBoxStyle.OkOnly, "エラー")

            Exit Sub
        End If

        If Bt_LEDset.BackColor = Color.FromArgb(255, 192, 192) Then

            ' Lime arms the schedule; pressing again disarms it but leaves a program already
            ' running untouched.
            Bt_LEDset.BackColor = Color.Lime

        Else

            Bt_LEDset.BackColor = Color.FromArgb(255, 192, 192)

        End If
    End Sub
    'LED消灯用
    Dim C_Timer4 As Integer
    ''' <summary>
    ''' Counts ticks since a stop; on the tenth it sends one frame with fixed address 225 and three
    ''' zero values, then disables itself, so blanking goes only to that address whatever Tx_ADD1 or
    ''' the program rows used.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        C_Timer4 = C_Timer4 + 1
        If C_Timer4 = 10 Then
            '実行中のLEDを消灯
            Try
                SerialPort1.Parity = Parity.None
                Dim bytesData() As Byte
                ReDim bytesData(4)
                bytesData(0) = 250
                bytesData(1) = 225
                bytesData(2) = 0
                bytesData(3) = 0
                bytesData(4) = 0
                SerialPort1.Write(bytesData, 0, bytesData.Length)
            Catch ex As Exception
                ' A failed write, e.g. the port closed meanwhile, only shows the message; Timer4
                ' is still disabled below.
                MessageBox.Show(ex.Message, "エラー")
            End Try
            Timer4.Enabled = False

        End If
    End Sub

End Class
