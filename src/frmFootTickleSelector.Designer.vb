Partial Class frmFootTickleSelector
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFootTickleSelector))
        Me.btnGo = New System.Windows.Forms.Button()
        Me.chkTorture1 = New System.Windows.Forms.CheckBox()
        Me.chkTorture11 = New System.Windows.Forms.CheckBox()
        Me.chkTorture14 = New System.Windows.Forms.CheckBox()
        Me.chkTorture2 = New System.Windows.Forms.CheckBox()
        Me.chkTorture7 = New System.Windows.Forms.CheckBox()
        Me.chkTorture10 = New System.Windows.Forms.CheckBox()
        Me.chkTorture9 = New System.Windows.Forms.CheckBox()
        Me.chkTorture3 = New System.Windows.Forms.CheckBox()
        Me.chkTorture12 = New System.Windows.Forms.CheckBox()
        Me.chkTorture5 = New System.Windows.Forms.CheckBox()
        Me.chkTorture0 = New System.Windows.Forms.CheckBox()
        Me.chkTorture6 = New System.Windows.Forms.CheckBox()
        Me.grpTortures = New System.Windows.Forms.GroupBox()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.btnResetTypes = New System.Windows.Forms.Button()
        Me.btnEditSave = New System.Windows.Forms.Button()
        Me.panTortures = New System.Windows.Forms.Panel()
        Me.txtTorture0 = New System.Windows.Forms.TextBox()
        Me.txtTorture19 = New System.Windows.Forms.TextBox()
        Me.txtTorture18 = New System.Windows.Forms.TextBox()
        Me.txtTorture1 = New System.Windows.Forms.TextBox()
        Me.txtTorture17 = New System.Windows.Forms.TextBox()
        Me.txtTorture16 = New System.Windows.Forms.TextBox()
        Me.txtTorture15 = New System.Windows.Forms.TextBox()
        Me.txtTorture14 = New System.Windows.Forms.TextBox()
        Me.txtTorture13 = New System.Windows.Forms.TextBox()
        Me.txtTorture12 = New System.Windows.Forms.TextBox()
        Me.txtTorture11 = New System.Windows.Forms.TextBox()
        Me.txtTorture10 = New System.Windows.Forms.TextBox()
        Me.txtTorture9 = New System.Windows.Forms.TextBox()
        Me.txtTorture8 = New System.Windows.Forms.TextBox()
        Me.txtTorture7 = New System.Windows.Forms.TextBox()
        Me.txtTorture6 = New System.Windows.Forms.TextBox()
        Me.txtTorture5 = New System.Windows.Forms.TextBox()
        Me.txtTorture4 = New System.Windows.Forms.TextBox()
        Me.txtTorture20 = New System.Windows.Forms.TextBox()
        Me.txtTorture3 = New System.Windows.Forms.TextBox()
        Me.txtTorture2 = New System.Windows.Forms.TextBox()
        Me.chkTorture4 = New System.Windows.Forms.CheckBox()
        Me.chkTorture13 = New System.Windows.Forms.CheckBox()
        Me.chkTorture8 = New System.Windows.Forms.CheckBox()
        Me.chkTorture15 = New System.Windows.Forms.CheckBox()
        Me.chkTorture16 = New System.Windows.Forms.CheckBox()
        Me.chkTorture18 = New System.Windows.Forms.CheckBox()
        Me.chkTorture20 = New System.Windows.Forms.CheckBox()
        Me.chkTorture17 = New System.Windows.Forms.CheckBox()
        Me.chkTorture19 = New System.Windows.Forms.CheckBox()
        Me.txtSelectedTortures = New System.Windows.Forms.TextBox()
        Me.lblSelectedTorture = New System.Windows.Forms.Label()
        Me.lblSelectedTortures = New System.Windows.Forms.Label()
        Me.lblNumber = New System.Windows.Forms.Label()
        Me.grpLimits = New System.Windows.Forms.GroupBox()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.lblMinMin = New System.Windows.Forms.Label()
        Me.lblMinMax = New System.Windows.Forms.Label()
        Me.lblMinutesMin = New System.Windows.Forms.Label()
        Me.lblMinutesMax = New System.Windows.Forms.Label()
        Me.grpTimeOptions = New System.Windows.Forms.GroupBox()
        Me.lblTimerPause = New System.Windows.Forms.Label()
        Me.lblTimerResume = New System.Windows.Forms.Label()
        Me.lblMethodTimeSelected = New System.Windows.Forms.Label()
        Me.lblCountdown = New System.Windows.Forms.Label()
        Me.btnMethodSession = New System.Windows.Forms.Button()
        Me.btnTimedSession = New System.Windows.Forms.Button()
        Me.lblSafeword = New System.Windows.Forms.Label()
        Me.lblSafewordTitle = New System.Windows.Forms.Label()
        Me.chkSafeWord = New System.Windows.Forms.CheckBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.countdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblSelectedMinutes = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.grpSafeword = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpRegistered = New System.Windows.Forms.GroupBox()
        Me.lblRegisteredEmail = New System.Windows.Forms.Label()
        Me.lblRegisteredName = New System.Windows.Forms.Label()
        Me.btnStartSession = New System.Windows.Forms.Button()
        Me.btnAudioPreview = New System.Windows.Forms.Button()
        Me.grpAudio = New System.Windows.Forms.GroupBox()
        Me.cboVoices = New System.Windows.Forms.ComboBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.lblStartupGuide = New System.Windows.Forms.Label()
        Me.lblBlanking1 = New System.Windows.Forms.Label()
        Me.lblBlanking2 = New System.Windows.Forms.Label()
        Me.lblStartupGuideMethod = New System.Windows.Forms.Label()
        Me.lblStartupGuideTimed = New System.Windows.Forms.Label()
        Me.lblStartupGuideArrowMethod = New System.Windows.Forms.Label()
        Me.lblStartupGuideArrowLimits = New System.Windows.Forms.Label()
        Me.lblStartupGuideArrowSafeword = New System.Windows.Forms.Label()
        Me.lblStartupGuideArrowStart = New System.Windows.Forms.Label()
        Me.lblTicklerGetReady = New System.Windows.Forms.Label()
        Me.imgStartupGuideStart = New System.Windows.Forms.PictureBox()
        Me.imgStartupGuideSafeword = New System.Windows.Forms.PictureBox()
        Me.imgStartupGuideLimits = New System.Windows.Forms.PictureBox()
        Me.imgStartupGuideMethod = New System.Windows.Forms.PictureBox()
        Me.imgDalvaDexLogo = New System.Windows.Forms.PictureBox()
        Me.grpTortures.SuspendLayout()
        Me.panTortures.SuspendLayout()
        Me.grpLimits.SuspendLayout()
        Me.grpTimeOptions.SuspendLayout()
        Me.grpSafeword.SuspendLayout()
        Me.grpRegistered.SuspendLayout()
        Me.grpAudio.SuspendLayout()
        CType(Me.imgStartupGuideStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStartupGuideSafeword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStartupGuideLimits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgStartupGuideMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgDalvaDexLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGo
        '
        Me.btnGo.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnGo.Enabled = False
        Me.btnGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 38.0!)
        Me.btnGo.Location = New System.Drawing.Point(436, 376)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(398, 177)
        Me.btnGo.TabIndex = 0
        Me.btnGo.TabStop = False
        Me.btnGo.Text = "Select tickle method"
        Me.tTip1.SetToolTip(Me.btnGo, "Start the random selection of the next tickle method")
        Me.btnGo.UseVisualStyleBackColor = True
        Me.btnGo.Visible = False
        '
        'chkTorture1
        '
        Me.chkTorture1.AutoSize = True
        Me.chkTorture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture1.Location = New System.Drawing.Point(4, 31)
        Me.chkTorture1.Name = "chkTorture1"
        Me.chkTorture1.Size = New System.Drawing.Size(75, 21)
        Me.chkTorture1.TabIndex = 2
        Me.chkTorture1.TabStop = False
        Me.chkTorture1.Text = "Blowing"
        Me.chkTorture1.UseVisualStyleBackColor = True
        '
        'chkTorture11
        '
        Me.chkTorture11.AutoSize = True
        Me.chkTorture11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture11.Location = New System.Drawing.Point(4, 313)
        Me.chkTorture11.Name = "chkTorture11"
        Me.chkTorture11.Size = New System.Drawing.Size(95, 21)
        Me.chkTorture11.TabIndex = 3
        Me.chkTorture11.TabStop = False
        Me.chkTorture11.Text = "Paintbrush"
        Me.chkTorture11.UseVisualStyleBackColor = True
        '
        'chkTorture14
        '
        Me.chkTorture14.AutoSize = True
        Me.chkTorture14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture14.Location = New System.Drawing.Point(4, 397)
        Me.chkTorture14.Name = "chkTorture14"
        Me.chkTorture14.Size = New System.Drawing.Size(100, 21)
        Me.chkTorture14.TabIndex = 4
        Me.chkTorture14.TabStop = False
        Me.chkTorture14.Text = "Toothbrush"
        Me.chkTorture14.UseVisualStyleBackColor = True
        '
        'chkTorture2
        '
        Me.chkTorture2.AutoSize = True
        Me.chkTorture2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture2.Location = New System.Drawing.Point(4, 60)
        Me.chkTorture2.Name = "chkTorture2"
        Me.chkTorture2.Size = New System.Drawing.Size(64, 21)
        Me.chkTorture2.TabIndex = 5
        Me.chkTorture2.TabStop = False
        Me.chkTorture2.Text = "Brush"
        Me.chkTorture2.UseVisualStyleBackColor = True
        '
        'chkTorture7
        '
        Me.chkTorture7.AutoSize = True
        Me.chkTorture7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture7.Location = New System.Drawing.Point(4, 201)
        Me.chkTorture7.Name = "chkTorture7"
        Me.chkTorture7.Size = New System.Drawing.Size(140, 21)
        Me.chkTorture7.TabIndex = 6
        Me.chkTorture7.TabStop = False
        Me.chkTorture7.Text = "Fingers without oil"
        Me.chkTorture7.UseVisualStyleBackColor = True
        '
        'chkTorture10
        '
        Me.chkTorture10.AutoSize = True
        Me.chkTorture10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture10.Location = New System.Drawing.Point(4, 285)
        Me.chkTorture10.Name = "chkTorture10"
        Me.chkTorture10.Size = New System.Drawing.Size(71, 21)
        Me.chkTorture10.TabIndex = 7
        Me.chkTorture10.TabStop = False
        Me.chkTorture10.Text = "Licking"
        Me.chkTorture10.UseVisualStyleBackColor = True
        '
        'chkTorture9
        '
        Me.chkTorture9.AutoSize = True
        Me.chkTorture9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture9.Location = New System.Drawing.Point(4, 257)
        Me.chkTorture9.Name = "chkTorture9"
        Me.chkTorture9.Size = New System.Drawing.Size(89, 21)
        Me.chkTorture9.TabIndex = 8
        Me.chkTorture9.TabStop = False
        Me.chkTorture9.Text = "Hairbrush"
        Me.chkTorture9.UseVisualStyleBackColor = True
        '
        'chkTorture3
        '
        Me.chkTorture3.AutoSize = True
        Me.chkTorture3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture3.Location = New System.Drawing.Point(4, 89)
        Me.chkTorture3.Name = "chkTorture3"
        Me.chkTorture3.Size = New System.Drawing.Size(134, 21)
        Me.chkTorture3.TabIndex = 9
        Me.chkTorture3.TabStop = False
        Me.chkTorture3.Text = "Drawing with pen"
        Me.chkTorture3.UseVisualStyleBackColor = True
        '
        'chkTorture12
        '
        Me.chkTorture12.AutoSize = True
        Me.chkTorture12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture12.Location = New System.Drawing.Point(4, 341)
        Me.chkTorture12.Name = "chkTorture12"
        Me.chkTorture12.Size = New System.Drawing.Size(65, 21)
        Me.chkTorture12.TabIndex = 10
        Me.chkTorture12.TabStop = False
        Me.chkTorture12.Text = "Pencil"
        Me.chkTorture12.UseVisualStyleBackColor = True
        '
        'chkTorture5
        '
        Me.chkTorture5.AutoSize = True
        Me.chkTorture5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture5.Location = New System.Drawing.Point(4, 145)
        Me.chkTorture5.Name = "chkTorture5"
        Me.chkTorture5.Size = New System.Drawing.Size(76, 21)
        Me.chkTorture5.TabIndex = 11
        Me.chkTorture5.TabStop = False
        Me.chkTorture5.Text = "Feather"
        Me.chkTorture5.UseVisualStyleBackColor = True
        '
        'chkTorture0
        '
        Me.chkTorture0.AutoSize = True
        Me.chkTorture0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture0.Location = New System.Drawing.Point(4, 3)
        Me.chkTorture0.Name = "chkTorture0"
        Me.chkTorture0.Size = New System.Drawing.Size(62, 21)
        Me.chkTorture0.TabIndex = 12
        Me.chkTorture0.TabStop = False
        Me.chkTorture0.Text = "Biting"
        Me.chkTorture0.UseVisualStyleBackColor = True
        '
        'chkTorture6
        '
        Me.chkTorture6.AutoSize = True
        Me.chkTorture6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture6.Location = New System.Drawing.Point(4, 173)
        Me.chkTorture6.Name = "chkTorture6"
        Me.chkTorture6.Size = New System.Drawing.Size(120, 21)
        Me.chkTorture6.TabIndex = 13
        Me.chkTorture6.TabStop = False
        Me.chkTorture6.Text = "Fingers with oil"
        Me.chkTorture6.UseVisualStyleBackColor = True
        '
        'grpTortures
        '
        Me.grpTortures.Controls.Add(Me.chkSelectAll)
        Me.grpTortures.Controls.Add(Me.btnResetTypes)
        Me.grpTortures.Controls.Add(Me.btnEditSave)
        Me.grpTortures.Controls.Add(Me.panTortures)
        Me.grpTortures.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTortures.Location = New System.Drawing.Point(12, 7)
        Me.grpTortures.Name = "grpTortures"
        Me.grpTortures.Size = New System.Drawing.Size(224, 680)
        Me.grpTortures.TabIndex = 14
        Me.grpTortures.TabStop = False
        Me.grpTortures.Text = "Choose tickle methods"
        Me.tTip1.SetToolTip(Me.grpTortures, "Choose the tickle methods to be included in this session")
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkSelectAll.Location = New System.Drawing.Point(12, 19)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(84, 21)
        Me.chkSelectAll.TabIndex = 62
        Me.chkSelectAll.Text = "Select all"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'btnResetTypes
        '
        Me.btnResetTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnResetTypes.Location = New System.Drawing.Point(6, 640)
        Me.btnResetTypes.Name = "btnResetTypes"
        Me.btnResetTypes.Size = New System.Drawing.Size(103, 31)
        Me.btnResetTypes.TabIndex = 61
        Me.btnResetTypes.TabStop = False
        Me.btnResetTypes.Text = "Reset Types"
        Me.tTip1.SetToolTip(Me.btnResetTypes, "Reset the tickle types above to the default values")
        Me.btnResetTypes.UseVisualStyleBackColor = True
        '
        'btnEditSave
        '
        Me.btnEditSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnEditSave.Location = New System.Drawing.Point(115, 640)
        Me.btnEditSave.Name = "btnEditSave"
        Me.btnEditSave.Size = New System.Drawing.Size(103, 31)
        Me.btnEditSave.TabIndex = 34
        Me.btnEditSave.TabStop = False
        Me.btnEditSave.Text = "Edit types"
        Me.tTip1.SetToolTip(Me.btnEditSave, "Click to edit the list of types above and save for future sessions")
        Me.btnEditSave.UseVisualStyleBackColor = True
        '
        'panTortures
        '
        Me.panTortures.Controls.Add(Me.txtTorture0)
        Me.panTortures.Controls.Add(Me.txtTorture19)
        Me.panTortures.Controls.Add(Me.txtTorture18)
        Me.panTortures.Controls.Add(Me.txtTorture1)
        Me.panTortures.Controls.Add(Me.txtTorture17)
        Me.panTortures.Controls.Add(Me.txtTorture16)
        Me.panTortures.Controls.Add(Me.txtTorture15)
        Me.panTortures.Controls.Add(Me.txtTorture14)
        Me.panTortures.Controls.Add(Me.txtTorture13)
        Me.panTortures.Controls.Add(Me.txtTorture12)
        Me.panTortures.Controls.Add(Me.txtTorture11)
        Me.panTortures.Controls.Add(Me.txtTorture10)
        Me.panTortures.Controls.Add(Me.txtTorture9)
        Me.panTortures.Controls.Add(Me.txtTorture8)
        Me.panTortures.Controls.Add(Me.txtTorture7)
        Me.panTortures.Controls.Add(Me.txtTorture6)
        Me.panTortures.Controls.Add(Me.txtTorture5)
        Me.panTortures.Controls.Add(Me.txtTorture4)
        Me.panTortures.Controls.Add(Me.txtTorture20)
        Me.panTortures.Controls.Add(Me.txtTorture3)
        Me.panTortures.Controls.Add(Me.txtTorture2)
        Me.panTortures.Controls.Add(Me.chkTorture9)
        Me.panTortures.Controls.Add(Me.chkTorture0)
        Me.panTortures.Controls.Add(Me.chkTorture10)
        Me.panTortures.Controls.Add(Me.chkTorture3)
        Me.panTortures.Controls.Add(Me.chkTorture1)
        Me.panTortures.Controls.Add(Me.chkTorture7)
        Me.panTortures.Controls.Add(Me.chkTorture12)
        Me.panTortures.Controls.Add(Me.chkTorture2)
        Me.panTortures.Controls.Add(Me.chkTorture5)
        Me.panTortures.Controls.Add(Me.chkTorture14)
        Me.panTortures.Controls.Add(Me.chkTorture4)
        Me.panTortures.Controls.Add(Me.chkTorture11)
        Me.panTortures.Controls.Add(Me.chkTorture6)
        Me.panTortures.Controls.Add(Me.chkTorture13)
        Me.panTortures.Controls.Add(Me.chkTorture8)
        Me.panTortures.Controls.Add(Me.chkTorture15)
        Me.panTortures.Controls.Add(Me.chkTorture16)
        Me.panTortures.Controls.Add(Me.chkTorture18)
        Me.panTortures.Controls.Add(Me.chkTorture20)
        Me.panTortures.Controls.Add(Me.chkTorture17)
        Me.panTortures.Controls.Add(Me.chkTorture19)
        Me.panTortures.Location = New System.Drawing.Point(8, 43)
        Me.panTortures.Name = "panTortures"
        Me.panTortures.Size = New System.Drawing.Size(184, 589)
        Me.panTortures.TabIndex = 63
        '
        'txtTorture0
        '
        Me.txtTorture0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture0.Location = New System.Drawing.Point(23, 2)
        Me.txtTorture0.Name = "txtTorture0"
        Me.txtTorture0.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture0.TabIndex = 1
        Me.txtTorture0.Visible = False
        '
        'txtTorture19
        '
        Me.txtTorture19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture19.Location = New System.Drawing.Point(23, 536)
        Me.txtTorture19.Name = "txtTorture19"
        Me.txtTorture19.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture19.TabIndex = 20
        Me.txtTorture19.Visible = False
        '
        'txtTorture18
        '
        Me.txtTorture18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture18.Location = New System.Drawing.Point(23, 508)
        Me.txtTorture18.Name = "txtTorture18"
        Me.txtTorture18.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture18.TabIndex = 19
        Me.txtTorture18.Visible = False
        '
        'txtTorture1
        '
        Me.txtTorture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture1.Location = New System.Drawing.Point(23, 30)
        Me.txtTorture1.Name = "txtTorture1"
        Me.txtTorture1.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture1.TabIndex = 2
        Me.txtTorture1.Visible = False
        '
        'txtTorture17
        '
        Me.txtTorture17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture17.Location = New System.Drawing.Point(23, 480)
        Me.txtTorture17.Name = "txtTorture17"
        Me.txtTorture17.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture17.TabIndex = 18
        Me.txtTorture17.Visible = False
        '
        'txtTorture16
        '
        Me.txtTorture16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture16.Location = New System.Drawing.Point(23, 452)
        Me.txtTorture16.Name = "txtTorture16"
        Me.txtTorture16.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture16.TabIndex = 17
        Me.txtTorture16.Visible = False
        '
        'txtTorture15
        '
        Me.txtTorture15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture15.Location = New System.Drawing.Point(23, 424)
        Me.txtTorture15.Name = "txtTorture15"
        Me.txtTorture15.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture15.TabIndex = 16
        Me.txtTorture15.Visible = False
        '
        'txtTorture14
        '
        Me.txtTorture14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture14.Location = New System.Drawing.Point(23, 396)
        Me.txtTorture14.Name = "txtTorture14"
        Me.txtTorture14.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture14.TabIndex = 15
        Me.txtTorture14.Visible = False
        '
        'txtTorture13
        '
        Me.txtTorture13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture13.Location = New System.Drawing.Point(23, 368)
        Me.txtTorture13.Name = "txtTorture13"
        Me.txtTorture13.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture13.TabIndex = 14
        Me.txtTorture13.Visible = False
        '
        'txtTorture12
        '
        Me.txtTorture12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture12.Location = New System.Drawing.Point(23, 340)
        Me.txtTorture12.Name = "txtTorture12"
        Me.txtTorture12.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture12.TabIndex = 13
        Me.txtTorture12.Visible = False
        '
        'txtTorture11
        '
        Me.txtTorture11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture11.Location = New System.Drawing.Point(23, 312)
        Me.txtTorture11.Name = "txtTorture11"
        Me.txtTorture11.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture11.TabIndex = 12
        Me.txtTorture11.Visible = False
        '
        'txtTorture10
        '
        Me.txtTorture10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture10.Location = New System.Drawing.Point(23, 284)
        Me.txtTorture10.Name = "txtTorture10"
        Me.txtTorture10.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture10.TabIndex = 11
        Me.txtTorture10.Visible = False
        '
        'txtTorture9
        '
        Me.txtTorture9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture9.Location = New System.Drawing.Point(23, 256)
        Me.txtTorture9.Name = "txtTorture9"
        Me.txtTorture9.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture9.TabIndex = 10
        Me.txtTorture9.Visible = False
        '
        'txtTorture8
        '
        Me.txtTorture8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture8.Location = New System.Drawing.Point(23, 228)
        Me.txtTorture8.Name = "txtTorture8"
        Me.txtTorture8.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture8.TabIndex = 9
        Me.txtTorture8.Visible = False
        '
        'txtTorture7
        '
        Me.txtTorture7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture7.Location = New System.Drawing.Point(23, 200)
        Me.txtTorture7.Name = "txtTorture7"
        Me.txtTorture7.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture7.TabIndex = 8
        Me.txtTorture7.Visible = False
        '
        'txtTorture6
        '
        Me.txtTorture6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture6.Location = New System.Drawing.Point(23, 172)
        Me.txtTorture6.Name = "txtTorture6"
        Me.txtTorture6.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture6.TabIndex = 7
        Me.txtTorture6.Visible = False
        '
        'txtTorture5
        '
        Me.txtTorture5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture5.Location = New System.Drawing.Point(23, 144)
        Me.txtTorture5.Name = "txtTorture5"
        Me.txtTorture5.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture5.TabIndex = 6
        Me.txtTorture5.Visible = False
        '
        'txtTorture4
        '
        Me.txtTorture4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture4.Location = New System.Drawing.Point(23, 116)
        Me.txtTorture4.Name = "txtTorture4"
        Me.txtTorture4.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture4.TabIndex = 5
        Me.txtTorture4.Visible = False
        '
        'txtTorture20
        '
        Me.txtTorture20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture20.Location = New System.Drawing.Point(23, 564)
        Me.txtTorture20.Name = "txtTorture20"
        Me.txtTorture20.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture20.TabIndex = 21
        Me.txtTorture20.Visible = False
        '
        'txtTorture3
        '
        Me.txtTorture3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture3.Location = New System.Drawing.Point(23, 88)
        Me.txtTorture3.Name = "txtTorture3"
        Me.txtTorture3.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture3.TabIndex = 4
        Me.txtTorture3.Visible = False
        '
        'txtTorture2
        '
        Me.txtTorture2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtTorture2.Location = New System.Drawing.Point(23, 59)
        Me.txtTorture2.Name = "txtTorture2"
        Me.txtTorture2.Size = New System.Drawing.Size(155, 23)
        Me.txtTorture2.TabIndex = 3
        Me.txtTorture2.Visible = False
        '
        'chkTorture4
        '
        Me.chkTorture4.AutoSize = True
        Me.chkTorture4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture4.Location = New System.Drawing.Point(4, 117)
        Me.chkTorture4.Name = "chkTorture4"
        Me.chkTorture4.Size = New System.Drawing.Size(145, 21)
        Me.chkTorture4.TabIndex = 16
        Me.chkTorture4.TabStop = False
        Me.chkTorture4.Text = "Electric toothbrush"
        Me.chkTorture4.UseVisualStyleBackColor = True
        '
        'chkTorture13
        '
        Me.chkTorture13.AutoSize = True
        Me.chkTorture13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture13.Location = New System.Drawing.Point(4, 369)
        Me.chkTorture13.Name = "chkTorture13"
        Me.chkTorture13.Size = New System.Drawing.Size(83, 21)
        Me.chkTorture13.TabIndex = 14
        Me.chkTorture13.TabStop = False
        Me.chkTorture13.Text = "Pinwheel"
        Me.chkTorture13.UseVisualStyleBackColor = True
        '
        'chkTorture8
        '
        Me.chkTorture8.AutoSize = True
        Me.chkTorture8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture8.Location = New System.Drawing.Point(4, 229)
        Me.chkTorture8.Name = "chkTorture8"
        Me.chkTorture8.Size = New System.Drawing.Size(80, 21)
        Me.chkTorture8.TabIndex = 15
        Me.chkTorture8.TabStop = False
        Me.chkTorture8.Text = "Footsies"
        Me.chkTorture8.UseVisualStyleBackColor = True
        '
        'chkTorture15
        '
        Me.chkTorture15.AutoSize = True
        Me.chkTorture15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture15.Location = New System.Drawing.Point(4, 425)
        Me.chkTorture15.Name = "chkTorture15"
        Me.chkTorture15.Size = New System.Drawing.Size(89, 21)
        Me.chkTorture15.TabIndex = 39
        Me.chkTorture15.TabStop = False
        Me.chkTorture15.Text = "Hairbrush"
        Me.chkTorture15.UseVisualStyleBackColor = True
        '
        'chkTorture16
        '
        Me.chkTorture16.AutoSize = True
        Me.chkTorture16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture16.Location = New System.Drawing.Point(4, 453)
        Me.chkTorture16.Name = "chkTorture16"
        Me.chkTorture16.Size = New System.Drawing.Size(71, 21)
        Me.chkTorture16.TabIndex = 38
        Me.chkTorture16.TabStop = False
        Me.chkTorture16.Text = "Licking"
        Me.chkTorture16.UseVisualStyleBackColor = True
        '
        'chkTorture18
        '
        Me.chkTorture18.AutoSize = True
        Me.chkTorture18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture18.Location = New System.Drawing.Point(4, 509)
        Me.chkTorture18.Name = "chkTorture18"
        Me.chkTorture18.Size = New System.Drawing.Size(65, 21)
        Me.chkTorture18.TabIndex = 40
        Me.chkTorture18.TabStop = False
        Me.chkTorture18.Text = "Pencil"
        Me.chkTorture18.UseVisualStyleBackColor = True
        '
        'chkTorture20
        '
        Me.chkTorture20.AutoSize = True
        Me.chkTorture20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture20.Location = New System.Drawing.Point(4, 565)
        Me.chkTorture20.Name = "chkTorture20"
        Me.chkTorture20.Size = New System.Drawing.Size(100, 21)
        Me.chkTorture20.TabIndex = 37
        Me.chkTorture20.TabStop = False
        Me.chkTorture20.Text = "Toothbrush"
        Me.chkTorture20.UseVisualStyleBackColor = True
        '
        'chkTorture17
        '
        Me.chkTorture17.AutoSize = True
        Me.chkTorture17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture17.Location = New System.Drawing.Point(4, 481)
        Me.chkTorture17.Name = "chkTorture17"
        Me.chkTorture17.Size = New System.Drawing.Size(95, 21)
        Me.chkTorture17.TabIndex = 36
        Me.chkTorture17.TabStop = False
        Me.chkTorture17.Text = "Paintbrush"
        Me.chkTorture17.UseVisualStyleBackColor = True
        '
        'chkTorture19
        '
        Me.chkTorture19.AutoSize = True
        Me.chkTorture19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chkTorture19.Location = New System.Drawing.Point(4, 537)
        Me.chkTorture19.Name = "chkTorture19"
        Me.chkTorture19.Size = New System.Drawing.Size(83, 21)
        Me.chkTorture19.TabIndex = 41
        Me.chkTorture19.TabStop = False
        Me.chkTorture19.Text = "Pinwheel"
        Me.chkTorture19.UseVisualStyleBackColor = True
        '
        'txtSelectedTortures
        '
        Me.txtSelectedTortures.BackColor = System.Drawing.SystemColors.Window
        Me.txtSelectedTortures.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtSelectedTortures.Location = New System.Drawing.Point(1030, 31)
        Me.txtSelectedTortures.Multiline = True
        Me.txtSelectedTortures.Name = "txtSelectedTortures"
        Me.txtSelectedTortures.ReadOnly = True
        Me.txtSelectedTortures.ShortcutsEnabled = False
        Me.txtSelectedTortures.Size = New System.Drawing.Size(245, 428)
        Me.txtSelectedTortures.TabIndex = 30
        Me.txtSelectedTortures.TabStop = False
        Me.txtSelectedTortures.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "17" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "18" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "19" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "21"
        '
        'lblSelectedTorture
        '
        Me.lblSelectedTorture.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedTorture.Location = New System.Drawing.Point(242, 94)
        Me.lblSelectedTorture.Name = "lblSelectedTorture"
        Me.lblSelectedTorture.Size = New System.Drawing.Size(782, 71)
        Me.lblSelectedTorture.TabIndex = 16
        Me.lblSelectedTorture.Text = "Click Go!"
        Me.lblSelectedTorture.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelectedTortures
        '
        Me.lblSelectedTortures.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblSelectedTortures.Location = New System.Drawing.Point(1030, 12)
        Me.lblSelectedTortures.Name = "lblSelectedTortures"
        Me.lblSelectedTortures.Size = New System.Drawing.Size(246, 16)
        Me.lblSelectedTortures.TabIndex = 17
        Me.lblSelectedTortures.Text = "Tickle methods"
        Me.lblSelectedTortures.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNumber
        '
        Me.lblNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumber.Location = New System.Drawing.Point(242, 217)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(782, 111)
        Me.lblNumber.TabIndex = 19
        Me.lblNumber.Text = "Repetitions"
        Me.lblNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpLimits
        '
        Me.grpLimits.Controls.Add(Me.lblMinutes)
        Me.grpLimits.Controls.Add(Me.lblMinMin)
        Me.grpLimits.Controls.Add(Me.lblMinMax)
        Me.grpLimits.Controls.Add(Me.lblMinutesMin)
        Me.grpLimits.Controls.Add(Me.lblMinutesMax)
        Me.grpLimits.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grpLimits.Location = New System.Drawing.Point(266, 630)
        Me.grpLimits.Name = "grpLimits"
        Me.grpLimits.Size = New System.Drawing.Size(366, 57)
        Me.grpLimits.TabIndex = 24
        Me.grpLimits.TabStop = False
        Me.grpLimits.Text = "Limits"
        Me.tTip1.SetToolTip(Me.grpLimits, "Set the minimum and maximum limits for each tickle method")
        '
        'lblMinutes
        '
        Me.lblMinutes.AutoSize = True
        Me.lblMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMinutes.Location = New System.Drawing.Point(27, 22)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(77, 20)
        Me.lblMinutes.TabIndex = 1
        Me.lblMinutes.Text = "Minutes:"
        Me.tTip1.SetToolTip(Me.lblMinutes, "Set the minimum and maximum limits for each tickle method")
        '
        'lblMinMin
        '
        Me.lblMinMin.AutoSize = True
        Me.lblMinMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinMin.Location = New System.Drawing.Point(105, 22)
        Me.lblMinMin.Name = "lblMinMin"
        Me.lblMinMin.Size = New System.Drawing.Size(38, 20)
        Me.lblMinMin.TabIndex = 8
        Me.lblMinMin.Text = "Min:"
        Me.tTip1.SetToolTip(Me.lblMinMin, "Set the minimum and maximum limits for each tickle method")
        '
        'lblMinMax
        '
        Me.lblMinMax.AutoSize = True
        Me.lblMinMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinMax.Location = New System.Drawing.Point(208, 22)
        Me.lblMinMax.Name = "lblMinMax"
        Me.lblMinMax.Size = New System.Drawing.Size(42, 20)
        Me.lblMinMax.TabIndex = 9
        Me.lblMinMax.Text = "Max:"
        Me.tTip1.SetToolTip(Me.lblMinMax, "Set the minimum and maximum limits for each tickle method")
        '
        'lblMinutesMin
        '
        Me.lblMinutesMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMinutesMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMinutesMin.Location = New System.Drawing.Point(149, 18)
        Me.lblMinutesMin.Name = "lblMinutesMin"
        Me.lblMinutesMin.Size = New System.Drawing.Size(46, 27)
        Me.lblMinutesMin.TabIndex = 37
        Me.lblMinutesMin.Text = "1"
        Me.lblMinutesMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMinutesMax
        '
        Me.lblMinutesMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMinutesMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMinutesMax.Location = New System.Drawing.Point(256, 18)
        Me.lblMinutesMax.Name = "lblMinutesMax"
        Me.lblMinutesMax.Size = New System.Drawing.Size(46, 27)
        Me.lblMinutesMax.TabIndex = 38
        Me.lblMinutesMax.Text = "5"
        Me.lblMinutesMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpTimeOptions
        '
        Me.grpTimeOptions.Controls.Add(Me.lblTimerPause)
        Me.grpTimeOptions.Controls.Add(Me.lblTimerResume)
        Me.grpTimeOptions.Controls.Add(Me.lblMethodTimeSelected)
        Me.grpTimeOptions.Controls.Add(Me.lblCountdown)
        Me.grpTimeOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grpTimeOptions.Location = New System.Drawing.Point(1030, 461)
        Me.grpTimeOptions.Name = "grpTimeOptions"
        Me.grpTimeOptions.Size = New System.Drawing.Size(245, 83)
        Me.grpTimeOptions.TabIndex = 25
        Me.grpTimeOptions.TabStop = False
        Me.grpTimeOptions.Text = "Session Time"
        Me.tTip1.SetToolTip(Me.grpTimeOptions, "Choose how the session should be timed")
        '
        'lblTimerPause
        '
        Me.lblTimerPause.AutoSize = True
        Me.lblTimerPause.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!)
        Me.lblTimerPause.Location = New System.Drawing.Point(165, 67)
        Me.lblTimerPause.Name = "lblTimerPause"
        Me.lblTimerPause.Size = New System.Drawing.Size(79, 12)
        Me.lblTimerPause.TabIndex = 38
        Me.lblTimerPause.Text = "Click/tap to pause"
        Me.lblTimerPause.Visible = False
        '
        'lblTimerResume
        '
        Me.lblTimerResume.AutoSize = True
        Me.lblTimerResume.BackColor = System.Drawing.Color.Transparent
        Me.lblTimerResume.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblTimerResume.Location = New System.Drawing.Point(60, 63)
        Me.lblTimerResume.Name = "lblTimerResume"
        Me.lblTimerResume.Size = New System.Drawing.Size(128, 17)
        Me.lblTimerResume.TabIndex = 39
        Me.lblTimerResume.Text = "Click/tap to resume"
        Me.lblTimerResume.Visible = False
        '
        'lblMethodTimeSelected
        '
        Me.lblMethodTimeSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMethodTimeSelected.ForeColor = System.Drawing.Color.Red
        Me.lblMethodTimeSelected.Location = New System.Drawing.Point(24, 21)
        Me.lblMethodTimeSelected.Name = "lblMethodTimeSelected"
        Me.lblMethodTimeSelected.Size = New System.Drawing.Size(197, 59)
        Me.lblMethodTimeSelected.TabIndex = 0
        Me.lblMethodTimeSelected.Text = "The session will end when each tickle method has been selected"
        Me.lblMethodTimeSelected.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMethodTimeSelected.Visible = False
        '
        'lblCountdown
        '
        Me.lblCountdown.Font = New System.Drawing.Font("Courier New", 40.0!, System.Drawing.FontStyle.Bold)
        Me.lblCountdown.Location = New System.Drawing.Point(6, 18)
        Me.lblCountdown.Name = "lblCountdown"
        Me.lblCountdown.Size = New System.Drawing.Size(233, 59)
        Me.lblCountdown.TabIndex = 37
        Me.lblCountdown.Text = "00:00"
        Me.lblCountdown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCountdown.Visible = False
        '
        'btnMethodSession
        '
        Me.btnMethodSession.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!)
        Me.btnMethodSession.Location = New System.Drawing.Point(218, 179)
        Me.btnMethodSession.Name = "btnMethodSession"
        Me.btnMethodSession.Size = New System.Drawing.Size(390, 148)
        Me.btnMethodSession.TabIndex = 1
        Me.btnMethodSession.TabStop = False
        Me.btnMethodSession.Text = "Single Method Selection"
        Me.tTip1.SetToolTip(Me.btnMethodSession, "Each tickle method can be selected just once. The session ends when all tickle me" &
        "thods have been selected.")
        Me.btnMethodSession.UseVisualStyleBackColor = True
        '
        'btnTimedSession
        '
        Me.btnTimedSession.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!)
        Me.btnTimedSession.Location = New System.Drawing.Point(649, 178)
        Me.btnTimedSession.Name = "btnTimedSession"
        Me.btnTimedSession.Size = New System.Drawing.Size(390, 151)
        Me.btnTimedSession.TabIndex = 2
        Me.btnTimedSession.TabStop = False
        Me.btnTimedSession.Text = "Timed Session"
        Me.tTip1.SetToolTip(Me.btnTimedSession, "Choosing this option will allow tickle methods to be selected more than once and " &
        "an overall time limit for the session will be used to determine when it ends")
        Me.btnTimedSession.UseVisualStyleBackColor = True
        '
        'lblSafeword
        '
        Me.lblSafeword.AutoSize = True
        Me.lblSafeword.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSafeword.Location = New System.Drawing.Point(120, 21)
        Me.lblSafeword.Name = "lblSafeword"
        Me.lblSafeword.Size = New System.Drawing.Size(41, 26)
        Me.lblSafeword.TabIndex = 33
        Me.lblSafeword.Text = "SW"
        Me.tTip1.SetToolTip(Me.lblSafeword, "Set a safeword if the ticklee requests one")
        Me.lblSafeword.Visible = False
        '
        'lblSafewordTitle
        '
        Me.lblSafewordTitle.AutoSize = True
        Me.lblSafewordTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblSafewordTitle.Location = New System.Drawing.Point(38, 25)
        Me.lblSafewordTitle.Name = "lblSafewordTitle"
        Me.lblSafewordTitle.Size = New System.Drawing.Size(85, 20)
        Me.lblSafewordTitle.TabIndex = 34
        Me.lblSafewordTitle.Text = "Safeword: "
        Me.tTip1.SetToolTip(Me.lblSafewordTitle, "Set a safeword if the ticklee requests one")
        Me.lblSafewordTitle.Visible = False
        '
        'chkSafeWord
        '
        Me.chkSafeWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.chkSafeWord.Location = New System.Drawing.Point(18, 19)
        Me.chkSafeWord.Name = "chkSafeWord"
        Me.chkSafeWord.Size = New System.Drawing.Size(167, 33)
        Me.chkSafeWord.TabIndex = 1
        Me.chkSafeWord.Text = "Use a safeword?"
        Me.tTip1.SetToolTip(Me.chkSafeWord, "Set a safeword if the ticklee requests one")
        Me.chkSafeWord.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(1030, 666)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(110, 26)
        Me.btnReset.TabIndex = 26
        Me.btnReset.TabStop = False
        Me.btnReset.Text = "Reset session"
        Me.tTip1.SetToolTip(Me.btnReset, "Reset all the selected options and starts again")
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'countdownTimer
        '
        Me.countdownTimer.Interval = 1000
        '
        'lblSelectedMinutes
        '
        Me.lblSelectedMinutes.AutoSize = True
        Me.lblSelectedMinutes.Location = New System.Drawing.Point(1111, 674)
        Me.lblSelectedMinutes.Name = "lblSelectedMinutes"
        Me.lblSelectedMinutes.Size = New System.Drawing.Size(29, 13)
        Me.lblSelectedMinutes.TabIndex = 27
        Me.lblSelectedMinutes.Text = "Mins"
        Me.lblSelectedMinutes.Visible = False
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(1151, 679)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(138, 14)
        Me.lblCopyright.TabIndex = 32
        Me.lblCopyright.Text = "v1.0 © DalvaDex 2020"
        '
        'grpSafeword
        '
        Me.grpSafeword.Controls.Add(Me.lblSafeword)
        Me.grpSafeword.Controls.Add(Me.Label1)
        Me.grpSafeword.Controls.Add(Me.lblSafewordTitle)
        Me.grpSafeword.Controls.Add(Me.chkSafeWord)
        Me.grpSafeword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grpSafeword.Location = New System.Drawing.Point(663, 628)
        Me.grpSafeword.Name = "grpSafeword"
        Me.grpSafeword.Size = New System.Drawing.Size(353, 59)
        Me.grpSafeword.TabIndex = 35
        Me.grpSafeword.TabStop = False
        Me.grpSafeword.Text = "Safeword"
        Me.tTip1.SetToolTip(Me.grpSafeword, "Set a safeword if the ticklee requests one")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 26)
        Me.Label1.TabIndex = 33
        Me.Label1.Visible = False
        '
        'tTip1
        '
        Me.tTip1.AutomaticDelay = 2000
        '
        'grpRegistered
        '
        Me.grpRegistered.Controls.Add(Me.lblRegisteredEmail)
        Me.grpRegistered.Controls.Add(Me.lblRegisteredName)
        Me.grpRegistered.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grpRegistered.Location = New System.Drawing.Point(1030, 545)
        Me.grpRegistered.Name = "grpRegistered"
        Me.grpRegistered.Size = New System.Drawing.Size(245, 67)
        Me.grpRegistered.TabIndex = 26
        Me.grpRegistered.TabStop = False
        Me.grpRegistered.Text = "Registered to"
        Me.tTip1.SetToolTip(Me.grpRegistered, "If this is ticked the methods will not be removed from the list once complete and" &
        " could be chosen again. The session does not automatically end if this is ticked")
        '
        'lblRegisteredEmail
        '
        Me.lblRegisteredEmail.AutoSize = True
        Me.lblRegisteredEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisteredEmail.Location = New System.Drawing.Point(17, 44)
        Me.lblRegisteredEmail.Name = "lblRegisteredEmail"
        Me.lblRegisteredEmail.Size = New System.Drawing.Size(112, 16)
        Me.lblRegisteredEmail.TabIndex = 1
        Me.lblRegisteredEmail.Text = "Registered Email"
        '
        'lblRegisteredName
        '
        Me.lblRegisteredName.AutoSize = True
        Me.lblRegisteredName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisteredName.Location = New System.Drawing.Point(17, 22)
        Me.lblRegisteredName.Name = "lblRegisteredName"
        Me.lblRegisteredName.Size = New System.Drawing.Size(115, 16)
        Me.lblRegisteredName.TabIndex = 0
        Me.lblRegisteredName.Text = "Registered Name"
        '
        'btnStartSession
        '
        Me.btnStartSession.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnStartSession.Enabled = False
        Me.btnStartSession.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStartSession.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.btnStartSession.Location = New System.Drawing.Point(396, 263)
        Me.btnStartSession.Name = "btnStartSession"
        Me.btnStartSession.Size = New System.Drawing.Size(452, 177)
        Me.btnStartSession.TabIndex = 36
        Me.btnStartSession.TabStop = False
        Me.btnStartSession.Text = "btnStartSession"
        Me.tTip1.SetToolTip(Me.btnStartSession, "Lock options and start the session")
        Me.btnStartSession.UseVisualStyleBackColor = True
        '
        'btnAudioPreview
        '
        Me.btnAudioPreview.Image = Global.FootTickleSelector.My.Resources.Resources.speaker1
        Me.btnAudioPreview.Location = New System.Drawing.Point(206, 15)
        Me.btnAudioPreview.Name = "btnAudioPreview"
        Me.btnAudioPreview.Size = New System.Drawing.Size(31, 27)
        Me.btnAudioPreview.TabIndex = 37
        Me.btnAudioPreview.TabStop = False
        Me.tTip1.SetToolTip(Me.btnAudioPreview, "Preview selected voice")
        Me.btnAudioPreview.UseVisualStyleBackColor = True
        '
        'grpAudio
        '
        Me.grpAudio.Controls.Add(Me.btnAudioPreview)
        Me.grpAudio.Controls.Add(Me.cboVoices)
        Me.grpAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grpAudio.Location = New System.Drawing.Point(1030, 616)
        Me.grpAudio.Name = "grpAudio"
        Me.grpAudio.Size = New System.Drawing.Size(245, 48)
        Me.grpAudio.TabIndex = 34
        Me.grpAudio.TabStop = False
        Me.grpAudio.Text = "Voice feedback"
        '
        'cboVoices
        '
        Me.cboVoices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVoices.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cboVoices.FormattingEnabled = True
        Me.cboVoices.Location = New System.Drawing.Point(7, 18)
        Me.cboVoices.Name = "cboVoices"
        Me.cboVoices.Size = New System.Drawing.Size(194, 21)
        Me.cboVoices.TabIndex = 37
        Me.cboVoices.TabStop = False
        '
        'lblStartupGuide
        '
        Me.lblStartupGuide.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Bold)
        Me.lblStartupGuide.Location = New System.Drawing.Point(242, 43)
        Me.lblStartupGuide.Name = "lblStartupGuide"
        Me.lblStartupGuide.Size = New System.Drawing.Size(782, 67)
        Me.lblStartupGuide.TabIndex = 37
        Me.lblStartupGuide.Text = "Ticklee: Select the type of session you prefer"
        Me.lblStartupGuide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBlanking1
        '
        Me.lblBlanking1.Location = New System.Drawing.Point(12, 7)
        Me.lblBlanking1.Name = "lblBlanking1"
        Me.lblBlanking1.Size = New System.Drawing.Size(1266, 657)
        Me.lblBlanking1.TabIndex = 38
        '
        'lblBlanking2
        '
        Me.lblBlanking2.Location = New System.Drawing.Point(8, 658)
        Me.lblBlanking2.Name = "lblBlanking2"
        Me.lblBlanking2.Size = New System.Drawing.Size(1140, 34)
        Me.lblBlanking2.TabIndex = 39
        '
        'lblStartupGuideMethod
        '
        Me.lblStartupGuideMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblStartupGuideMethod.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblStartupGuideMethod.Location = New System.Drawing.Point(213, 332)
        Me.lblStartupGuideMethod.Name = "lblStartupGuideMethod"
        Me.lblStartupGuideMethod.Size = New System.Drawing.Size(395, 135)
        Me.lblStartupGuideMethod.TabIndex = 40
        Me.lblStartupGuideMethod.Text = "Each selected tickle method is available" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for selection once during t" &
        "he session." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Methods are removed from the list when" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used and the" &
        " session ends when all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected tickle methods have been used."
        Me.lblStartupGuideMethod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStartupGuideTimed
        '
        Me.lblStartupGuideTimed.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblStartupGuideTimed.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblStartupGuideTimed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStartupGuideTimed.Location = New System.Drawing.Point(649, 332)
        Me.lblStartupGuideTimed.Name = "lblStartupGuideTimed"
        Me.lblStartupGuideTimed.Size = New System.Drawing.Size(390, 111)
        Me.lblStartupGuideTimed.TabIndex = 41
        Me.lblStartupGuideTimed.Text = "A total time is set for the session and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the selected tickle methods could be" &
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected more than once." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The session ends when the timer ends."
        Me.lblStartupGuideTimed.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStartupGuideArrowMethod
        '
        Me.lblStartupGuideArrowMethod.AutoSize = True
        Me.lblStartupGuideArrowMethod.Font = New System.Drawing.Font("Wingdings", 40.0!)
        Me.lblStartupGuideArrowMethod.Location = New System.Drawing.Point(242, 99)
        Me.lblStartupGuideArrowMethod.Name = "lblStartupGuideArrowMethod"
        Me.lblStartupGuideArrowMethod.Size = New System.Drawing.Size(76, 59)
        Me.lblStartupGuideArrowMethod.TabIndex = 42
        Me.lblStartupGuideArrowMethod.Text = "E"
        '
        'lblStartupGuideArrowLimits
        '
        Me.lblStartupGuideArrowLimits.AutoSize = True
        Me.lblStartupGuideArrowLimits.Font = New System.Drawing.Font("Wingdings", 40.0!)
        Me.lblStartupGuideArrowLimits.Location = New System.Drawing.Point(426, 578)
        Me.lblStartupGuideArrowLimits.Name = "lblStartupGuideArrowLimits"
        Me.lblStartupGuideArrowLimits.Size = New System.Drawing.Size(55, 59)
        Me.lblStartupGuideArrowLimits.TabIndex = 45
        Me.lblStartupGuideArrowLimits.Text = "H"
        '
        'lblStartupGuideArrowSafeword
        '
        Me.lblStartupGuideArrowSafeword.AutoSize = True
        Me.lblStartupGuideArrowSafeword.Font = New System.Drawing.Font("Wingdings", 40.0!)
        Me.lblStartupGuideArrowSafeword.Location = New System.Drawing.Point(758, 572)
        Me.lblStartupGuideArrowSafeword.Name = "lblStartupGuideArrowSafeword"
        Me.lblStartupGuideArrowSafeword.Size = New System.Drawing.Size(55, 59)
        Me.lblStartupGuideArrowSafeword.TabIndex = 47
        Me.lblStartupGuideArrowSafeword.Text = "H"
        '
        'lblStartupGuideArrowStart
        '
        Me.lblStartupGuideArrowStart.AutoSize = True
        Me.lblStartupGuideArrowStart.Font = New System.Drawing.Font("Wingdings", 40.0!)
        Me.lblStartupGuideArrowStart.Location = New System.Drawing.Point(851, 263)
        Me.lblStartupGuideArrowStart.Name = "lblStartupGuideArrowStart"
        Me.lblStartupGuideArrowStart.Size = New System.Drawing.Size(76, 59)
        Me.lblStartupGuideArrowStart.TabIndex = 49
        Me.lblStartupGuideArrowStart.Text = "E"
        '
        'lblTicklerGetReady
        '
        Me.lblTicklerGetReady.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicklerGetReady.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblTicklerGetReady.Location = New System.Drawing.Point(243, 292)
        Me.lblTicklerGetReady.Name = "lblTicklerGetReady"
        Me.lblTicklerGetReady.Size = New System.Drawing.Size(782, 81)
        Me.lblTicklerGetReady.TabIndex = 55
        Me.lblTicklerGetReady.Text = "Tickler: Get prepared and click/tap the button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "below to choose the first tickle" &
        " method"
        Me.lblTicklerGetReady.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTicklerGetReady.Visible = False
        '
        'imgStartupGuideStart
        '
        Me.imgStartupGuideStart.Image = CType(resources.GetObject("imgStartupGuideStart.Image"), System.Drawing.Image)
        Me.imgStartupGuideStart.Location = New System.Drawing.Point(659, 209)
        Me.imgStartupGuideStart.Name = "imgStartupGuideStart"
        Me.imgStartupGuideStart.Size = New System.Drawing.Size(365, 51)
        Me.imgStartupGuideStart.TabIndex = 53
        Me.imgStartupGuideStart.TabStop = False
        '
        'imgStartupGuideSafeword
        '
        Me.imgStartupGuideSafeword.Image = CType(resources.GetObject("imgStartupGuideSafeword.Image"), System.Drawing.Image)
        Me.imgStartupGuideSafeword.Location = New System.Drawing.Point(652, 544)
        Me.imgStartupGuideSafeword.Name = "imgStartupGuideSafeword"
        Me.imgStartupGuideSafeword.Size = New System.Drawing.Size(376, 35)
        Me.imgStartupGuideSafeword.TabIndex = 52
        Me.imgStartupGuideSafeword.TabStop = False
        '
        'imgStartupGuideLimits
        '
        Me.imgStartupGuideLimits.Image = CType(resources.GetObject("imgStartupGuideLimits.Image"), System.Drawing.Image)
        Me.imgStartupGuideLimits.Location = New System.Drawing.Point(256, 530)
        Me.imgStartupGuideLimits.Name = "imgStartupGuideLimits"
        Me.imgStartupGuideLimits.Size = New System.Drawing.Size(390, 54)
        Me.imgStartupGuideLimits.TabIndex = 51
        Me.imgStartupGuideLimits.TabStop = False
        '
        'imgStartupGuideMethod
        '
        Me.imgStartupGuideMethod.Image = CType(resources.GetObject("imgStartupGuideMethod.Image"), System.Drawing.Image)
        Me.imgStartupGuideMethod.Location = New System.Drawing.Point(301, 102)
        Me.imgStartupGuideMethod.Name = "imgStartupGuideMethod"
        Me.imgStartupGuideMethod.Size = New System.Drawing.Size(351, 41)
        Me.imgStartupGuideMethod.TabIndex = 50
        Me.imgStartupGuideMethod.TabStop = False
        '
        'imgDalvaDexLogo
        '
        Me.imgDalvaDexLogo.Image = CType(resources.GetObject("imgDalvaDexLogo.Image"), System.Drawing.Image)
        Me.imgDalvaDexLogo.Location = New System.Drawing.Point(529, 474)
        Me.imgDalvaDexLogo.Name = "imgDalvaDexLogo"
        Me.imgDalvaDexLogo.Size = New System.Drawing.Size(200, 200)
        Me.imgDalvaDexLogo.TabIndex = 56
        Me.imgDalvaDexLogo.TabStop = False
        '
        'frmFootTickleSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1288, 695)
        Me.Controls.Add(Me.imgDalvaDexLogo)
        Me.Controls.Add(Me.lblTicklerGetReady)
        Me.Controls.Add(Me.imgStartupGuideStart)
        Me.Controls.Add(Me.imgStartupGuideSafeword)
        Me.Controls.Add(Me.imgStartupGuideLimits)
        Me.Controls.Add(Me.imgStartupGuideMethod)
        Me.Controls.Add(Me.lblStartupGuideArrowStart)
        Me.Controls.Add(Me.lblStartupGuideArrowSafeword)
        Me.Controls.Add(Me.lblStartupGuideArrowLimits)
        Me.Controls.Add(Me.lblStartupGuideArrowMethod)
        Me.Controls.Add(Me.btnStartSession)
        Me.Controls.Add(Me.lblStartupGuideTimed)
        Me.Controls.Add(Me.lblStartupGuideMethod)
        Me.Controls.Add(Me.lblStartupGuide)
        Me.Controls.Add(Me.grpAudio)
        Me.Controls.Add(Me.btnTimedSession)
        Me.Controls.Add(Me.btnMethodSession)
        Me.Controls.Add(Me.grpRegistered)
        Me.Controls.Add(Me.grpSafeword)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblSelectedMinutes)
        Me.Controls.Add(Me.grpTimeOptions)
        Me.Controls.Add(Me.grpLimits)
        Me.Controls.Add(Me.lblNumber)
        Me.Controls.Add(Me.lblSelectedTortures)
        Me.Controls.Add(Me.lblSelectedTorture)
        Me.Controls.Add(Me.txtSelectedTortures)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.grpTortures)
        Me.Controls.Add(Me.lblBlanking2)
        Me.Controls.Add(Me.lblBlanking1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFootTickleSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ticklr by DalvaDex"
        Me.grpTortures.ResumeLayout(False)
        Me.grpTortures.PerformLayout()
        Me.panTortures.ResumeLayout(False)
        Me.panTortures.PerformLayout()
        Me.grpLimits.ResumeLayout(False)
        Me.grpLimits.PerformLayout()
        Me.grpTimeOptions.ResumeLayout(False)
        Me.grpTimeOptions.PerformLayout()
        Me.grpSafeword.ResumeLayout(False)
        Me.grpSafeword.PerformLayout()
        Me.grpRegistered.ResumeLayout(False)
        Me.grpRegistered.PerformLayout()
        Me.grpAudio.ResumeLayout(False)
        CType(Me.imgStartupGuideStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStartupGuideSafeword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStartupGuideLimits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgStartupGuideMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgDalvaDexLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents chkTorture1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture6 As System.Windows.Forms.CheckBox
    Friend WithEvents grpTortures As System.Windows.Forms.GroupBox
    Friend WithEvents chkTorture8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture13 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSelectedTortures As System.Windows.Forms.TextBox
    Friend WithEvents lblSelectedTorture As System.Windows.Forms.Label
    Friend WithEvents lblSelectedTortures As System.Windows.Forms.Label
    Friend WithEvents lblNumber As System.Windows.Forms.Label
    Friend WithEvents grpLimits As System.Windows.Forms.GroupBox
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents grpTimeOptions As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents lblMinMin As System.Windows.Forms.Label
    Friend WithEvents lblMinMax As System.Windows.Forms.Label
    Friend WithEvents countdownTimer As System.Windows.Forms.Timer
    Friend WithEvents lblSelectedMinutes As System.Windows.Forms.Label
    Friend WithEvents chkTorture4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblSafeword As System.Windows.Forms.Label
    Friend WithEvents lblSafewordTitle As System.Windows.Forms.Label
    Friend WithEvents btnEditSave As System.Windows.Forms.Button
    Friend WithEvents txtTorture1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture0 As System.Windows.Forms.TextBox
    Friend WithEvents chkTorture19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTorture15 As System.Windows.Forms.CheckBox
    Friend WithEvents txtTorture20 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture19 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture18 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture17 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture16 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture15 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture14 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture13 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture12 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture11 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture10 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture9 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture8 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture7 As System.Windows.Forms.TextBox
    Friend WithEvents txtTorture6 As TextBox
    Friend WithEvents txtTorture5 As TextBox
    Friend WithEvents txtTorture4 As TextBox
    Friend WithEvents txtTorture3 As TextBox
    Friend WithEvents txtTorture2 As TextBox
    Friend WithEvents btnResetTypes As Button
    Friend WithEvents chkSafeWord As CheckBox
    Friend WithEvents grpSafeword As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents tTip1 As ToolTip
    Friend WithEvents grpRegistered As GroupBox
    Friend WithEvents lblRegisteredEmail As Label
    Friend WithEvents lblRegisteredName As Label
    Friend WithEvents btnStartSession As Button
    Friend WithEvents grpAudio As GroupBox
    Friend WithEvents btnAudioPreview As Button
    Friend WithEvents cboVoices As ComboBox
    Friend WithEvents lblMinutesMin As Label
    Friend WithEvents lblMinutesMax As Label
    Friend WithEvents lblCountdown As Label
    Friend WithEvents btnMethodSession As Button
    Friend WithEvents btnTimedSession As Button
    Friend WithEvents lblMethodTimeSelected As Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblTimerResume As Label
    Friend WithEvents lblTimerPause As Label
    Friend WithEvents chkSelectAll As CheckBox
    Friend WithEvents panTortures As Panel
    Friend WithEvents lblStartupGuide As Label
    Friend WithEvents lblBlanking1 As Label
    Friend WithEvents lblBlanking2 As Label
    Friend WithEvents lblStartupGuideMethod As Label
    Friend WithEvents lblStartupGuideTimed As Label
    Friend WithEvents lblStartupGuideArrowMethod As Label
    Friend WithEvents lblStartupGuideArrowLimits As Label
    Friend WithEvents lblStartupGuideArrowSafeword As Label
    Friend WithEvents lblStartupGuideArrowStart As Label
    Friend WithEvents imgStartupGuideMethod As PictureBox
    Friend WithEvents imgStartupGuideLimits As PictureBox
    Friend WithEvents imgStartupGuideSafeword As PictureBox
    Friend WithEvents imgStartupGuideStart As PictureBox
    Friend WithEvents lblTicklerGetReady As Label
    Friend WithEvents imgDalvaDexLogo As PictureBox
End Class
