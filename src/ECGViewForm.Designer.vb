Partial Class ECGViewForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで生成されたコード 
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows フォーム デザイナで生成されたコード "

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ECGViewForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.VDContRadio = New System.Windows.Forms.RadioButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.FileMenuItem = New System.Windows.Forms.MenuItem
        Me.FileExitMenuItem = New System.Windows.Forms.MenuItem
        Me.HelpMenuItem = New System.Windows.Forms.MenuItem
        Me.HelpContMenuItem = New System.Windows.Forms.MenuItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RRLabel = New System.Windows.Forms.Label
        Me.CQTLabel = New System.Windows.Forms.Label
        Me.QTLabel = New System.Windows.Forms.Label
        Me.QRSLabel = New System.Windows.Forms.Label
        Me.PQLabel = New System.Windows.Forms.Label
        Me.HRLabel = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ULabel2 = New System.Windows.Forms.Label
        Me.ULabel1 = New System.Windows.Forms.Label
        Me.TLabel2 = New System.Windows.Forms.Label
        Me.TLabel1 = New System.Windows.Forms.Label
        Me.SLabel2 = New System.Windows.Forms.Label
        Me.SLabel1 = New System.Windows.Forms.Label
        Me.RLabel2 = New System.Windows.Forms.Label
        Me.RLabel1 = New System.Windows.Forms.Label
        Me.QLabel2 = New System.Windows.Forms.Label
        Me.QLabel1 = New System.Windows.Forms.Label
        Me.PLabel2 = New System.Windows.Forms.Label
        Me.PLabel1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Block1Radio = New System.Windows.Forms.RadioButton
        Me.Block2MRadio = New System.Windows.Forms.RadioButton
        Me.Block2WRadio = New System.Windows.Forms.RadioButton
        Me.Block3Radio = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.VTRadio = New System.Windows.Forms.RadioButton
        Me.ARContRadio = New System.Windows.Forms.RadioButton
        Me.VDRRadio = New System.Windows.Forms.RadioButton
        Me.ADRRadio = New System.Windows.Forms.RadioButton
        Me.NormalRadio = New System.Windows.Forms.RadioButton
        Me.StatusText = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.PlayButton = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(440, 160)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'VDContRadio
        '
        Me.VDContRadio.Location = New System.Drawing.Point(8, 48)
        Me.VDContRadio.Name = "VDContRadio"
        Me.VDContRadio.Size = New System.Drawing.Size(72, 16)
        Me.VDContRadio.TabIndex = 1
        Me.VDContRadio.Tag = "1"
        Me.VDContRadio.Text = "心室細動"
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem, Me.HelpMenuItem})
        '
        'FileMenuItem
        '
        Me.FileMenuItem.Index = 0
        Me.FileMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileExitMenuItem})
        Me.FileMenuItem.Text = "ファイル(&F)"
        '
        'FileExitMenuItem
        '
        Me.FileExitMenuItem.Index = 0
        Me.FileExitMenuItem.Text = "終了(&X)"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Index = 1
        Me.HelpMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.HelpContMenuItem})
        Me.HelpMenuItem.Text = "ヘルプ(&H)"
        '
        'HelpContMenuItem
        '
        Me.HelpContMenuItem.Index = 0
        Me.HelpContMenuItem.Text = "目次(&C)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "P波幅"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "P波高"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RRLabel, Me.CQTLabel, Me.QTLabel, Me.QRSLabel, Me.PQLabel, Me.HRLabel, Me.Label18, Me.Label16, Me.Label5, Me.Label4, Me.Label17, Me.Label1, Me.ULabel2, Me.ULabel1, Me.TLabel2, Me.TLabel1, Me.SLabel2, Me.SLabel1, Me.RLabel2, Me.RLabel1, Me.QLabel2, Me.QLabel1, Me.PLabel2, Me.PLabel1, Me.Label2, Me.Label3, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label11, Me.Label10, Me.Label12, Me.Label14, Me.Label13, Me.Label15})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 184)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 216)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "波の基本情報"
        '
        'RRLabel
        '
        Me.RRLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RRLabel.Location = New System.Drawing.Point(304, 152)
        Me.RRLabel.Name = "RRLabel"
        Me.RRLabel.Size = New System.Drawing.Size(56, 16)
        Me.RRLabel.TabIndex = 42
        Me.RRLabel.Tag = "1002"
        '
        'CQTLabel
        '
        Me.CQTLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CQTLabel.Location = New System.Drawing.Point(304, 104)
        Me.CQTLabel.Name = "CQTLabel"
        Me.CQTLabel.Size = New System.Drawing.Size(56, 16)
        Me.CQTLabel.TabIndex = 41
        Me.CQTLabel.Tag = "1000"
        '
        'QTLabel
        '
        Me.QTLabel.BackColor = System.Drawing.Color.White
        Me.QTLabel.Location = New System.Drawing.Point(304, 72)
        Me.QTLabel.Name = "QTLabel"
        Me.QTLabel.Size = New System.Drawing.Size(56, 16)
        Me.QTLabel.TabIndex = 40
        Me.QTLabel.Tag = "102"
        '
        'QRSLabel
        '
        Me.QRSLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.QRSLabel.Location = New System.Drawing.Point(304, 128)
        Me.QRSLabel.Name = "QRSLabel"
        Me.QRSLabel.Size = New System.Drawing.Size(56, 16)
        Me.QRSLabel.TabIndex = 39
        Me.QRSLabel.Tag = "1001"
        '
        'PQLabel
        '
        Me.PQLabel.BackColor = System.Drawing.Color.White
        Me.PQLabel.Location = New System.Drawing.Point(304, 48)
        Me.PQLabel.Name = "PQLabel"
        Me.PQLabel.Size = New System.Drawing.Size(56, 16)
        Me.PQLabel.TabIndex = 38
        Me.PQLabel.Tag = "101"
        '
        'HRLabel
        '
        Me.HRLabel.BackColor = System.Drawing.Color.White
        Me.HRLabel.Location = New System.Drawing.Point(304, 24)
        Me.HRLabel.Name = "HRLabel"
        Me.HRLabel.Size = New System.Drawing.Size(56, 16)
        Me.HRLabel.TabIndex = 37
        Me.HRLabel.Tag = "100"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(232, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "RR間隔"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(232, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "QT時間"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(232, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "PQ時間"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(232, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "QRS幅"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(232, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 16)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "修正QT時間"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(232, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "心拍数"
        '
        'ULabel2
        '
        Me.ULabel2.BackColor = System.Drawing.Color.White
        Me.ULabel2.Location = New System.Drawing.Point(152, 96)
        Me.ULabel2.Name = "ULabel2"
        Me.ULabel2.Size = New System.Drawing.Size(56, 16)
        Me.ULabel2.TabIndex = 30
        Me.ULabel2.Tag = "11"
        '
        'ULabel1
        '
        Me.ULabel1.BackColor = System.Drawing.Color.White
        Me.ULabel1.Location = New System.Drawing.Point(152, 72)
        Me.ULabel1.Name = "ULabel1"
        Me.ULabel1.Size = New System.Drawing.Size(56, 16)
        Me.ULabel1.TabIndex = 29
        Me.ULabel1.Tag = "10"
        '
        'TLabel2
        '
        Me.TLabel2.BackColor = System.Drawing.Color.White
        Me.TLabel2.Location = New System.Drawing.Point(152, 48)
        Me.TLabel2.Name = "TLabel2"
        Me.TLabel2.Size = New System.Drawing.Size(56, 16)
        Me.TLabel2.TabIndex = 28
        Me.TLabel2.Tag = "9"
        '
        'TLabel1
        '
        Me.TLabel1.BackColor = System.Drawing.Color.White
        Me.TLabel1.Location = New System.Drawing.Point(152, 24)
        Me.TLabel1.Name = "TLabel1"
        Me.TLabel1.Size = New System.Drawing.Size(56, 16)
        Me.TLabel1.TabIndex = 27
        Me.TLabel1.Tag = "8"
        '
        'SLabel2
        '
        Me.SLabel2.BackColor = System.Drawing.Color.White
        Me.SLabel2.Location = New System.Drawing.Point(48, 192)
        Me.SLabel2.Name = "SLabel2"
        Me.SLabel2.Size = New System.Drawing.Size(56, 16)
        Me.SLabel2.TabIndex = 26
        Me.SLabel2.Tag = "7"
        '
        'SLabel1
        '
        Me.SLabel1.BackColor = System.Drawing.Color.White
        Me.SLabel1.Location = New System.Drawing.Point(48, 168)
        Me.SLabel1.Name = "SLabel1"
        Me.SLabel1.Size = New System.Drawing.Size(56, 16)
        Me.SLabel1.TabIndex = 25
        Me.SLabel1.Tag = "6"
        '
        'RLabel2
        '
        Me.RLabel2.BackColor = System.Drawing.Color.White
        Me.RLabel2.Location = New System.Drawing.Point(48, 144)
        Me.RLabel2.Name = "RLabel2"
        Me.RLabel2.Size = New System.Drawing.Size(56, 16)
        Me.RLabel2.TabIndex = 24
        Me.RLabel2.Tag = "5"
        '
        'RLabel1
        '
        Me.RLabel1.BackColor = System.Drawing.Color.White
        Me.RLabel1.Location = New System.Drawing.Point(48, 120)
        Me.RLabel1.Name = "RLabel1"
        Me.RLabel1.Size = New System.Drawing.Size(56, 16)
        Me.RLabel1.TabIndex = 23
        Me.RLabel1.Tag = "4"
        '
        'QLabel2
        '
        Me.QLabel2.BackColor = System.Drawing.Color.White
        Me.QLabel2.Location = New System.Drawing.Point(48, 96)
        Me.QLabel2.Name = "QLabel2"
        Me.QLabel2.Size = New System.Drawing.Size(56, 16)
        Me.QLabel2.TabIndex = 22
        Me.QLabel2.Tag = "3"
        '
        'QLabel1
        '
        Me.QLabel1.BackColor = System.Drawing.Color.White
        Me.QLabel1.Location = New System.Drawing.Point(48, 72)
        Me.QLabel1.Name = "QLabel1"
        Me.QLabel1.Size = New System.Drawing.Size(56, 16)
        Me.QLabel1.TabIndex = 21
        Me.QLabel1.Tag = "2"
        '
        'PLabel2
        '
        Me.PLabel2.BackColor = System.Drawing.Color.White
        Me.PLabel2.Location = New System.Drawing.Point(48, 48)
        Me.PLabel2.Name = "PLabel2"
        Me.PLabel2.Size = New System.Drawing.Size(56, 16)
        Me.PLabel2.TabIndex = 20
        Me.PLabel2.Tag = "1"
        '
        'PLabel1
        '
        Me.PLabel1.BackColor = System.Drawing.Color.White
        Me.PLabel1.Location = New System.Drawing.Point(48, 24)
        Me.PLabel1.Name = "PLabel1"
        Me.PLabel1.Size = New System.Drawing.Size(56, 16)
        Me.PLabel1.TabIndex = 19
        Me.PLabel1.Tag = "0"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Q波幅"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Q波高"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "R波幅"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "R波高"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "S波幅"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "S波高"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(112, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "T波高"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(112, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "U波高"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(112, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "T波幅"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(112, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "U波幅"
        '
        'Block1Radio
        '
        Me.Block1Radio.Location = New System.Drawing.Point(8, 112)
        Me.Block1Radio.Name = "Block1Radio"
        Me.Block1Radio.Size = New System.Drawing.Size(64, 16)
        Me.Block1Radio.TabIndex = 4
        Me.Block1Radio.Tag = "4"
        Me.Block1Radio.Text = "I度房室"
        '
        'Block2MRadio
        '
        Me.Block2MRadio.Location = New System.Drawing.Point(8, 136)
        Me.Block2MRadio.Name = "Block2MRadio"
        Me.Block2MRadio.Size = New System.Drawing.Size(112, 16)
        Me.Block2MRadio.TabIndex = 5
        Me.Block2MRadio.Tag = "5"
        Me.Block2MRadio.Text = "II度房室(Mobitz)"
        '
        'Block2WRadio
        '
        Me.Block2WRadio.Location = New System.Drawing.Point(8, 160)
        Me.Block2WRadio.Name = "Block2WRadio"
        Me.Block2WRadio.Size = New System.Drawing.Size(144, 16)
        Me.Block2WRadio.TabIndex = 6
        Me.Block2WRadio.Tag = "6"
        Me.Block2WRadio.Text = "II度房室(Wenckebach)"
        '
        'Block3Radio
        '
        Me.Block3Radio.Location = New System.Drawing.Point(8, 184)
        Me.Block3Radio.Name = "Block3Radio"
        Me.Block3Radio.Size = New System.Drawing.Size(72, 16)
        Me.Block3Radio.TabIndex = 7
        Me.Block3Radio.Tag = "7"
        Me.Block3Radio.Text = "III度房室"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.VTRadio, Me.ARContRadio, Me.VDRRadio, Me.ADRRadio, Me.NormalRadio, Me.VDContRadio, Me.Block1Radio, Me.Block2MRadio, Me.Block2WRadio, Me.Block3Radio})
        Me.GroupBox2.Location = New System.Drawing.Point(392, 184)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 216)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "不整脈"
        '
        'VTRadio
        '
        Me.VTRadio.Location = New System.Drawing.Point(104, 72)
        Me.VTRadio.Name = "VTRadio"
        Me.VTRadio.Size = New System.Drawing.Size(72, 16)
        Me.VTRadio.TabIndex = 10
        Me.VTRadio.Tag = "10"
        Me.VTRadio.Text = "心室頻拍"
        '
        'ARContRadio
        '
        Me.ARContRadio.Location = New System.Drawing.Point(8, 72)
        Me.ARContRadio.Name = "ARContRadio"
        Me.ARContRadio.Size = New System.Drawing.Size(72, 16)
        Me.ARContRadio.TabIndex = 3
        Me.ARContRadio.Tag = "3"
        Me.ARContRadio.Text = "心房粗動"
        '
        'VDRRadio
        '
        Me.VDRRadio.Location = New System.Drawing.Point(104, 48)
        Me.VDRRadio.Name = "VDRRadio"
        Me.VDRRadio.Size = New System.Drawing.Size(112, 16)
        Me.VDRRadio.TabIndex = 9
        Me.VDRRadio.Tag = "9"
        Me.VDRRadio.Text = "心室性期外収縮"
        '
        'ADRRadio
        '
        Me.ADRRadio.Location = New System.Drawing.Point(104, 24)
        Me.ADRRadio.Name = "ADRRadio"
        Me.ADRRadio.Size = New System.Drawing.Size(112, 16)
        Me.ADRRadio.TabIndex = 8
        Me.ADRRadio.Tag = "8"
        Me.ADRRadio.Text = "心房性期外収縮"
        '
        'NormalRadio
        '
        Me.NormalRadio.Checked = True
        Me.NormalRadio.Location = New System.Drawing.Point(8, 24)
        Me.NormalRadio.Name = "NormalRadio"
        Me.NormalRadio.Size = New System.Drawing.Size(80, 16)
        Me.NormalRadio.TabIndex = 0
        Me.NormalRadio.TabStop = True
        Me.NormalRadio.Tag = "0"
        Me.NormalRadio.Text = "なし（正常）"
        '
        'StatusText
        '
        Me.StatusText.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StatusText.Location = New System.Drawing.Point(456, 24)
        Me.StatusText.Multiline = True
        Me.StatusText.Name = "StatusText"
        Me.StatusText.ReadOnly = True
        Me.StatusText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.StatusText.Size = New System.Drawing.Size(160, 80)
        Me.StatusText.TabIndex = 12
        Me.StatusText.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(456, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 16)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "状態"
        '
        'PlayButton
        '
        Me.PlayButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PlayButton.Location = New System.Drawing.Point(456, 128)
        Me.PlayButton.Name = "PlayButton"
        Me.PlayButton.Size = New System.Drawing.Size(160, 40)
        Me.PlayButton.TabIndex = 14
        Me.PlayButton.Text = "開始"
        '
        'ECGViewForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(634, 435)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PlayButton, Me.Label19, Me.StatusText, Me.GroupBox2, Me.GroupBox1, Me.PictureBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "ECGViewForm"
        Me.Text = "Pelravex ECG Wave Viewer"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents RLabel2 As System.Windows.Forms.Label
    Friend WithEvents SLabel1 As System.Windows.Forms.Label
    Friend WithEvents RLabel1 As System.Windows.Forms.Label
    Friend WithEvents QLabel2 As System.Windows.Forms.Label
    Friend WithEvents QLabel1 As System.Windows.Forms.Label
    Friend WithEvents RRLabel As System.Windows.Forms.Label
    Friend WithEvents SLabel2 As System.Windows.Forms.Label
    Friend WithEvents CQTLabel As System.Windows.Forms.Label
    Friend WithEvents QTLabel As System.Windows.Forms.Label
    Friend WithEvents TLabel1 As System.Windows.Forms.Label
    Friend WithEvents QRSLabel As System.Windows.Forms.Label
    Friend WithEvents PQLabel As System.Windows.Forms.Label
    Friend WithEvents HRLabel As System.Windows.Forms.Label
    Friend WithEvents TLabel2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ULabel1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ULabel2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PlayButton As System.Windows.Forms.Button
    Friend WithEvents PLabel2 As System.Windows.Forms.Label
    Friend WithEvents StatusText As System.Windows.Forms.TextBox
    Friend WithEvents NormalRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ADRRadio As System.Windows.Forms.RadioButton
    Friend WithEvents VDRRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ARContRadio As System.Windows.Forms.RadioButton
    Friend WithEvents VDContRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents VTRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FileMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents FileExitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Block3Radio As System.Windows.Forms.RadioButton
    Friend WithEvents HelpContMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Block2WRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Block2MRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Block1Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PLabel1 As System.Windows.Forms.Label
End Class
