Partial Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdDelete1 = New System.Windows.Forms.PictureBox()
        Me.cmdDisc = New System.Windows.Forms.PictureBox()
        Me.cmdOpen1 = New System.Windows.Forms.PictureBox()
        Me.cmdReset = New System.Windows.Forms.PictureBox()
        Me.cmdDownSub = New System.Windows.Forms.PictureBox()
        Me.cmdUpSub = New System.Windows.Forms.PictureBox()
        Me.cmdDelete2 = New System.Windows.Forms.PictureBox()
        Me.cmdEdit = New System.Windows.Forms.PictureBox()
        Me.cmdOpen2 = New System.Windows.Forms.PictureBox()
        Me.rdAll = New System.Windows.Forms.RadioButton()
        Me.rdSpanish = New System.Windows.Forms.RadioButton()
        Me.rdTurkish = New System.Windows.Forms.RadioButton()
        Me.rdSwedish = New System.Windows.Forms.RadioButton()
        Me.rdPortuguese = New System.Windows.Forms.RadioButton()
        Me.rdPolish = New System.Windows.Forms.RadioButton()
        Me.rdGreek = New System.Windows.Forms.RadioButton()
        Me.rdGerman = New System.Windows.Forms.RadioButton()
        Me.rdDutch = New System.Windows.Forms.RadioButton()
        Me.rdBrazilian = New System.Windows.Forms.RadioButton()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.cmdDonate = New System.Windows.Forms.Button()
        Me.trSeek = New EConTech.Windows.MACUI.MACTrackBar()
        Me.imgVol2 = New System.Windows.Forms.PictureBox()
        Me.cmdMax = New System.Windows.Forms.PictureBox()
        Me.cmdPlay = New System.Windows.Forms.PictureBox()
        Me.cmdDown = New System.Windows.Forms.PictureBox()
        Me.cmdUp = New System.Windows.Forms.PictureBox()
        Me.imgVol1 = New System.Windows.Forms.PictureBox()
        Me.cmdMute = New System.Windows.Forms.PictureBox()
        Me.cmdForward = New System.Windows.Forms.PictureBox()
        Me.cmdStop = New System.Windows.Forms.PictureBox()
        Me.cmdReverse = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tpSearch = New System.Windows.Forms.TabPage()
        Me.cmbSite = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTitle1 = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblMovieStatus = New System.Windows.Forms.Label()
        Me.tpOpen = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFile1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpSubtitles = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFile2 = New System.Windows.Forms.TextBox()
        Me.tpNews = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdSoon = New System.Windows.Forms.Button()
        Me.cmdBuzz = New System.Windows.Forms.Button()
        Me.cmdOpening = New System.Windows.Forms.Button()
        Me.cmdNow = New System.Windows.Forms.Button()
        Me.tpOptions = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbSub = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbFit = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tpAbout = New System.Windows.Forms.TabPage()
        Me.tpHide = New System.Windows.Forms.TabPage()
        Me.mnPanel = New System.Windows.Forms.Panel()
        Me.ShowPanel = New System.Windows.Forms.Timer(Me.components)
        Me.Open1 = New System.Windows.Forms.OpenFileDialog()
        Me.tmSubs = New System.Windows.Forms.Timer(Me.components)
        Me.Sub1 = New System.Windows.Forms.Label()
        Me.WMP1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.tmCur1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.cmdDelete1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDisc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdOpen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDownSub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdUpSub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDelete2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdOpen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVol2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVol1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdMute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdForward, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdReverse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSearch.SuspendLayout()
        CType(Me.cmdSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOpen.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpSubtitles.SuspendLayout()
        Me.tpNews.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tpOptions.SuspendLayout()
        Me.tpAbout.SuspendLayout()
        Me.mnPanel.SuspendLayout()
        CType(Me.WMP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(69, 70)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(126, 13)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "support@player.example"
        '
        'cmdDelete1
        '
        Me.cmdDelete1.Image = My.Resources.Resources.imgDelete
        Me.cmdDelete1.Location = New System.Drawing.Point(309, 11)
        Me.cmdDelete1.Name = "cmdDelete1"
        Me.cmdDelete1.Size = New System.Drawing.Size(20, 20)
        Me.cmdDelete1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdDelete1.TabIndex = 6
        Me.cmdDelete1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdDelete1, "Close File or CD/VCD/DVD to open another")
        '
        'cmdDisc
        '
        Me.cmdDisc.Image = My.Resources.Resources.imgDisc
        Me.cmdDisc.Location = New System.Drawing.Point(80, 43)
        Me.cmdDisc.Name = "cmdDisc"
        Me.cmdDisc.Size = New System.Drawing.Size(64, 64)
        Me.cmdDisc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdDisc.TabIndex = 6
        Me.cmdDisc.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdDisc, "Open a CD/VCD/DVD")
        '
        'cmdOpen1
        '
        Me.cmdOpen1.Image = My.Resources.Resources.imgOpen
        Me.cmdOpen1.Location = New System.Drawing.Point(10, 43)
        Me.cmdOpen1.Name = "cmdOpen1"
        Me.cmdOpen1.Size = New System.Drawing.Size(64, 64)
        Me.cmdOpen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdOpen1.TabIndex = 6
        Me.cmdOpen1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdOpen1, "Open a File")
        '
        'cmdReset
        '
        Me.cmdReset.Image = My.Resources.Resources.imgReset
        Me.cmdReset.Location = New System.Drawing.Point(152, 69)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(24, 11)
        Me.cmdReset.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdReset.TabIndex = 21
        Me.cmdReset.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdReset, "Subtitles Reset")
        '
        'cmdDownSub
        '
        Me.cmdDownSub.Image = My.Resources.Resources.imgDown1
        Me.cmdDownSub.Location = New System.Drawing.Point(150, 83)
        Me.cmdDownSub.Name = "cmdDownSub"
        Me.cmdDownSub.Size = New System.Drawing.Size(28, 24)
        Me.cmdDownSub.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdDownSub.TabIndex = 17
        Me.cmdDownSub.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdDownSub, "Subtitles Down")
        '
        'cmdUpSub
        '
        Me.cmdUpSub.Image = My.Resources.Resources.imgUp1
        Me.cmdUpSub.Location = New System.Drawing.Point(150, 43)
        Me.cmdUpSub.Name = "cmdUpSub"
        Me.cmdUpSub.Size = New System.Drawing.Size(28, 24)
        Me.cmdUpSub.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdUpSub.TabIndex = 16
        Me.cmdUpSub.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdUpSub, "Subtitles Up")
        '
        'cmdDelete2
        '
        Me.cmdDelete2.Image = My.Resources.Resources.imgDelete
        Me.cmdDelete2.Location = New System.Drawing.Point(309, 11)
        Me.cmdDelete2.Name = "cmdDelete2"
        Me.cmdDelete2.Size = New System.Drawing.Size(20, 20)
        Me.cmdDelete2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdDelete2.TabIndex = 10
        Me.cmdDelete2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdDelete2, "Close Subtitles' file to open another")
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = My.Resources.Resources.imgEdit
        Me.cmdEdit.Location = New System.Drawing.Point(80, 43)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(64, 64)
        Me.cmdEdit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdEdit.TabIndex = 11
        Me.cmdEdit.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdEdit, "Edit Subtitles")
        '
        'cmdOpen2
        '
        Me.cmdOpen2.Image = My.Resources.Resources.imgOpen
        Me.cmdOpen2.Location = New System.Drawing.Point(10, 43)
        Me.cmdOpen2.Name = "cmdOpen2"
        Me.cmdOpen2.Size = New System.Drawing.Size(64, 64)
        Me.cmdOpen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdOpen2.TabIndex = 12
        Me.cmdOpen2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdOpen2, "Open a File")
        '
        'rdAll
        '
        Me.rdAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdAll.Image = My.Resources.Resources.imgManyFlags
        Me.rdAll.Location = New System.Drawing.Point(23, 33)
        Me.rdAll.Name = "rdAll"
        Me.rdAll.Size = New System.Drawing.Size(30, 25)
        Me.rdAll.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.rdAll, "Many Languages")
        Me.rdAll.UseVisualStyleBackColor = True
        '
        'rdSpanish
        '
        Me.rdSpanish.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdSpanish.Image = My.Resources.Resources.imgSpanish
        Me.rdSpanish.Location = New System.Drawing.Point(226, 33)
        Me.rdSpanish.Name = "rdSpanish"
        Me.rdSpanish.Size = New System.Drawing.Size(30, 25)
        Me.rdSpanish.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdSpanish, "Spanish > SubDivX")
        Me.rdSpanish.UseVisualStyleBackColor = True
        '
        'rdTurkish
        '
        Me.rdTurkish.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdTurkish.Image = My.Resources.Resources.imgTurkish
        Me.rdTurkish.Location = New System.Drawing.Point(284, 33)
        Me.rdTurkish.Name = "rdTurkish"
        Me.rdTurkish.Size = New System.Drawing.Size(30, 25)
        Me.rdTurkish.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdTurkish, "Turkish")
        Me.rdTurkish.UseVisualStyleBackColor = True
        '
        'rdSwedish
        '
        Me.rdSwedish.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdSwedish.Image = My.Resources.Resources.imgSwedish
        Me.rdSwedish.Location = New System.Drawing.Point(255, 33)
        Me.rdSwedish.Name = "rdSwedish"
        Me.rdSwedish.Size = New System.Drawing.Size(30, 25)
        Me.rdSwedish.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdSwedish, "Swedish")
        Me.rdSwedish.UseVisualStyleBackColor = True
        '
        'rdPortuguese
        '
        Me.rdPortuguese.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdPortuguese.Image = My.Resources.Resources.imgPortuguese
        Me.rdPortuguese.Location = New System.Drawing.Point(197, 33)
        Me.rdPortuguese.Name = "rdPortuguese"
        Me.rdPortuguese.Size = New System.Drawing.Size(30, 25)
        Me.rdPortuguese.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdPortuguese, "Portuguese > Central Subtitles")
        Me.rdPortuguese.UseVisualStyleBackColor = True
        '
        'rdPolish
        '
        Me.rdPolish.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdPolish.Image = My.Resources.Resources.imgPolish
        Me.rdPolish.Location = New System.Drawing.Point(168, 33)
        Me.rdPolish.Name = "rdPolish"
        Me.rdPolish.Size = New System.Drawing.Size(30, 25)
        Me.rdPolish.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdPolish, "Polish")
        Me.rdPolish.UseVisualStyleBackColor = True
        '
        'rdGreek
        '
        Me.rdGreek.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdGreek.Image = My.Resources.Resources.imgGreek
        Me.rdGreek.Location = New System.Drawing.Point(139, 33)
        Me.rdGreek.Name = "rdGreek"
        Me.rdGreek.Size = New System.Drawing.Size(30, 25)
        Me.rdGreek.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdGreek, "Greek")
        Me.rdGreek.UseVisualStyleBackColor = True
        '
        'rdGerman
        '
        Me.rdGerman.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdGerman.Image = My.Resources.Resources.imgGerman
        Me.rdGerman.Location = New System.Drawing.Point(110, 33)
        Me.rdGerman.Name = "rdGerman"
        Me.rdGerman.Size = New System.Drawing.Size(30, 25)
        Me.rdGerman.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdGerman, "German > Subtitles.de")
        Me.rdGerman.UseVisualStyleBackColor = True
        '
        'rdDutch
        '
        Me.rdDutch.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdDutch.Image = My.Resources.Resources.imgDutch
        Me.rdDutch.Location = New System.Drawing.Point(81, 33)
        Me.rdDutch.Name = "rdDutch"
        Me.rdDutch.Size = New System.Drawing.Size(30, 25)
        Me.rdDutch.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdDutch, "Dutch")
        Me.rdDutch.UseVisualStyleBackColor = True
        '
        'rdBrazilian
        '
        Me.rdBrazilian.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdBrazilian.Image = My.Resources.Resources.imgBrazilian
        Me.rdBrazilian.Location = New System.Drawing.Point(52, 33)
        Me.rdBrazilian.Name = "rdBrazilian"
        Me.rdBrazilian.Size = New System.Drawing.Size(30, 25)
        Me.rdBrazilian.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.rdBrazilian, "Brazilian > Central Subtitles")
        Me.rdBrazilian.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Image = My.Resources.Resources.imgUpdate
        Me.cmdUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUpdate.Location = New System.Drawing.Point(193, 73)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(65, 39)
        Me.cmdUpdate.TabIndex = 10
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdUpdate, "Update")
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdDonate
        '
        Me.cmdDonate.Image = My.Resources.Resources.imgDonate
        Me.cmdDonate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDonate.Location = New System.Drawing.Point(264, 73)
        Me.cmdDonate.Name = "cmdDonate"
        Me.cmdDonate.Size = New System.Drawing.Size(65, 39)
        Me.cmdDonate.TabIndex = 11
        Me.cmdDonate.Text = "Donate"
        Me.cmdDonate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.cmdDonate, "Donate")
        Me.cmdDonate.UseVisualStyleBackColor = True
        '
        'trSeek
        '
        Me.trSeek.BackColor = System.Drawing.Color.Transparent
        Me.trSeek.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.trSeek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trSeek.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.trSeek.IndentHeight = 6
        Me.trSeek.Location = New System.Drawing.Point(8, 5)
        Me.trSeek.Maximum = CType(10, Long)
        Me.trSeek.Minimum = CType(0, Long)
        Me.trSeek.Name = "trSeek"
        Me.trSeek.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.trSeek.Size = New System.Drawing.Size(199, 28)
        Me.trSeek.TabIndex = 0
        Me.trSeek.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.trSeek.TickColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.trSeek.TickHeight = 4
        Me.trSeek.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.trSeek, "Seek")
        Me.trSeek.TrackerColor = System.Drawing.Color.Maroon
        Me.trSeek.TrackerSize = New System.Drawing.Size(16, 16)
        Me.trSeek.TrackLineColor = System.Drawing.Color.Gold
        Me.trSeek.TrackLineHeight = 3
        Me.trSeek.Value = CType(0, Long)
        '
        'imgVol2
        '
        Me.imgVol2.BackColor = System.Drawing.Color.Transparent
        Me.imgVol2.Image = CType(resources.GetObject("imgVol2.Image"), System.Drawing.Image)
        Me.imgVol2.Location = New System.Drawing.Point(8, 83)
        Me.imgVol2.Name = "imgVol2"
        Me.imgVol2.Size = New System.Drawing.Size(44, 26)
        Me.imgVol2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgVol2.TabIndex = 4
        Me.imgVol2.TabStop = False
        Me.imgVol2.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.imgVol2, "Sound Volume")
        '
        'cmdMax
        '
        Me.cmdMax.BackColor = System.Drawing.Color.Transparent
        Me.cmdMax.Image = My.Resources.Resources.imgMax
        Me.cmdMax.Location = New System.Drawing.Point(8, 109)
        Me.cmdMax.Name = "cmdMax"
        Me.cmdMax.Size = New System.Drawing.Size(200, 26)
        Me.cmdMax.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdMax.TabIndex = 2
        Me.cmdMax.TabStop = False
        Me.cmdMax.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.cmdMax, "Full Screen")
        '
        'cmdPlay
        '
        Me.cmdPlay.BackColor = System.Drawing.Color.Transparent
        Me.cmdPlay.Image = My.Resources.Resources.imgPlay
        Me.cmdPlay.Location = New System.Drawing.Point(8, 33)
        Me.cmdPlay.Name = "cmdPlay"
        Me.cmdPlay.Size = New System.Drawing.Size(100, 26)
        Me.cmdPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdPlay.TabIndex = 0
        Me.cmdPlay.TabStop = False
        Me.cmdPlay.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.cmdPlay, "Play / Pause")
        '
        'cmdDown
        '
        Me.cmdDown.BackColor = System.Drawing.Color.Transparent
        Me.cmdDown.Image = My.Resources.Resources.imgDown
        Me.cmdDown.Location = New System.Drawing.Point(108, 95)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(50, 14)
        Me.cmdDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdDown.TabIndex = 1
        Me.cmdDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdDown, "Sound Down")
        '
        'cmdUp
        '
        Me.cmdUp.BackColor = System.Drawing.Color.Transparent
        Me.cmdUp.Image = My.Resources.Resources.imgUp
        Me.cmdUp.Location = New System.Drawing.Point(108, 83)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(50, 14)
        Me.cmdUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdUp.TabIndex = 1
        Me.cmdUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdUp, "Sound Up")
        '
        'imgVol1
        '
        Me.imgVol1.BackColor = System.Drawing.Color.Transparent
        Me.imgVol1.Image = My.Resources.Resources.imgVol4
        Me.imgVol1.Location = New System.Drawing.Point(163, 83)
        Me.imgVol1.Name = "imgVol1"
        Me.imgVol1.Size = New System.Drawing.Size(44, 26)
        Me.imgVol1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgVol1.TabIndex = 1
        Me.imgVol1.TabStop = False
        Me.imgVol1.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.imgVol1, "Sound Volume")
        '
        'cmdMute
        '
        Me.cmdMute.BackColor = System.Drawing.Color.Transparent
        Me.cmdMute.Image = My.Resources.Resources.imgSound
        Me.cmdMute.Location = New System.Drawing.Point(59, 83)
        Me.cmdMute.Name = "cmdMute"
        Me.cmdMute.Size = New System.Drawing.Size(50, 26)
        Me.cmdMute.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdMute.TabIndex = 3
        Me.cmdMute.TabStop = False
        Me.cmdMute.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.cmdMute, "Mute / Sound")
        '
        'cmdForward
        '
        Me.cmdForward.BackColor = System.Drawing.Color.Transparent
        Me.cmdForward.Image = My.Resources.Resources.imgFastForward
        Me.cmdForward.Location = New System.Drawing.Point(108, 58)
        Me.cmdForward.Name = "cmdForward"
        Me.cmdForward.Size = New System.Drawing.Size(50, 26)
        Me.cmdForward.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdForward.TabIndex = 1
        Me.cmdForward.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdForward, "Fast Forward")
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.Color.Transparent
        Me.cmdStop.Image = My.Resources.Resources.imgStop
        Me.cmdStop.Location = New System.Drawing.Point(107, 33)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(100, 26)
        Me.cmdStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdStop.TabIndex = 0
        Me.cmdStop.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdStop, "Stop")
        '
        'cmdReverse
        '
        Me.cmdReverse.BackColor = System.Drawing.Color.Transparent
        Me.cmdReverse.Image = My.Resources.Resources.imgFastReverse
        Me.cmdReverse.Location = New System.Drawing.Point(59, 58)
        Me.cmdReverse.Name = "cmdReverse"
        Me.cmdReverse.Size = New System.Drawing.Size(50, 26)
        Me.cmdReverse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.cmdReverse.TabIndex = 0
        Me.cmdReverse.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdReverse, "Fast Reverse")
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel2.Location = New System.Drawing.Point(28, 83)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(123, 13)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://www.player.example/"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5)
        Me.Label7.Size = New System.Drawing.Size(337, 115)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'tpSearch
        '
        Me.tpSearch.Controls.Add(Me.cmbSite)
        Me.tpSearch.Controls.Add(Me.Label6)
        Me.tpSearch.Controls.Add(Me.Label5)
        Me.tpSearch.Controls.Add(Me.txtTitle1)
        Me.tpSearch.Controls.Add(Me.rdAll)
        Me.tpSearch.Controls.Add(Me.cmdSearch)
        Me.tpSearch.Controls.Add(Me.rdSpanish)
        Me.tpSearch.Controls.Add(Me.rdTurkish)
        Me.tpSearch.Controls.Add(Me.rdSwedish)
        Me.tpSearch.Controls.Add(Me.rdPortuguese)
        Me.tpSearch.Controls.Add(Me.rdPolish)
        Me.tpSearch.Controls.Add(Me.rdGreek)
        Me.tpSearch.Controls.Add(Me.rdGerman)
        Me.tpSearch.Controls.Add(Me.rdDutch)
        Me.tpSearch.Controls.Add(Me.rdBrazilian)
        Me.tpSearch.Location = New System.Drawing.Point(4, 22)
        Me.tpSearch.Name = "tpSearch"
        Me.tpSearch.Size = New System.Drawing.Size(337, 115)
        Me.tpSearch.TabIndex = 2
        Me.tpSearch.Text = "Search"
        Me.tpSearch.UseVisualStyleBackColor = True
        '
        'cmbSite
        '
        Me.cmbSite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSite.FormattingEnabled = True
        Me.cmbSite.Location = New System.Drawing.Point(23, 58)
        Me.cmbSite.Name = "cmbSite"
        Me.cmbSite.Size = New System.Drawing.Size(121, 21)
        Me.cmbSite.TabIndex = 4
        Me.cmbSite.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(24, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(288, 26)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Search for Subtitles. Go your cursor over a flag to choose it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For English choose the Many Languages " & _
            "Flag."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Movie Title:"
        '
        'txtTitle1
        '
        Me.txtTitle1.Location = New System.Drawing.Point(70, 9)
        Me.txtTitle1.Name = "txtTitle1"
        Me.txtTitle1.Size = New System.Drawing.Size(168, 20)
        Me.txtTitle1.TabIndex = 3
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = My.Resources.Resources.imgSearch
        Me.cmdSearch.Location = New System.Drawing.Point(244, 9)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(85, 20)
        Me.cmdSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cmdSearch.TabIndex = 8
        Me.cmdSearch.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lblMovieStatus
        '
        Me.lblMovieStatus.AutoSize = True
        Me.lblMovieStatus.BackColor = System.Drawing.Color.Black
        Me.lblMovieStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMovieStatus.ForeColor = System.Drawing.SystemColors.InactiveCaption
        Me.lblMovieStatus.Location = New System.Drawing.Point(0, 269)
        Me.lblMovieStatus.Name = "lblMovieStatus"
        Me.lblMovieStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblMovieStatus.TabIndex = 9
        Me.lblMovieStatus.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpOpen
        '
        Me.tpOpen.Controls.Add(Me.Label2)
        Me.tpOpen.Controls.Add(Me.txtFile1)
        Me.tpOpen.Controls.Add(Me.Label1)
        Me.tpOpen.Controls.Add(Me.cmdDelete1)
        Me.tpOpen.Controls.Add(Me.cmdDisc)
        Me.tpOpen.Controls.Add(Me.cmdOpen1)
        Me.tpOpen.Location = New System.Drawing.Point(4, 22)
        Me.tpOpen.Name = "tpOpen"
        Me.tpOpen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOpen.Size = New System.Drawing.Size(337, 115)
        Me.tpOpen.TabIndex = 0
        Me.tpOpen.Text = "Open"
        Me.tpOpen.ToolTipText = "Choose File or CD/VCD/DVD to play"
        Me.tpOpen.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Filename:"
        '
        'txtFile1
        '
        Me.txtFile1.Location = New System.Drawing.Point(61, 11)
        Me.txtFile1.Name = "txtFile1"
        Me.txtFile1.Size = New System.Drawing.Size(242, 20)
        Me.txtFile1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(187, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 26)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Choose" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "File or CD/VCD/DVD to play"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.mnPanel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 282)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 141)
        Me.Panel1.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpOpen)
        Me.TabControl1.Controls.Add(Me.tpSubtitles)
        Me.TabControl1.Controls.Add(Me.tpSearch)
        Me.TabControl1.Controls.Add(Me.tpNews)
        Me.TabControl1.Controls.Add(Me.tpOptions)
        Me.TabControl1.Controls.Add(Me.tpAbout)
        Me.TabControl1.Controls.Add(Me.tpHide)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(215, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(345, 141)
        Me.TabControl1.TabIndex = 1
        '
        'tpSubtitles
        '
        Me.tpSubtitles.Controls.Add(Me.cmdReset)
        Me.tpSubtitles.Controls.Add(Me.Label4)
        Me.tpSubtitles.Controls.Add(Me.Label3)
        Me.tpSubtitles.Controls.Add(Me.txtFile2)
        Me.tpSubtitles.Controls.Add(Me.cmdDownSub)
        Me.tpSubtitles.Controls.Add(Me.cmdUpSub)
        Me.tpSubtitles.Controls.Add(Me.cmdDelete2)
        Me.tpSubtitles.Controls.Add(Me.cmdEdit)
        Me.tpSubtitles.Controls.Add(Me.cmdOpen2)
        Me.tpSubtitles.Location = New System.Drawing.Point(4, 22)
        Me.tpSubtitles.Name = "tpSubtitles"
        Me.tpSubtitles.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSubtitles.Size = New System.Drawing.Size(337, 115)
        Me.tpSubtitles.TabIndex = 1
        Me.tpSubtitles.Text = "Subtitles"
        Me.tpSubtitles.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(218, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 26)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Choose" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Subtitles for the movie"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Filename:"
        '
        'txtFile2
        '
        Me.txtFile2.Location = New System.Drawing.Point(61, 11)
        Me.txtFile2.Name = "txtFile2"
        Me.txtFile2.Size = New System.Drawing.Size(242, 20)
        Me.txtFile2.TabIndex = 2
        '
        'tpNews
        '
        Me.tpNews.Controls.Add(Me.Label10)
        Me.tpNews.Controls.Add(Me.TableLayoutPanel1)
        Me.tpNews.Location = New System.Drawing.Point(4, 22)
        Me.tpNews.Name = "tpNews"
        Me.tpNews.Size = New System.Drawing.Size(337, 115)
        Me.tpNews.TabIndex = 3
        Me.tpNews.Text = "Movies"
        Me.tpNews.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(66, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(204, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Choose the list that you want to download"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSoon, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdBuzz, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdOpening, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdNow, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(337, 75)
        Me.TableLayoutPanel1.TabIndex = 20
        '
        'cmdSoon
        '
        Me.cmdSoon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSoon.Image = CType(resources.GetObject("cmdSoon.Image"), System.Drawing.Image)
        Me.cmdSoon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSoon.Location = New System.Drawing.Point(171, 3)
        Me.cmdSoon.Name = "cmdSoon"
        Me.cmdSoon.Size = New System.Drawing.Size(163, 31)
        Me.cmdSoon.TabIndex = 6
        Me.cmdSoon.Text = "Coming Soon"
        Me.cmdSoon.UseVisualStyleBackColor = True
        '
        'cmdBuzz
        '
        Me.cmdBuzz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdBuzz.Image = CType(resources.GetObject("cmdBuzz.Image"), System.Drawing.Image)
        Me.cmdBuzz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBuzz.Location = New System.Drawing.Point(171, 40)
        Me.cmdBuzz.Name = "cmdBuzz"
        Me.cmdBuzz.Size = New System.Drawing.Size(163, 32)
        Me.cmdBuzz.TabIndex = 8
        Me.cmdBuzz.Text = "The Buzz"
        Me.cmdBuzz.UseVisualStyleBackColor = True
        '
        'cmdOpening
        '
        Me.cmdOpening.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdOpening.Image = My.Resources.Resources.imgList
        Me.cmdOpening.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOpening.Location = New System.Drawing.Point(3, 40)
        Me.cmdOpening.Name = "cmdOpening"
        Me.cmdOpening.Size = New System.Drawing.Size(162, 32)
        Me.cmdOpening.TabIndex = 7
        Me.cmdOpening.Text = "Opening This Week"
        Me.cmdOpening.UseVisualStyleBackColor = True
        '
        'cmdNow
        '
        Me.cmdNow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdNow.Image = My.Resources.Resources.imgList
        Me.cmdNow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNow.Location = New System.Drawing.Point(3, 3)
        Me.cmdNow.Name = "cmdNow"
        Me.cmdNow.Size = New System.Drawing.Size(162, 31)
        Me.cmdNow.TabIndex = 5
        Me.cmdNow.Text = "Now Playing"
        Me.cmdNow.UseVisualStyleBackColor = True
        '
        'tpOptions
        '
        Me.tpOptions.Controls.Add(Me.Label11)
        Me.tpOptions.Controls.Add(Me.cmbSub)
        Me.tpOptions.Controls.Add(Me.Label9)
        Me.tpOptions.Controls.Add(Me.cmbFit)
        Me.tpOptions.Controls.Add(Me.Label8)
        Me.tpOptions.Location = New System.Drawing.Point(4, 22)
        Me.tpOptions.Name = "tpOptions"
        Me.tpOptions.Size = New System.Drawing.Size(337, 115)
        Me.tpOptions.TabIndex = 6
        Me.tpOptions.Text = "Options"
        Me.tpOptions.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(96, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Configure SubAdd 2007 v1.1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSub
        '
        Me.cmbSub.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSub.FormattingEnabled = True
        Me.cmbSub.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbSub.Location = New System.Drawing.Point(89, 35)
        Me.cmbSub.Name = "cmbSub"
        Me.cmbSub.Size = New System.Drawing.Size(87, 21)
        Me.cmbSub.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Show Subtitles:"
        '
        'cmbFit
        '
        Me.cmbFit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFit.FormattingEnabled = True
        Me.cmbFit.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbFit.Location = New System.Drawing.Point(89, 8)
        Me.cmbFit.Name = "cmbFit"
        Me.cmbFit.Size = New System.Drawing.Size(87, 21)
        Me.cmbFit.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Stretch to fit:"
        '
        'tpAbout
        '
        Me.tpAbout.Controls.Add(Me.LinkLabel2)
        Me.tpAbout.Controls.Add(Me.cmdUpdate)
        Me.tpAbout.Controls.Add(Me.cmdDonate)
        Me.tpAbout.Controls.Add(Me.LinkLabel1)
        Me.tpAbout.Controls.Add(Me.Label7)
        Me.tpAbout.Location = New System.Drawing.Point(4, 22)
        Me.tpAbout.Name = "tpAbout"
        Me.tpAbout.Size = New System.Drawing.Size(337, 115)
        Me.tpAbout.TabIndex = 4
        Me.tpAbout.Text = "About"
        Me.tpAbout.UseVisualStyleBackColor = True
        '
        'tpHide
        '
        Me.tpHide.Location = New System.Drawing.Point(4, 22)
        Me.tpHide.Name = "tpHide"
        Me.tpHide.Size = New System.Drawing.Size(337, 115)
        Me.tpHide.TabIndex = 5
        Me.tpHide.Text = "Hide Panel"
        Me.tpHide.UseVisualStyleBackColor = True
        '
        'mnPanel
        '
        Me.mnPanel.BackgroundImage = My.Resources.Resources.imgBackMain
        Me.mnPanel.Controls.Add(Me.trSeek)
        Me.mnPanel.Controls.Add(Me.imgVol2)
        Me.mnPanel.Controls.Add(Me.cmdMax)
        Me.mnPanel.Controls.Add(Me.cmdPlay)
        Me.mnPanel.Controls.Add(Me.cmdDown)
        Me.mnPanel.Controls.Add(Me.cmdUp)
        Me.mnPanel.Controls.Add(Me.imgVol1)
        Me.mnPanel.Controls.Add(Me.cmdMute)
        Me.mnPanel.Controls.Add(Me.cmdForward)
        Me.mnPanel.Controls.Add(Me.cmdStop)
        Me.mnPanel.Controls.Add(Me.cmdReverse)
        Me.mnPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.mnPanel.Location = New System.Drawing.Point(0, 0)
        Me.mnPanel.Name = "mnPanel"
        Me.mnPanel.Size = New System.Drawing.Size(215, 141)
        Me.mnPanel.TabIndex = 0
        '
        'Open1
        '
        Me.Open1.Title = "Choose a video file..."
        '
        'Sub1
        '
        Me.Sub1.AutoSize = True
        Me.Sub1.BackColor = System.Drawing.Color.Black
        Me.Sub1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Sub1.ForeColor = System.Drawing.Color.White
        Me.Sub1.Location = New System.Drawing.Point(266, 250)
        Me.Sub1.Name = "Sub1"
        Me.Sub1.Size = New System.Drawing.Size(60, 19)
        Me.Sub1.TabIndex = 11
        Me.Sub1.Text = "Label9"
        Me.Sub1.Visible = False
        '
        'WMP1
        '
        Me.WMP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WMP1.Enabled = True
        Me.WMP1.Location = New System.Drawing.Point(0, 0)
        Me.WMP1.Name = "WMP1"
        Me.WMP1.OcxState = CType(resources.GetObject("WMP1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMP1.Size = New System.Drawing.Size(560, 269)
        Me.WMP1.TabIndex = 10
        '
        'tmCur1
        '
        Me.tmCur1.Interval = 3000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(560, 423)
        Me.Controls.Add(Me.Sub1)
        Me.Controls.Add(Me.WMP1)
        Me.Controls.Add(Me.lblMovieStatus)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(568, 457)
        Me.Name = "frmMain"
        Me.Text = "SubAdd 2007 v1.1 by MelbeTix - http://www.player.example/"
        CType(Me.cmdDelete1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDisc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdOpen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDownSub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdUpSub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDelete2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdOpen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVol2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVol1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdMute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdForward, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdReverse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSearch.ResumeLayout(False)
        Me.tpSearch.PerformLayout()
        CType(Me.cmdSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOpen.ResumeLayout(False)
        Me.tpOpen.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpSubtitles.ResumeLayout(False)
        Me.tpSubtitles.PerformLayout()
        Me.tpNews.ResumeLayout(False)
        Me.tpNews.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tpOptions.ResumeLayout(False)
        Me.tpOptions.PerformLayout()
        Me.tpAbout.ResumeLayout(False)
        Me.tpAbout.PerformLayout()
        Me.mnPanel.ResumeLayout(False)
        Me.mnPanel.PerformLayout()
        CType(Me.WMP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
