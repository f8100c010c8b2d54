<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SP_Bt1 = New System.Windows.Forms.Button
        Me.SP_CBox1 = New System.Windows.Forms.ComboBox
        Me.TBar1 = New System.Windows.Forms.TrackBar
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Bt_CL03 = New System.Windows.Forms.Button
        Me.Bt_CL01 = New System.Windows.Forms.Button
        Me.Bt_CL02 = New System.Windows.Forms.Button
        Me.Bt_CL10 = New System.Windows.Forms.Button
        Me.Bt_CL09 = New System.Windows.Forms.Button
        Me.TBar2 = New System.Windows.Forms.TrackBar
        Me.TBar3 = New System.Windows.Forms.TrackBar
        Me.Tx_t1_1 = New System.Windows.Forms.TextBox
        Me.Bt_CL04 = New System.Windows.Forms.Button
        Me.Bt_CL08 = New System.Windows.Forms.Button
        Me.Bt_CL06 = New System.Windows.Forms.Button
        Me.Bt_CL05 = New System.Windows.Forms.Button
        Me.Bt_CL07 = New System.Windows.Forms.Button
        Me.Tx_t1_2 = New System.Windows.Forms.TextBox
        Me.Tx_t1_3 = New System.Windows.Forms.TextBox
        Me.Tbox_T1Time = New System.Windows.Forms.TextBox
        Me.Bt_Time1 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Bt_Re1 = New System.Windows.Forms.Button
        Me.LB1 = New System.Windows.Forms.ListBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Tx_ADD1 = New System.Windows.Forms.TextBox
        Me.Tx_Time = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tx_M2c = New System.Windows.Forms.TextBox
        Me.Bt_ST1 = New System.Windows.Forms.Button
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Bt_Re2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Tx_STime = New System.Windows.Forms.TextBox
        Me.Tx_ETime = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Bt_LEDset = New System.Windows.Forms.Button
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        CType(Me.TBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SP_Bt1
        '
        Me.SP_Bt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SP_Bt1.ForeColor = System.Drawing.Color.Black
        Me.SP_Bt1.Location = New System.Drawing.Point(16, 20)
        Me.SP_Bt1.Name = "SP_Bt1"
        Me.SP_Bt1.Size = New System.Drawing.Size(130, 60)
        Me.SP_Bt1.TabIndex = 0
        Me.SP_Bt1.Text = "シリアルポート" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【開(緑)/閉(赤)】"
        Me.SP_Bt1.UseVisualStyleBackColor = False
        '
        'SP_CBox1
        '
        Me.SP_CBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SP_CBox1.FormattingEnabled = True
        Me.SP_CBox1.Location = New System.Drawing.Point(16, 109)
        Me.SP_CBox1.Name = "SP_CBox1"
        Me.SP_CBox1.Size = New System.Drawing.Size(130, 23)
        Me.SP_CBox1.TabIndex = 1
        '
        'TBar1
        '
        Me.TBar1.Location = New System.Drawing.Point(56, 505)
        Me.TBar1.Maximum = 200
        Me.TBar1.Name = "TBar1"
        Me.TBar1.Size = New System.Drawing.Size(300, 45)
        Me.TBar1.TabIndex = 2
        Me.TBar1.TickFrequency = 10
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(390, 579)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 60)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "トラックバー" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【動作(緑)/停止(赤)】"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Bt_CL03
        '
        Me.Bt_CL03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL03.Location = New System.Drawing.Point(246, 356)
        Me.Bt_CL03.Name = "Bt_CL03"
        Me.Bt_CL03.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL03.TabIndex = 4
        Me.Bt_CL03.Text = "青"
        Me.Bt_CL03.UseVisualStyleBackColor = False
        '
        'Bt_CL01
        '
        Me.Bt_CL01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL01.Location = New System.Drawing.Point(53, 356)
        Me.Bt_CL01.Name = "Bt_CL01"
        Me.Bt_CL01.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL01.TabIndex = 4
        Me.Bt_CL01.Text = "赤"
        Me.Bt_CL01.UseVisualStyleBackColor = False
        '
        'Bt_CL02
        '
        Me.Bt_CL02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL02.Location = New System.Drawing.Point(150, 356)
        Me.Bt_CL02.Name = "Bt_CL02"
        Me.Bt_CL02.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL02.TabIndex = 4
        Me.Bt_CL02.Text = "緑"
        Me.Bt_CL02.UseVisualStyleBackColor = False
        '
        'Bt_CL10
        '
        Me.Bt_CL10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL10.Location = New System.Drawing.Point(438, 403)
        Me.Bt_CL10.Name = "Bt_CL10"
        Me.Bt_CL10.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL10.TabIndex = 4
        Me.Bt_CL10.Text = "黄"
        Me.Bt_CL10.UseVisualStyleBackColor = False
        '
        'Bt_CL09
        '
        Me.Bt_CL09.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL09.Location = New System.Drawing.Point(342, 403)
        Me.Bt_CL09.Name = "Bt_CL09"
        Me.Bt_CL09.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL09.TabIndex = 4
        Me.Bt_CL09.Text = "オレンジ"
        Me.Bt_CL09.UseVisualStyleBackColor = False
        '
        'TBar2
        '
        Me.TBar2.Location = New System.Drawing.Point(56, 565)
        Me.TBar2.Maximum = 200
        Me.TBar2.Name = "TBar2"
        Me.TBar2.Size = New System.Drawing.Size(300, 45)
        Me.TBar2.TabIndex = 2
        Me.TBar2.TickFrequency = 10
        '
        'TBar3
        '
        Me.TBar3.Location = New System.Drawing.Point(56, 630)
        Me.TBar3.Maximum = 200
        Me.TBar3.Name = "TBar3"
        Me.TBar3.Size = New System.Drawing.Size(300, 45)
        Me.TBar3.TabIndex = 2
        Me.TBar3.TickFrequency = 10
        '
        'Tx_t1_1
        '
        Me.Tx_t1_1.Location = New System.Drawing.Point(214, 481)
        Me.Tx_t1_1.Name = "Tx_t1_1"
        Me.Tx_t1_1.Size = New System.Drawing.Size(130, 19)
        Me.Tx_t1_1.TabIndex = 7
        '
        'Bt_CL04
        '
        Me.Bt_CL04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL04.Location = New System.Drawing.Point(342, 356)
        Me.Bt_CL04.Name = "Bt_CL04"
        Me.Bt_CL04.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL04.TabIndex = 4
        Me.Bt_CL04.Text = "白"
        Me.Bt_CL04.UseVisualStyleBackColor = False
        '
        'Bt_CL08
        '
        Me.Bt_CL08.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL08.Location = New System.Drawing.Point(246, 403)
        Me.Bt_CL08.Name = "Bt_CL08"
        Me.Bt_CL08.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL08.TabIndex = 4
        Me.Bt_CL08.Text = "紫"
        Me.Bt_CL08.UseVisualStyleBackColor = False
        '
        'Bt_CL06
        '
        Me.Bt_CL06.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL06.Location = New System.Drawing.Point(53, 403)
        Me.Bt_CL06.Name = "Bt_CL06"
        Me.Bt_CL06.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL06.TabIndex = 4
        Me.Bt_CL06.Text = "ピンク"
        Me.Bt_CL06.UseVisualStyleBackColor = False
        '
        'Bt_CL05
        '
        Me.Bt_CL05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL05.Location = New System.Drawing.Point(438, 356)
        Me.Bt_CL05.Name = "Bt_CL05"
        Me.Bt_CL05.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL05.TabIndex = 4
        Me.Bt_CL05.Text = "水色"
        Me.Bt_CL05.UseVisualStyleBackColor = False
        '
        'Bt_CL07
        '
        Me.Bt_CL07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_CL07.Location = New System.Drawing.Point(150, 403)
        Me.Bt_CL07.Name = "Bt_CL07"
        Me.Bt_CL07.Size = New System.Drawing.Size(90, 40)
        Me.Bt_CL07.TabIndex = 4
        Me.Bt_CL07.Text = "黄緑"
        Me.Bt_CL07.UseVisualStyleBackColor = False
        '
        'Tx_t1_2
        '
        Me.Tx_t1_2.Location = New System.Drawing.Point(214, 540)
        Me.Tx_t1_2.Name = "Tx_t1_2"
        Me.Tx_t1_2.Size = New System.Drawing.Size(130, 19)
        Me.Tx_t1_2.TabIndex = 7
        '
        'Tx_t1_3
        '
        Me.Tx_t1_3.Location = New System.Drawing.Point(214, 607)
        Me.Tx_t1_3.Name = "Tx_t1_3"
        Me.Tx_t1_3.Size = New System.Drawing.Size(130, 19)
        Me.Tx_t1_3.TabIndex = 7
        '
        'Tbox_T1Time
        '
        Me.Tbox_T1Time.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tbox_T1Time.Location = New System.Drawing.Point(390, 493)
        Me.Tbox_T1Time.Name = "Tbox_T1Time"
        Me.Tbox_T1Time.Size = New System.Drawing.Size(120, 22)
        Me.Tbox_T1Time.TabIndex = 7
        Me.Tbox_T1Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bt_Time1
        '
        Me.Bt_Time1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_Time1.Location = New System.Drawing.Point(390, 523)
        Me.Bt_Time1.Name = "Bt_Time1"
        Me.Bt_Time1.Size = New System.Drawing.Size(120, 50)
        Me.Bt_Time1.TabIndex = 4
        Me.Bt_Time1.Text = "タイマー反映"
        Me.Bt_Time1.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(150, 326)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(120, 20)
        Me.TextBox2.TabIndex = 9
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bt_Re1
        '
        Me.Bt_Re1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_Re1.Location = New System.Drawing.Point(53, 323)
        Me.Bt_Re1.Name = "Bt_Re1"
        Me.Bt_Re1.Size = New System.Drawing.Size(90, 26)
        Me.Bt_Re1.TabIndex = 10
        Me.Bt_Re1.Text = "データ更新"
        Me.Bt_Re1.UseVisualStyleBackColor = False
        '
        'LB1
        '
        Me.LB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.DisplayMember = "Name"
        Me.LB1.FormattingEnabled = True
        Me.LB1.Location = New System.Drawing.Point(184, 64)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(190, 160)
        Me.LB1.TabIndex = 11
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(184, 247)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(190, 19)
        Me.TextBox3.TabIndex = 12
        '
        'Tx_ADD1
        '
        Me.Tx_ADD1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_ADD1.Location = New System.Drawing.Point(16, 169)
        Me.Tx_ADD1.Name = "Tx_ADD1"
        Me.Tx_ADD1.Size = New System.Drawing.Size(130, 22)
        Me.Tx_ADD1.TabIndex = 13
        Me.Tx_ADD1.Text = "225"
        Me.Tx_ADD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tx_Time
        '
        Me.Tx_Time.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_Time.Location = New System.Drawing.Point(470, 176)
        Me.Tx_Time.Name = "Tx_Time"
        Me.Tx_Time.Size = New System.Drawing.Size(120, 22)
        Me.Tx_Time.TabIndex = 13
        Me.Tx_Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "アドレス指定 (210～225)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(389, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "現在時刻"
        '
        'Tx_M2c
        '
        Me.Tx_M2c.Location = New System.Drawing.Point(277, 270)
        Me.Tx_M2c.Name = "Tx_M2c"
        Me.Tx_M2c.Size = New System.Drawing.Size(68, 19)
        Me.Tx_M2c.TabIndex = 13
        Me.Tx_M2c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bt_ST1
        '
        Me.Bt_ST1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_ST1.Location = New System.Drawing.Point(390, 64)
        Me.Bt_ST1.Name = "Bt_ST1"
        Me.Bt_ST1.Size = New System.Drawing.Size(200, 50)
        Me.Bt_ST1.TabIndex = 4
        Me.Bt_ST1.Text = "プログラム　【実行(緑)/停止(赤)】"
        Me.Bt_ST1.UseVisualStyleBackColor = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Tx_ADD1)
        Me.GroupBox1.Controls.Add(Me.SP_CBox1)
        Me.GroupBox1.Controls.Add(Me.SP_Bt1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(164, 263)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "通信設定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "ﾎﾟｰﾄ指定"
        '
        'Bt_Re2
        '
        Me.Bt_Re2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_Re2.Location = New System.Drawing.Point(294, 32)
        Me.Bt_Re2.Name = "Bt_Re2"
        Me.Bt_Re2.Size = New System.Drawing.Size(80, 30)
        Me.Bt_Re2.TabIndex = 10
        Me.Bt_Re2.Text = "リスト更新"
        Me.Bt_Re2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(50, 295)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "【2】 単色点灯モード"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(50, 458)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "【3】 トラックバーモード"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(61, 481)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 19)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "赤(R)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(60, 608)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 19)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "青(B)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(61, 543)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 19)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "緑(G)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(164, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "RGB比率設定値"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(379, 479)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "反映時間設定( x 10msec)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(181, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "■プログラムリスト"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(185, 275)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 12)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "プログラムワード数"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(182, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 12)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "実行プログラム"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(16, 221)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(130, 19)
        Me.TextBox1.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(17, 204)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "送信データ"
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 50
        '
        'Tx_STime
        '
        Me.Tx_STime.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_STime.Location = New System.Drawing.Point(470, 206)
        Me.Tx_STime.Name = "Tx_STime"
        Me.Tx_STime.Size = New System.Drawing.Size(120, 22)
        Me.Tx_STime.TabIndex = 20
        Me.Tx_STime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tx_ETime
        '
        Me.Tx_ETime.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx_ETime.Location = New System.Drawing.Point(470, 234)
        Me.Tx_ETime.Name = "Tx_ETime"
        Me.Tx_ETime.Size = New System.Drawing.Size(120, 22)
        Me.Tx_ETime.TabIndex = 20
        Me.Tx_ETime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(388, 212)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 12)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "点灯時刻設定"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(388, 240)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 12)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "消灯時刻設定"
        '
        'Bt_LEDset
        '
        Me.Bt_LEDset.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt_LEDset.Location = New System.Drawing.Point(390, 140)
        Me.Bt_LEDset.Name = "Bt_LEDset"
        Me.Bt_LEDset.Size = New System.Drawing.Size(200, 25)
        Me.Bt_LEDset.TabIndex = 23
        Me.Bt_LEDset.Text = "タイマー【ON(緑)/OFF(赤)】"
        Me.Bt_LEDset.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(389, 124)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 13)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "■タイマー設定"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(181, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(137, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "【1】 プログラム点灯モード"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 687)
        Me.Controls.Add(Me.Bt_LEDset)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Tx_ETime)
        Me.Controls.Add(Me.Tx_STime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Tx_Time)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Tx_M2c)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.Bt_Re2)
        Me.Controls.Add(Me.Bt_Re1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Tx_t1_3)
        Me.Controls.Add(Me.Tx_t1_2)
        Me.Controls.Add(Me.Tbox_T1Time)
        Me.Controls.Add(Me.Tx_t1_1)
        Me.Controls.Add(Me.Bt_CL07)
        Me.Controls.Add(Me.Bt_CL05)
        Me.Controls.Add(Me.Bt_CL08)
        Me.Controls.Add(Me.Bt_CL04)
        Me.Controls.Add(Me.Bt_CL09)
        Me.Controls.Add(Me.Bt_Time1)
        Me.Controls.Add(Me.Bt_CL10)
        Me.Controls.Add(Me.Bt_CL02)
        Me.Controls.Add(Me.Bt_CL06)
        Me.Controls.Add(Me.Bt_CL01)
        Me.Controls.Add(Me.Bt_CL03)
        Me.Controls.Add(Me.Bt_ST1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TBar3)
        Me.Controls.Add(Me.TBar2)
        Me.Controls.Add(Me.TBar1)
        Me.Name = "Form1"
        Me.Text = "RGB(ﾌﾙｶﾗｰ)LEDコントロールソフト　(v141120.1)"
        CType(Me.TBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SP_Bt1 As System.Windows.Forms.Button
    Friend WithEvents SP_CBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Bt_CL03 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL01 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL02 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL10 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL09 As System.Windows.Forms.Button
    Friend WithEvents TBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Tx_t1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_CL04 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL08 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL06 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL05 As System.Windows.Forms.Button
    Friend WithEvents Bt_CL07 As System.Windows.Forms.Button
    Friend WithEvents Tx_t1_2 As System.Windows.Forms.TextBox
    Friend WithEvents Tx_t1_3 As System.Windows.Forms.TextBox
    Friend WithEvents Tbox_T1Time As System.Windows.Forms.TextBox
    Friend WithEvents Bt_Time1 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_Re1 As System.Windows.Forms.Button
    Friend WithEvents LB1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Tx_ADD1 As System.Windows.Forms.TextBox
    Friend WithEvents Tx_Time As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tx_M2c As System.Windows.Forms.TextBox
    Friend WithEvents Bt_ST1 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Bt_Re2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Tx_STime As System.Windows.Forms.TextBox
    Friend WithEvents Tx_ETime As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Bt_LEDset As System.Windows.Forms.Button
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label

End Class
