Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents cmdPLAY As System.Windows.Forms.Button
    Friend WithEvents cmdPAUSE As System.Windows.Forms.Button
    Friend WithEvents cmdSTOP As System.Windows.Forms.Button
    Friend WithEvents cmdCapture As System.Windows.Forms.Button
    Friend WithEvents cboPlayRate As System.Windows.Forms.ComboBox
    Friend WithEvents chkLoop As System.Windows.Forms.CheckBox
    Friend WithEvents chkAspectRatio As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSetCurPos As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSetCurPos As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSound As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboFontName As System.Windows.Forms.ComboBox
    Friend WithEvents cboFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents txtTextTop As System.Windows.Forms.TextBox
    Friend WithEvents txtTextLeft As System.Windows.Forms.TextBox
    Friend WithEvents cmdDrawText As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents VideoPlayer1 As AxVideoPlayerLib.AxVideoPlayer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkMute As System.Windows.Forms.CheckBox
    Friend WithEvents txtAudioBalance As System.Windows.Forms.TextBox
    Friend WithEvents txtTotDur1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurPos1 As System.Windows.Forms.TextBox
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtCurPos2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotDur2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdFlip As System.Windows.Forms.Button
    Friend WithEvents cmdMirror As System.Windows.Forms.Button
    Friend WithEvents cmdSlide As System.Windows.Forms.Button
    Friend WithEvents cmdStrobe As System.Windows.Forms.Button
    Friend WithEvents cmdDisable As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.VideoPlayer1 = New AxVideoPlayerLib.AxVideoPlayer
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.cmdPLAY = New System.Windows.Forms.Button
        Me.cmdPAUSE = New System.Windows.Forms.Button
        Me.cmdSTOP = New System.Windows.Forms.Button
        Me.cmdCapture = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboPlayRate = New System.Windows.Forms.ComboBox
        Me.chkLoop = New System.Windows.Forms.CheckBox
        Me.chkAspectRatio = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.chkMute = New System.Windows.Forms.CheckBox
        Me.txtAudioBalance = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSound = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdSetCurPos = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSetCurPos = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtHeight = New System.Windows.Forms.TextBox
        Me.txtCurPos2 = New System.Windows.Forms.TextBox
        Me.txtTotDur2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtWidth = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCurPos1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTotDur1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmdDrawText = New System.Windows.Forms.Button
        Me.txtTextTop = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtTextLeft = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtText = New System.Windows.Forms.TextBox
        Me.cboFontSize = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboFontName = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cmdDisable = New System.Windows.Forms.Button
        Me.cmdStrobe = New System.Windows.Forms.Button
        Me.cmdSlide = New System.Windows.Forms.Button
        Me.cmdMirror = New System.Windows.Forms.Button
        Me.cmdFlip = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        CType(Me.VideoPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'VideoPlayer1
        '
        Me.VideoPlayer1.Enabled = True
        Me.VideoPlayer1.Location = New System.Drawing.Point(8, 32)
        Me.VideoPlayer1.Name = "VideoPlayer1"
        Me.VideoPlayer1.OcxState = CType(resources.GetObject("VideoPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VideoPlayer1.Size = New System.Drawing.Size(560, 344)
        Me.VideoPlayer1.TabIndex = 0
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(8, 8)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(560, 20)
        Me.txtFileName.TabIndex = 1
        Me.txtFileName.Text = ""
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(0, 384)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(576, 24)
        Me.TrackBar1.TabIndex = 2
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.Location = New System.Drawing.Point(576, 8)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(112, 32)
        Me.cmdBrowse.TabIndex = 3
        Me.cmdBrowse.Text = "Browse..."
        '
        'cmdPLAY
        '
        Me.cmdPLAY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLAY.Location = New System.Drawing.Point(576, 48)
        Me.cmdPLAY.Name = "cmdPLAY"
        Me.cmdPLAY.Size = New System.Drawing.Size(112, 32)
        Me.cmdPLAY.TabIndex = 4
        Me.cmdPLAY.Text = "PLAY"
        '
        'cmdPAUSE
        '
        Me.cmdPAUSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAUSE.Location = New System.Drawing.Point(576, 88)
        Me.cmdPAUSE.Name = "cmdPAUSE"
        Me.cmdPAUSE.Size = New System.Drawing.Size(112, 32)
        Me.cmdPAUSE.TabIndex = 5
        Me.cmdPAUSE.Text = "PAUSE"
        '
        'cmdSTOP
        '
        Me.cmdSTOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSTOP.Location = New System.Drawing.Point(576, 128)
        Me.cmdSTOP.Name = "cmdSTOP"
        Me.cmdSTOP.Size = New System.Drawing.Size(112, 32)
        Me.cmdSTOP.TabIndex = 6
        Me.cmdSTOP.Text = "STOP"
        '
        'cmdCapture
        '
        Me.cmdCapture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapture.Location = New System.Drawing.Point(576, 168)
        Me.cmdCapture.Name = "cmdCapture"
        Me.cmdCapture.Size = New System.Drawing.Size(112, 32)
        Me.cmdCapture.TabIndex = 7
        Me.cmdCapture.Text = "Capture Image"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(576, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Playback Rate"
        '
        'cboPlayRate
        '
        Me.cboPlayRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPlayRate.Location = New System.Drawing.Point(576, 224)
        Me.cboPlayRate.Name = "cboPlayRate"
        Me.cboPlayRate.Size = New System.Drawing.Size(80, 21)
        Me.cboPlayRate.TabIndex = 9
        '
        'chkLoop
        '
        Me.chkLoop.Location = New System.Drawing.Point(576, 256)
        Me.chkLoop.Name = "chkLoop"
        Me.chkLoop.Size = New System.Drawing.Size(88, 24)
        Me.chkLoop.TabIndex = 10
        Me.chkLoop.Text = "Repeat"
        '
        'chkAspectRatio
        '
        Me.chkAspectRatio.Checked = True
        Me.chkAspectRatio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAspectRatio.Location = New System.Drawing.Point(576, 280)
        Me.chkAspectRatio.Name = "chkAspectRatio"
        Me.chkAspectRatio.Size = New System.Drawing.Size(88, 24)
        Me.chkAspectRatio.TabIndex = 11
        Me.chkAspectRatio.Text = "Aspect Ratio"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TrackBar3)
        Me.GroupBox1.Controls.Add(Me.TrackBar2)
        Me.GroupBox1.Controls.Add(Me.chkMute)
        Me.GroupBox1.Controls.Add(Me.txtAudioBalance)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSound)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 408)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 144)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sound"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Left"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(256, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Right"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(184, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "100"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "0"
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.LargeChange = 1000
        Me.TrackBar3.Location = New System.Drawing.Point(48, 112)
        Me.TrackBar3.Maximum = 10000
        Me.TrackBar3.Minimum = -10000
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(200, 24)
        Me.TrackBar3.SmallChange = 100
        Me.TrackBar3.TabIndex = 15
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Location = New System.Drawing.Point(40, 48)
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(144, 24)
        Me.TrackBar2.TabIndex = 14
        Me.TrackBar2.Value = 100
        '
        'chkMute
        '
        Me.chkMute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMute.Location = New System.Drawing.Point(232, 48)
        Me.chkMute.Name = "chkMute"
        Me.chkMute.Size = New System.Drawing.Size(48, 24)
        Me.chkMute.TabIndex = 13
        Me.chkMute.Text = "Mute"
        '
        'txtAudioBalance
        '
        Me.txtAudioBalance.Location = New System.Drawing.Point(112, 88)
        Me.txtAudioBalance.Name = "txtAudioBalance"
        Me.txtAudioBalance.Size = New System.Drawing.Size(56, 20)
        Me.txtAudioBalance.TabIndex = 12
        Me.txtAudioBalance.Text = "0"
        Me.txtAudioBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Audio Balance"
        '
        'txtSound
        '
        Me.txtSound.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSound.Location = New System.Drawing.Point(128, 24)
        Me.txtSound.Name = "txtSound"
        Me.txtSound.Size = New System.Drawing.Size(40, 20)
        Me.txtSound.TabIndex = 10
        Me.txtSound.Text = "100"
        Me.txtSound.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Current Sound Value"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdSetCurPos)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtSetCurPos)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(328, 408)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 48)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Set Playback Position"
        '
        'cmdSetCurPos
        '
        Me.cmdSetCurPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetCurPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCurPos.Location = New System.Drawing.Point(264, 16)
        Me.cmdSetCurPos.Name = "cmdSetCurPos"
        Me.cmdSetCurPos.Size = New System.Drawing.Size(64, 24)
        Me.cmdSetCurPos.TabIndex = 22
        Me.cmdSetCurPos.Text = "GO"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(232, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "(sec)"
        '
        'txtSetCurPos
        '
        Me.txtSetCurPos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSetCurPos.Location = New System.Drawing.Point(104, 16)
        Me.txtSetCurPos.Name = "txtSetCurPos"
        Me.txtSetCurPos.Size = New System.Drawing.Size(120, 20)
        Me.txtSetCurPos.TabIndex = 20
        Me.txtSetCurPos.Text = "0"
        Me.txtSetCurPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(24, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Current Position"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtHeight)
        Me.GroupBox3.Controls.Add(Me.txtCurPos2)
        Me.GroupBox3.Controls.Add(Me.txtTotDur2)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtWidth)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtCurPos1)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtTotDur1)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(328, 456)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(368, 96)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Get Media Information"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(336, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 16)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "(sec)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(336, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 16)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "(sec)"
        '
        'txtHeight
        '
        Me.txtHeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHeight.Location = New System.Drawing.Point(224, 64)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(72, 20)
        Me.txtHeight.TabIndex = 33
        Me.txtHeight.Text = ""
        Me.txtHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCurPos2
        '
        Me.txtCurPos2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurPos2.Location = New System.Drawing.Point(224, 40)
        Me.txtCurPos2.Name = "txtCurPos2"
        Me.txtCurPos2.Size = New System.Drawing.Size(112, 20)
        Me.txtCurPos2.TabIndex = 32
        Me.txtCurPos2.Text = ""
        Me.txtCurPos2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotDur2
        '
        Me.txtTotDur2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotDur2.Location = New System.Drawing.Point(224, 16)
        Me.txtTotDur2.Name = "txtTotDur2"
        Me.txtTotDur2.Size = New System.Drawing.Size(112, 20)
        Me.txtTotDur2.TabIndex = 31
        Me.txtTotDur2.Text = ""
        Me.txtTotDur2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(184, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 16)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Height"
        '
        'txtWidth
        '
        Me.txtWidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWidth.Location = New System.Drawing.Point(88, 64)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(72, 20)
        Me.txtWidth.TabIndex = 29
        Me.txtWidth.Text = ""
        Me.txtWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 16)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Width"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(160, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 16)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "(hh:mm:ss)"
        '
        'txtCurPos1
        '
        Me.txtCurPos1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurPos1.Location = New System.Drawing.Point(88, 42)
        Me.txtCurPos1.Name = "txtCurPos1"
        Me.txtCurPos1.Size = New System.Drawing.Size(72, 20)
        Me.txtCurPos1.TabIndex = 26
        Me.txtCurPos1.Text = ""
        Me.txtCurPos1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 16)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Current Position"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(160, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 16)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "(hh:mm:ss)"
        '
        'txtTotDur1
        '
        Me.txtTotDur1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotDur1.Location = New System.Drawing.Point(88, 16)
        Me.txtTotDur1.Name = "txtTotDur1"
        Me.txtTotDur1.Size = New System.Drawing.Size(72, 20)
        Me.txtTotDur1.TabIndex = 23
        Me.txtTotDur1.Text = ""
        Me.txtTotDur1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Total Duration"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdDrawText)
        Me.GroupBox4.Controls.Add(Me.txtTextTop)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtTextLeft)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtText)
        Me.GroupBox4.Controls.Add(Me.cboFontSize)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.cboFontName)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 552)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(448, 120)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Draw Text"
        '
        'cmdDrawText
        '
        Me.cmdDrawText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDrawText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDrawText.Location = New System.Drawing.Point(288, 88)
        Me.cmdDrawText.Name = "cmdDrawText"
        Me.cmdDrawText.Size = New System.Drawing.Size(152, 24)
        Me.cmdDrawText.TabIndex = 31
        Me.cmdDrawText.Text = "Re-Draw Text"
        '
        'txtTextTop
        '
        Me.txtTextTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTextTop.Location = New System.Drawing.Point(144, 56)
        Me.txtTextTop.Name = "txtTextTop"
        Me.txtTextTop.Size = New System.Drawing.Size(64, 20)
        Me.txtTextTop.TabIndex = 30
        Me.txtTextTop.Text = "0"
        Me.txtTextTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(112, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Top"
        '
        'txtTextLeft
        '
        Me.txtTextLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTextLeft.Location = New System.Drawing.Point(40, 56)
        Me.txtTextLeft.Name = "txtTextLeft"
        Me.txtTextLeft.Size = New System.Drawing.Size(56, 20)
        Me.txtTextLeft.TabIndex = 28
        Me.txtTextLeft.Text = "0"
        Me.txtTextLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(8, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 16)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "Left"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 16)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Text"
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(40, 24)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(400, 20)
        Me.txtText.TabIndex = 15
        Me.txtText.Text = "http://www.mediavendor.example"
        '
        'cboFontSize
        '
        Me.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontSize.Location = New System.Drawing.Point(360, 56)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(80, 21)
        Me.cboFontSize.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(336, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 16)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Size"
        '
        'cboFontName
        '
        Me.cboFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontName.Location = New System.Drawing.Point(248, 56)
        Me.cboFontName.Name = "cboFontName"
        Me.cboFontName.Size = New System.Drawing.Size(80, 21)
        Me.cboFontName.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(216, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 16)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Font"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmdDisable)
        Me.GroupBox5.Controls.Add(Me.cmdStrobe)
        Me.GroupBox5.Controls.Add(Me.cmdSlide)
        Me.GroupBox5.Controls.Add(Me.cmdMirror)
        Me.GroupBox5.Controls.Add(Me.cmdFlip)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(464, 552)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(232, 136)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Text Effects"
        '
        'cmdDisable
        '
        Me.cmdDisable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDisable.Location = New System.Drawing.Point(120, 56)
        Me.cmdDisable.Name = "cmdDisable"
        Me.cmdDisable.Size = New System.Drawing.Size(88, 32)
        Me.cmdDisable.TabIndex = 4
        Me.cmdDisable.Text = "Disable"
        '
        'cmdStrobe
        '
        Me.cmdStrobe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStrobe.Location = New System.Drawing.Point(120, 16)
        Me.cmdStrobe.Name = "cmdStrobe"
        Me.cmdStrobe.Size = New System.Drawing.Size(88, 32)
        Me.cmdStrobe.TabIndex = 3
        Me.cmdStrobe.Text = "Strobe"
        '
        'cmdSlide
        '
        Me.cmdSlide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSlide.Location = New System.Drawing.Point(24, 96)
        Me.cmdSlide.Name = "cmdSlide"
        Me.cmdSlide.Size = New System.Drawing.Size(88, 32)
        Me.cmdSlide.TabIndex = 2
        Me.cmdSlide.Text = "Slide "
        '
        'cmdMirror
        '
        Me.cmdMirror.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMirror.Location = New System.Drawing.Point(24, 56)
        Me.cmdMirror.Name = "cmdMirror"
        Me.cmdMirror.Size = New System.Drawing.Size(88, 32)
        Me.cmdMirror.TabIndex = 1
        Me.cmdMirror.Text = "Mirror"
        '
        'cmdFlip
        '
        Me.cmdFlip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFlip.Location = New System.Drawing.Point(24, 16)
        Me.cmdFlip.Name = "cmdFlip"
        Me.cmdFlip.Size = New System.Drawing.Size(88, 32)
        Me.cmdFlip.TabIndex = 0
        Me.cmdFlip.Text = "Flip"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(152, 672)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(318, 16)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Click a button to start an effect, click the button again to stop it."
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(704, 694)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkAspectRatio)
        Me.Controls.Add(Me.chkLoop)
        Me.Controls.Add(Me.cboPlayRate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCapture)
        Me.Controls.Add(Me.cmdSTOP)
        Me.Controls.Add(Me.cmdPAUSE)
        Me.Controls.Add(Me.cmdPLAY)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.VideoPlayer1)
        Me.Controls.Add(Me.Label23)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.VideoPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
