Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.Chk_SendQuestion = New System.Windows.Forms.CheckBox()
		Me.GroupBox_Chat = New System.Windows.Forms.GroupBox()
		Me.ChkPhone = New System.Windows.Forms.CheckBox()
		Me.ChkSpeechText = New System.Windows.Forms.CheckBox()
		Me.Chk_ShowCommands = New System.Windows.Forms.CheckBox()
		Me.Chk_MicKeywordEnabled = New System.Windows.Forms.CheckBox()
		Me.Chk_GetNews = New System.Windows.Forms.CheckBox()
		Me.Chk_TTS = New System.Windows.Forms.CheckBox()
		Me.Chk_Print = New System.Windows.Forms.CheckBox()
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
		Me.GroupBox6 = New System.Windows.Forms.GroupBox()
		Me.Lbl_Tokens = New System.Windows.Forms.Label()
		Me.GroupBox5 = New System.Windows.Forms.GroupBox()
		Me.Chk_EditCommands = New System.Windows.Forms.CheckBox()
		Me.Chk_SaveZip = New System.Windows.Forms.CheckBox()
		Me.TextBox1 = New GalbeNo.SimpleRTB()
		Me.MenuStrip_Edit = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.MenuStrip_Edit_Undo = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuStrip_Edit_Redo = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
		Me.MenuStrip_Edit_Cut = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuStrip_Edit_Copy = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuStrip_Edit_Paste = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuStrip_Edit_Delete = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.MenuStrip_Edit_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
		Me.MenuStrip_Edit_Find = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuStrip_Edit_Replace = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
		Me.MenuStrip_Edit_ChangeFont = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.MenuStrip_Edit_SearchWithGoogle = New System.Windows.Forms.ToolStripMenuItem()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.lbl_GptModel = New System.Windows.Forms.Label()
		Me.cbGptModel = New System.Windows.Forms.ComboBox()
		Me.Chk_SendWithCTRLEnter = New System.Windows.Forms.CheckBox()
		Me.tkRandomness = New GalbeNo.MyTrackBar()
		Me.GroupBox4 = New System.Windows.Forms.GroupBox()
		Me.tkConfidence = New GalbeNo.MyTrackBar()
		Me.Txt_DebugInfo = New System.Windows.Forms.TextBox()
		Me.Chk_KeywordHard = New System.Windows.Forms.CheckBox()
		Me.tkActionsPrecision = New GalbeNo.MyTrackBar()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Chk_ActionsVocalFeedback = New System.Windows.Forms.CheckBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.cbKeywords = New System.Windows.Forms.ComboBox()
		Me.GroupBox7 = New System.Windows.Forms.GroupBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txt_SlotCommandsToPlayer = New GalbeNo.MyTextBox()
		Me.txt_SlotResponsesFromPlayer = New GalbeNo.MyTextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.txt_SlotCommandsToDictation = New GalbeNo.MyTextBox()
		Me.lbl_SlotStatusFromDictation = New System.Windows.Forms.Label()
		Me.txt_SlotStatusFromDictation = New GalbeNo.MyTextBox()
		Me.lbl_SlotExternalCommands = New System.Windows.Forms.Label()
		Me.lbl_SlotGptResponse = New System.Windows.Forms.Label()
		Me.lbl_SlotTextFromDictation = New System.Windows.Forms.Label()
		Me.txt_SlotTextFromDictation = New GalbeNo.MyTextBox()
		Me.txt_SlotGptResponse = New GalbeNo.MyTextBox()
		Me.txt_SlotExternalCommands = New GalbeNo.MyTextBox()
		Me.TextBox2 = New GalbeNo.SimpleRTB()
		Me.GroupBox8 = New System.Windows.Forms.GroupBox()
		Me.Chk_NeuralVoicesEnable = New System.Windows.Forms.CheckBox()
		Me.txt_NeuralVoicesKey = New System.Windows.Forms.TextBox()
		Me.txt_OpenAiKey = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Chk_DICT = New System.Windows.Forms.CheckBox()
		Me.Chk_ClearAll = New System.Windows.Forms.CheckBox()
		Me.Chk_Save = New System.Windows.Forms.CheckBox()
		Me.Chk_Load = New System.Windows.Forms.CheckBox()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.cbVoice = New System.Windows.Forms.ComboBox()
		Me.Chk_OpenAiSite = New System.Windows.Forms.CheckBox()
		Me.Chk_OpenAiDevelopers = New System.Windows.Forms.CheckBox()
		Me.Lbl_SrMessage = New System.Windows.Forms.Label()
		Me.StatusLabel = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.tkVolume = New GalbeNo.MyTrackBar()
		Me.tkSpeed = New GalbeNo.MyTrackBar()
		Me.CB_NeuralStyles = New System.Windows.Forms.ComboBox()
		Me.CB_NeuralVoices = New System.Windows.Forms.ComboBox()
		Me.CB_NeuralLanguages = New System.Windows.Forms.ComboBox()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.tkNeuralPitch = New GalbeNo.MyTrackBar()
		Me.tkNeuralSpeed = New GalbeNo.MyTrackBar()
		Me.tkNeuralVolume = New GalbeNo.MyTrackBar()
		Me.Chk_MoreAiTools = New System.Windows.Forms.CheckBox()
		Me.GroupBox_Chat.SuspendLayout()
		CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.MenuStrip_Edit.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox7.SuspendLayout()
		Me.GroupBox8.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Chk_SendQuestion
		'
		Me.Chk_SendQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_SendQuestion.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_SendQuestion.AutoCheck = False
		Me.Chk_SendQuestion.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_SendQuestion.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_SendQuestion.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_SendQuestion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_SendQuestion.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_SendQuestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_SendQuestion.Location = New System.Drawing.Point(13, 477)
		Me.Chk_SendQuestion.Name = "Chk_SendQuestion"
		Me.Chk_SendQuestion.Size = New System.Drawing.Size(82, 30)
		Me.Chk_SendQuestion.TabIndex = 99
		Me.Chk_SendQuestion.TabStop = False
		Me.Chk_SendQuestion.Text = "SEND"
		Me.Chk_SendQuestion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_SendQuestion.UseVisualStyleBackColor = False
		'
		'GroupBox_Chat
		'
		Me.GroupBox_Chat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox_Chat.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.GroupBox_Chat.Controls.Add(Me.ChkPhone)
		Me.GroupBox_Chat.Controls.Add(Me.ChkSpeechText)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_ShowCommands)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_MicKeywordEnabled)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_GetNews)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_TTS)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_Print)
		Me.GroupBox_Chat.Controls.Add(Me.SplitContainer1)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_DICT)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_ClearAll)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_Save)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_Load)
		Me.GroupBox_Chat.Controls.Add(Me.Chk_SendQuestion)
		Me.GroupBox_Chat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox_Chat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
		Me.GroupBox_Chat.Location = New System.Drawing.Point(206, 10)
		Me.GroupBox_Chat.Name = "GroupBox_Chat"
		Me.GroupBox_Chat.Size = New System.Drawing.Size(786, 518)
		Me.GroupBox_Chat.TabIndex = 68
		Me.GroupBox_Chat.TabStop = False
		Me.GroupBox_Chat.Text = "            Chat"
		'
		'ChkPhone
		'
		Me.ChkPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ChkPhone.Appearance = System.Windows.Forms.Appearance.Button
		Me.ChkPhone.AutoCheck = False
		Me.ChkPhone.BackColor = System.Drawing.Color.Transparent
		Me.ChkPhone.BackgroundImage = CType(resources.GetObject("ChkPhone.BackgroundImage"), System.Drawing.Image)
		Me.ChkPhone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ChkPhone.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
		Me.ChkPhone.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.ChkPhone.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
		Me.ChkPhone.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
		Me.ChkPhone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ChkPhone.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.ChkPhone.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ChkPhone.Location = New System.Drawing.Point(741, -3)
		Me.ChkPhone.Name = "ChkPhone"
		Me.ChkPhone.Size = New System.Drawing.Size(32, 29)
		Me.ChkPhone.TabIndex = 105
		Me.ChkPhone.TabStop = False
		Me.ChkPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ChkPhone.UseVisualStyleBackColor = False
		'
		'ChkSpeechText
		'
		Me.ChkSpeechText.Appearance = System.Windows.Forms.Appearance.Button
		Me.ChkSpeechText.AutoCheck = False
		Me.ChkSpeechText.BackColor = System.Drawing.Color.Transparent
		Me.ChkSpeechText.BackgroundImage = CType(resources.GetObject("ChkSpeechText.BackgroundImage"), System.Drawing.Image)
		Me.ChkSpeechText.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ChkSpeechText.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
		Me.ChkSpeechText.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.ChkSpeechText.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
		Me.ChkSpeechText.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
		Me.ChkSpeechText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ChkSpeechText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkSpeechText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.ChkSpeechText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ChkSpeechText.Location = New System.Drawing.Point(13, 1)
		Me.ChkSpeechText.Name = "ChkSpeechText"
		Me.ChkSpeechText.Size = New System.Drawing.Size(40, 24)
		Me.ChkSpeechText.TabIndex = 104
		Me.ChkSpeechText.TabStop = False
		Me.ChkSpeechText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ChkSpeechText.UseVisualStyleBackColor = False
		'
		'Chk_ShowCommands
		'
		Me.Chk_ShowCommands.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_ShowCommands.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_ShowCommands.AutoCheck = False
		Me.Chk_ShowCommands.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_ShowCommands.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_ShowCommands.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_ShowCommands.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_ShowCommands.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_ShowCommands.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_ShowCommands.Location = New System.Drawing.Point(399, 477)
		Me.Chk_ShowCommands.Name = "Chk_ShowCommands"
		Me.Chk_ShowCommands.Size = New System.Drawing.Size(139, 30)
		Me.Chk_ShowCommands.TabIndex = 103
		Me.Chk_ShowCommands.TabStop = False
		Me.Chk_ShowCommands.Text = "Show commands"
		Me.Chk_ShowCommands.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_ShowCommands.UseVisualStyleBackColor = False
		'
		'Chk_MicKeywordEnabled
		'
		Me.Chk_MicKeywordEnabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_MicKeywordEnabled.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_MicKeywordEnabled.AutoCheck = False
		Me.Chk_MicKeywordEnabled.BackColor = System.Drawing.Color.Silver
		Me.Chk_MicKeywordEnabled.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Chk_MicKeywordEnabled.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
		Me.Chk_MicKeywordEnabled.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Chk_MicKeywordEnabled.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
		Me.Chk_MicKeywordEnabled.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
		Me.Chk_MicKeywordEnabled.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_MicKeywordEnabled.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_MicKeywordEnabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_MicKeywordEnabled.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Chk_MicKeywordEnabled.Location = New System.Drawing.Point(280, 488)
		Me.Chk_MicKeywordEnabled.Name = "Chk_MicKeywordEnabled"
		Me.Chk_MicKeywordEnabled.Size = New System.Drawing.Size(20, 19)
		Me.Chk_MicKeywordEnabled.TabIndex = 102
		Me.Chk_MicKeywordEnabled.TabStop = False
		Me.Chk_MicKeywordEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_MicKeywordEnabled.UseVisualStyleBackColor = False
		'
		'Chk_GetNews
		'
		Me.Chk_GetNews.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_GetNews.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_GetNews.AutoCheck = False
		Me.Chk_GetNews.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_GetNews.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_GetNews.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_GetNews.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_GetNews.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_GetNews.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_GetNews.Location = New System.Drawing.Point(101, 477)
		Me.Chk_GetNews.Name = "Chk_GetNews"
		Me.Chk_GetNews.Size = New System.Drawing.Size(82, 30)
		Me.Chk_GetNews.TabIndex = 101
		Me.Chk_GetNews.TabStop = False
		Me.Chk_GetNews.Text = "Get news"
		Me.Chk_GetNews.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_GetNews.UseVisualStyleBackColor = False
		'
		'Chk_TTS
		'
		Me.Chk_TTS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_TTS.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_TTS.AutoCheck = False
		Me.Chk_TTS.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Chk_TTS.BackgroundImage = CType(resources.GetObject("Chk_TTS.BackgroundImage"), System.Drawing.Image)
		Me.Chk_TTS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Chk_TTS.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
		Me.Chk_TTS.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Chk_TTS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
		Me.Chk_TTS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
		Me.Chk_TTS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_TTS.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_TTS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_TTS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Chk_TTS.Location = New System.Drawing.Point(346, 477)
		Me.Chk_TTS.Name = "Chk_TTS"
		Me.Chk_TTS.Size = New System.Drawing.Size(42, 30)
		Me.Chk_TTS.TabIndex = 86
		Me.Chk_TTS.TabStop = False
		Me.Chk_TTS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_TTS.UseVisualStyleBackColor = False
		'
		'Chk_Print
		'
		Me.Chk_Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Chk_Print.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_Print.AutoCheck = False
		Me.Chk_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_Print.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_Print.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_Print.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_Print.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_Print.Location = New System.Drawing.Point(713, 477)
		Me.Chk_Print.Name = "Chk_Print"
		Me.Chk_Print.Size = New System.Drawing.Size(63, 30)
		Me.Chk_Print.TabIndex = 85
		Me.Chk_Print.TabStop = False
		Me.Chk_Print.Text = "PRINT"
		Me.Chk_Print.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_Print.UseVisualStyleBackColor = False
		'
		'SplitContainer1
		'
		Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.SplitContainer1.BackColor = System.Drawing.Color.Gainsboro
		Me.SplitContainer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.SplitContainer1.Location = New System.Drawing.Point(12, 26)
		Me.SplitContainer1.Name = "SplitContainer1"
		Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox6)
		Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox5)
		Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
		Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
		Me.SplitContainer1.Panel1MinSize = 40
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox4)
		Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox7)
		Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox2)
		Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox8)
		Me.SplitContainer1.Panel2MinSize = 40
		Me.SplitContainer1.Size = New System.Drawing.Size(764, 441)
		Me.SplitContainer1.SplitterDistance = 168
		Me.SplitContainer1.SplitterWidth = 20
		Me.SplitContainer1.TabIndex = 82
		Me.SplitContainer1.TabStop = False
		'
		'GroupBox6
		'
		Me.GroupBox6.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox6.Controls.Add(Me.Lbl_Tokens)
		Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox6.Location = New System.Drawing.Point(564, 47)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(189, 91)
		Me.GroupBox6.TabIndex = 250
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "Billing (approximate)  "
		'
		'Lbl_Tokens
		'
		Me.Lbl_Tokens.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Lbl_Tokens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl_Tokens.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lbl_Tokens.Location = New System.Drawing.Point(17, 25)
		Me.Lbl_Tokens.Name = "Lbl_Tokens"
		Me.Lbl_Tokens.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
		Me.Lbl_Tokens.Size = New System.Drawing.Size(157, 56)
		Me.Lbl_Tokens.TabIndex = 0
		'
		'GroupBox5
		'
		Me.GroupBox5.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox5.Controls.Add(Me.Chk_EditCommands)
		Me.GroupBox5.Controls.Add(Me.Chk_SaveZip)
		Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox5.Location = New System.Drawing.Point(356, 47)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(189, 91)
		Me.GroupBox5.TabIndex = 250
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Tools"
		'
		'Chk_EditCommands
		'
		Me.Chk_EditCommands.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_EditCommands.AutoCheck = False
		Me.Chk_EditCommands.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_EditCommands.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_EditCommands.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_EditCommands.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_EditCommands.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_EditCommands.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_EditCommands.Location = New System.Drawing.Point(12, 21)
		Me.Chk_EditCommands.Name = "Chk_EditCommands"
		Me.Chk_EditCommands.Size = New System.Drawing.Size(168, 26)
		Me.Chk_EditCommands.TabIndex = 100
		Me.Chk_EditCommands.TabStop = False
		Me.Chk_EditCommands.Text = "Edit commands"
		Me.Chk_EditCommands.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_EditCommands.UseVisualStyleBackColor = False
		'
		'Chk_SaveZip
		'
		Me.Chk_SaveZip.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_SaveZip.AutoCheck = False
		Me.Chk_SaveZip.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_SaveZip.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_SaveZip.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_SaveZip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_SaveZip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_SaveZip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_SaveZip.Location = New System.Drawing.Point(12, 54)
		Me.Chk_SaveZip.Name = "Chk_SaveZip"
		Me.Chk_SaveZip.Size = New System.Drawing.Size(168, 26)
		Me.Chk_SaveZip.TabIndex = 72
		Me.Chk_SaveZip.TabStop = False
		Me.Chk_SaveZip.Text = "Save ZIP (no private data)"
		Me.Chk_SaveZip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_SaveZip.UseVisualStyleBackColor = False
		'
		'TextBox1
		'
		Me.TextBox1.AcceptsTab = True
		Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.TextBox1.ContextMenuStrip = Me.MenuStrip_Edit
		Me.TextBox1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold)
		Me.TextBox1.HideSelection = False
		Me.TextBox1.Location = New System.Drawing.Point(18, 14)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.TextBox1.Size = New System.Drawing.Size(92, 71)
		Me.TextBox1.TabIndex = 77
		Me.TextBox1.Text = ""
		'
		'MenuStrip_Edit
		'
		Me.MenuStrip_Edit.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MenuStrip_Edit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuStrip_Edit_Undo, Me.MenuStrip_Edit_Redo, Me.ToolStripSeparator3, Me.MenuStrip_Edit_Cut, Me.MenuStrip_Edit_Copy, Me.MenuStrip_Edit_Paste, Me.MenuStrip_Edit_Delete, Me.ToolStripSeparator1, Me.MenuStrip_Edit_SelectAll, Me.ToolStripSeparator4, Me.MenuStrip_Edit_Find, Me.MenuStrip_Edit_Replace, Me.ToolStripSeparator9, Me.MenuStrip_Edit_ChangeFont, Me.ToolStripSeparator2, Me.MenuStrip_Edit_SearchWithGoogle})
		Me.MenuStrip_Edit.Name = "ContextMenuStrip1"
		Me.MenuStrip_Edit.Size = New System.Drawing.Size(200, 276)
		'
		'MenuStrip_Edit_Undo
		'
		Me.MenuStrip_Edit_Undo.Image = CType(resources.GetObject("MenuStrip_Edit_Undo.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_Undo.Name = "MenuStrip_Edit_Undo"
		Me.MenuStrip_Edit_Undo.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Undo.Text = "Undo"
		'
		'MenuStrip_Edit_Redo
		'
		Me.MenuStrip_Edit_Redo.Image = CType(resources.GetObject("MenuStrip_Edit_Redo.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_Redo.Name = "MenuStrip_Edit_Redo"
		Me.MenuStrip_Edit_Redo.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Redo.Text = "Redo"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(196, 6)
		'
		'MenuStrip_Edit_Cut
		'
		Me.MenuStrip_Edit_Cut.Image = CType(resources.GetObject("MenuStrip_Edit_Cut.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_Cut.Name = "MenuStrip_Edit_Cut"
		Me.MenuStrip_Edit_Cut.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Cut.Text = "Cut"
		'
		'MenuStrip_Edit_Copy
		'
		Me.MenuStrip_Edit_Copy.Image = CType(resources.GetObject("MenuStrip_Edit_Copy.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_Copy.Name = "MenuStrip_Edit_Copy"
		Me.MenuStrip_Edit_Copy.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Copy.Text = "Copy"
		'
		'MenuStrip_Edit_Paste
		'
		Me.MenuStrip_Edit_Paste.Image = CType(resources.GetObject("MenuStrip_Edit_Paste.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_Paste.Name = "MenuStrip_Edit_Paste"
		Me.MenuStrip_Edit_Paste.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Paste.Text = "Paste"
		'
		'MenuStrip_Edit_Delete
		'
		Me.MenuStrip_Edit_Delete.Image = CType(resources.GetObject("MenuStrip_Edit_Delete.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_Delete.Name = "MenuStrip_Edit_Delete"
		Me.MenuStrip_Edit_Delete.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Delete.Text = "Delete"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(196, 6)
		'
		'MenuStrip_Edit_SelectAll
		'
		Me.MenuStrip_Edit_SelectAll.Name = "MenuStrip_Edit_SelectAll"
		Me.MenuStrip_Edit_SelectAll.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_SelectAll.Text = "Select all"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(196, 6)
		'
		'MenuStrip_Edit_Find
		'
		Me.MenuStrip_Edit_Find.Image = CType(resources.GetObject("MenuStrip_Edit_Find.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_Find.Name = "MenuStrip_Edit_Find"
		Me.MenuStrip_Edit_Find.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Find.Text = "Find"
		'
		'MenuStrip_Edit_Replace
		'
		Me.MenuStrip_Edit_Replace.Name = "MenuStrip_Edit_Replace"
		Me.MenuStrip_Edit_Replace.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_Replace.Text = "Replace"
		'
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		Me.ToolStripSeparator9.Size = New System.Drawing.Size(196, 6)
		'
		'MenuStrip_Edit_ChangeFont
		'
		Me.MenuStrip_Edit_ChangeFont.Image = CType(resources.GetObject("MenuStrip_Edit_ChangeFont.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_ChangeFont.Name = "MenuStrip_Edit_ChangeFont"
		Me.MenuStrip_Edit_ChangeFont.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_ChangeFont.Text = "Change font"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(196, 6)
		'
		'MenuStrip_Edit_SearchWithGoogle
		'
		Me.MenuStrip_Edit_SearchWithGoogle.Image = CType(resources.GetObject("MenuStrip_Edit_SearchWithGoogle.Image"), System.Drawing.Image)
		Me.MenuStrip_Edit_SearchWithGoogle.Name = "MenuStrip_Edit_SearchWithGoogle"
		Me.MenuStrip_Edit_SearchWithGoogle.Size = New System.Drawing.Size(199, 22)
		Me.MenuStrip_Edit_SearchWithGoogle.Text = "Search with Google"
		'
		'GroupBox3
		'
		Me.GroupBox3.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox3.Controls.Add(Me.lbl_GptModel)
		Me.GroupBox3.Controls.Add(Me.cbGptModel)
		Me.GroupBox3.Controls.Add(Me.Chk_SendWithCTRLEnter)
		Me.GroupBox3.Controls.Add(Me.tkRandomness)
		Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox3.Location = New System.Drawing.Point(141, 30)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(189, 120)
		Me.GroupBox3.TabIndex = 228
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "GPT options"
		'
		'lbl_GptModel
		'
		Me.lbl_GptModel.AutoSize = True
		Me.lbl_GptModel.BackColor = System.Drawing.Color.Transparent
		Me.lbl_GptModel.Location = New System.Drawing.Point(74, 17)
		Me.lbl_GptModel.Name = "lbl_GptModel"
		Me.lbl_GptModel.Size = New System.Drawing.Size(41, 15)
		Me.lbl_GptModel.TabIndex = 95
		Me.lbl_GptModel.Text = "Model"
		'
		'cbGptModel
		'
		Me.cbGptModel.DropDownHeight = 400
		Me.cbGptModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbGptModel.FormattingEnabled = True
		Me.cbGptModel.IntegralHeight = False
		Me.cbGptModel.Location = New System.Drawing.Point(13, 35)
		Me.cbGptModel.Margin = New System.Windows.Forms.Padding(2)
		Me.cbGptModel.Name = "cbGptModel"
		Me.cbGptModel.Size = New System.Drawing.Size(165, 23)
		Me.cbGptModel.TabIndex = 94
		Me.cbGptModel.TabStop = False
		'
		'Chk_SendWithCTRLEnter
		'
		Me.Chk_SendWithCTRLEnter.AutoSize = True
		Me.Chk_SendWithCTRLEnter.BackColor = System.Drawing.Color.Transparent
		Me.Chk_SendWithCTRLEnter.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Chk_SendWithCTRLEnter.Checked = True
		Me.Chk_SendWithCTRLEnter.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Chk_SendWithCTRLEnter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_SendWithCTRLEnter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.Chk_SendWithCTRLEnter.Location = New System.Drawing.Point(16, 97)
		Me.Chk_SendWithCTRLEnter.Name = "Chk_SendWithCTRLEnter"
		Me.Chk_SendWithCTRLEnter.Size = New System.Drawing.Size(148, 19)
		Me.Chk_SendWithCTRLEnter.TabIndex = 85
		Me.Chk_SendWithCTRLEnter.TabStop = False
		Me.Chk_SendWithCTRLEnter.Text = "Send with CTRL-Enter"
		Me.Chk_SendWithCTRLEnter.UseVisualStyleBackColor = False
		'
		'tkRandomness
		'
		Me.tkRandomness.BackColor = System.Drawing.Color.Transparent
		Me.tkRandomness.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkRandomness.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkRandomness.DefaultValue = 70
		Me.tkRandomness.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tkRandomness.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkRandomness.LargeChange = CType(5UI, UInteger)
		Me.tkRandomness.Location = New System.Drawing.Point(16, 65)
		Me.tkRandomness.Logaritmicity = 1.0!
		Me.tkRandomness.Maximum = 140
		Me.tkRandomness.Name = "tkRandomness"
		Me.tkRandomness.ShowTextAlways = True
		Me.tkRandomness.Size = New System.Drawing.Size(160, 25)
		Me.tkRandomness.SmallChange = CType(1UI, UInteger)
		Me.tkRandomness.TabIndex = 92
		Me.tkRandomness.TabStop = False
		Me.tkRandomness.Text = "Randomness"
		Me.tkRandomness.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkRandomness.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkRandomness.Value = 70
		'
		'GroupBox4
		'
		Me.GroupBox4.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox4.Controls.Add(Me.tkConfidence)
		Me.GroupBox4.Controls.Add(Me.Txt_DebugInfo)
		Me.GroupBox4.Controls.Add(Me.Chk_KeywordHard)
		Me.GroupBox4.Controls.Add(Me.tkActionsPrecision)
		Me.GroupBox4.Controls.Add(Me.Label7)
		Me.GroupBox4.Controls.Add(Me.Chk_ActionsVocalFeedback)
		Me.GroupBox4.Controls.Add(Me.Label6)
		Me.GroupBox4.Controls.Add(Me.Label1)
		Me.GroupBox4.Controls.Add(Me.cbKeywords)
		Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox4.Location = New System.Drawing.Point(141, 10)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(189, 214)
		Me.GroupBox4.TabIndex = 251
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Dictation"
		'
		'tkConfidence
		'
		Me.tkConfidence.BackColor = System.Drawing.Color.Transparent
		Me.tkConfidence.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkConfidence.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkConfidence.DefaultValue = 90
		Me.tkConfidence.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tkConfidence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkConfidence.LargeChange = CType(5UI, UInteger)
		Me.tkConfidence.Location = New System.Drawing.Point(14, 65)
		Me.tkConfidence.Logaritmicity = 1.0!
		Me.tkConfidence.Maximum = 95
		Me.tkConfidence.Minimum = 50
		Me.tkConfidence.Name = "tkConfidence"
		Me.tkConfidence.ShowTextAlways = True
		Me.tkConfidence.Size = New System.Drawing.Size(140, 25)
		Me.tkConfidence.SmallChange = CType(1UI, UInteger)
		Me.tkConfidence.TabIndex = 96
		Me.tkConfidence.TabStop = False
		Me.tkConfidence.Text = "Confidence"
		Me.tkConfidence.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkConfidence.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkConfidence.Value = 90
		'
		'Txt_DebugInfo
		'
		Me.Txt_DebugInfo.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Txt_DebugInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Txt_DebugInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_DebugInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
		Me.Txt_DebugInfo.Location = New System.Drawing.Point(46, 102)
		Me.Txt_DebugInfo.Multiline = True
		Me.Txt_DebugInfo.Name = "Txt_DebugInfo"
		Me.Txt_DebugInfo.ReadOnly = True
		Me.Txt_DebugInfo.Size = New System.Drawing.Size(131, 47)
		Me.Txt_DebugInfo.TabIndex = 99
		Me.Txt_DebugInfo.TabStop = False
		Me.Txt_DebugInfo.WordWrap = False
		'
		'Chk_KeywordHard
		'
		Me.Chk_KeywordHard.AutoSize = True
		Me.Chk_KeywordHard.BackColor = System.Drawing.Color.Transparent
		Me.Chk_KeywordHard.CheckAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Chk_KeywordHard.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Chk_KeywordHard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.Chk_KeywordHard.Location = New System.Drawing.Point(150, 67)
		Me.Chk_KeywordHard.Name = "Chk_KeywordHard"
		Me.Chk_KeywordHard.Size = New System.Drawing.Size(36, 33)
		Me.Chk_KeywordHard.TabIndex = 101
		Me.Chk_KeywordHard.TabStop = False
		Me.Chk_KeywordHard.Text = "hard"
		Me.Chk_KeywordHard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_KeywordHard.UseVisualStyleBackColor = False
		'
		'tkActionsPrecision
		'
		Me.tkActionsPrecision.BackColor = System.Drawing.Color.Transparent
		Me.tkActionsPrecision.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkActionsPrecision.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkActionsPrecision.DefaultValue = 70
		Me.tkActionsPrecision.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold)
		Me.tkActionsPrecision.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkActionsPrecision.LargeChange = CType(5UI, UInteger)
		Me.tkActionsPrecision.Location = New System.Drawing.Point(14, 179)
		Me.tkActionsPrecision.Logaritmicity = 1.0!
		Me.tkActionsPrecision.Minimum = 40
		Me.tkActionsPrecision.Name = "tkActionsPrecision"
		Me.tkActionsPrecision.ShowTextAlways = True
		Me.tkActionsPrecision.Size = New System.Drawing.Size(162, 25)
		Me.tkActionsPrecision.SmallChange = CType(1UI, UInteger)
		Me.tkActionsPrecision.TabIndex = 97
		Me.tkActionsPrecision.TabStop = False
		Me.tkActionsPrecision.Text = "Precision"
		Me.tkActionsPrecision.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkActionsPrecision.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkActionsPrecision.Value = 70
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Location = New System.Drawing.Point(17, 159)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(50, 15)
		Me.Label7.TabIndex = 100
		Me.Label7.Text = "Actions"
		'
		'Chk_ActionsVocalFeedback
		'
		Me.Chk_ActionsVocalFeedback.AutoSize = True
		Me.Chk_ActionsVocalFeedback.BackColor = System.Drawing.Color.Transparent
		Me.Chk_ActionsVocalFeedback.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Chk_ActionsVocalFeedback.Checked = True
		Me.Chk_ActionsVocalFeedback.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Chk_ActionsVocalFeedback.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.Chk_ActionsVocalFeedback.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.Chk_ActionsVocalFeedback.Location = New System.Drawing.Point(69, 158)
		Me.Chk_ActionsVocalFeedback.Name = "Chk_ActionsVocalFeedback"
		Me.Chk_ActionsVocalFeedback.Size = New System.Drawing.Size(108, 19)
		Me.Chk_ActionsVocalFeedback.TabIndex = 98
		Me.Chk_ActionsVocalFeedback.TabStop = False
		Me.Chk_ActionsVocalFeedback.Text = "Vocal feedback"
		Me.Chk_ActionsVocalFeedback.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_ActionsVocalFeedback.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(15, 111)
		Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(31, 30)
		Me.Label6.TabIndex = 91
		Me.Label6.Text = "Dict." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "info"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(40, 18)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(108, 15)
		Me.Label1.TabIndex = 93
		Me.Label1.Text = "WakeUp Keyword"
		'
		'cbKeywords
		'
		Me.cbKeywords.DropDownHeight = 600
		Me.cbKeywords.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbKeywords.FormattingEnabled = True
		Me.cbKeywords.IntegralHeight = False
		Me.cbKeywords.Items.AddRange(New Object() {"MY DEAR FRIEND", "MY DEAR CHAT", "MY DEAR ALEXA", "MY DEAR ALEX", "MY DEAR ROBOT", "MY DEAR FOX", "MY DEAR", "MY FRIEND", "MY ROBOT", "MY CHAT", "MY ALEXA", "MY ALEX", "MY FOX", "CIAO ROBOT", "FRIEND", "CHAT", "ALEXA", "ALEX", "ROBOT", "MAX", "FOX", "TGPT", "GPT"})
		Me.cbKeywords.Location = New System.Drawing.Point(13, 36)
		Me.cbKeywords.Margin = New System.Windows.Forms.Padding(2)
		Me.cbKeywords.Name = "cbKeywords"
		Me.cbKeywords.Size = New System.Drawing.Size(165, 23)
		Me.cbKeywords.TabIndex = 86
		Me.cbKeywords.TabStop = False
		'
		'GroupBox7
		'
		Me.GroupBox7.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox7.Controls.Add(Me.Label4)
		Me.GroupBox7.Controls.Add(Me.Label5)
		Me.GroupBox7.Controls.Add(Me.txt_SlotCommandsToPlayer)
		Me.GroupBox7.Controls.Add(Me.txt_SlotResponsesFromPlayer)
		Me.GroupBox7.Controls.Add(Me.Label2)
		Me.GroupBox7.Controls.Add(Me.txt_SlotCommandsToDictation)
		Me.GroupBox7.Controls.Add(Me.lbl_SlotStatusFromDictation)
		Me.GroupBox7.Controls.Add(Me.txt_SlotStatusFromDictation)
		Me.GroupBox7.Controls.Add(Me.lbl_SlotExternalCommands)
		Me.GroupBox7.Controls.Add(Me.lbl_SlotGptResponse)
		Me.GroupBox7.Controls.Add(Me.lbl_SlotTextFromDictation)
		Me.GroupBox7.Controls.Add(Me.txt_SlotTextFromDictation)
		Me.GroupBox7.Controls.Add(Me.txt_SlotGptResponse)
		Me.GroupBox7.Controls.Add(Me.txt_SlotExternalCommands)
		Me.GroupBox7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox7.Location = New System.Drawing.Point(344, 26)
		Me.GroupBox7.Name = "GroupBox7"
		Me.GroupBox7.Size = New System.Drawing.Size(189, 162)
		Me.GroupBox7.TabIndex = 95
		Me.GroupBox7.TabStop = False
		Me.GroupBox7.Text = "Slots"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(9, 137)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(134, 13)
		Me.Label4.TabIndex = 141
		Me.Label4.Text = "Player responses"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(9, 118)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(134, 15)
		Me.Label5.TabIndex = 138
		Me.Label5.Text = "Commands to Player"
		'
		'txt_SlotCommandsToPlayer
		'
		Me.txt_SlotCommandsToPlayer.ArrowsIncrement = 1.0R
		Me.txt_SlotCommandsToPlayer.BackColor = System.Drawing.Color.MintCream
		Me.txt_SlotCommandsToPlayer.BackColor_Over = System.Drawing.Color.Moccasin
		Me.txt_SlotCommandsToPlayer.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_SlotCommandsToPlayer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_SlotCommandsToPlayer.ForeColor = System.Drawing.Color.Black
		Me.txt_SlotCommandsToPlayer.Increment = 1.0R
		Me.txt_SlotCommandsToPlayer.Location = New System.Drawing.Point(147, 117)
		Me.txt_SlotCommandsToPlayer.MaxLength = 3
		Me.txt_SlotCommandsToPlayer.MaxValue = 990.0R
		Me.txt_SlotCommandsToPlayer.MinValue = -1.0R
		Me.txt_SlotCommandsToPlayer.Name = "txt_SlotCommandsToPlayer"
		Me.txt_SlotCommandsToPlayer.NumericValue = 6.0R
		Me.txt_SlotCommandsToPlayer.NumericValueInteger = 6
		Me.txt_SlotCommandsToPlayer.RectangleColor = System.Drawing.Color.PowderBlue
		Me.txt_SlotCommandsToPlayer.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.Dashed
		Me.txt_SlotCommandsToPlayer.RoundingStep = 0.0R
		Me.txt_SlotCommandsToPlayer.ShadowColor = System.Drawing.Color.LightGray
		Me.txt_SlotCommandsToPlayer.Size = New System.Drawing.Size(33, 15)
		Me.txt_SlotCommandsToPlayer.SuppressZeros = True
		Me.txt_SlotCommandsToPlayer.TabIndex = 139
		Me.txt_SlotCommandsToPlayer.TabStop = False
		Me.txt_SlotCommandsToPlayer.Text = "6"
		Me.txt_SlotCommandsToPlayer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txt_SlotResponsesFromPlayer
		'
		Me.txt_SlotResponsesFromPlayer.ArrowsIncrement = 1.0R
		Me.txt_SlotResponsesFromPlayer.BackColor = System.Drawing.Color.MintCream
		Me.txt_SlotResponsesFromPlayer.BackColor_Over = System.Drawing.Color.Moccasin
		Me.txt_SlotResponsesFromPlayer.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_SlotResponsesFromPlayer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_SlotResponsesFromPlayer.ForeColor = System.Drawing.Color.Black
		Me.txt_SlotResponsesFromPlayer.Increment = 1.0R
		Me.txt_SlotResponsesFromPlayer.Location = New System.Drawing.Point(147, 136)
		Me.txt_SlotResponsesFromPlayer.MaxLength = 3
		Me.txt_SlotResponsesFromPlayer.MaxValue = 990.0R
		Me.txt_SlotResponsesFromPlayer.MinValue = -1.0R
		Me.txt_SlotResponsesFromPlayer.Name = "txt_SlotResponsesFromPlayer"
		Me.txt_SlotResponsesFromPlayer.NumericValue = 7.0R
		Me.txt_SlotResponsesFromPlayer.NumericValueInteger = 7
		Me.txt_SlotResponsesFromPlayer.RectangleColor = System.Drawing.Color.PowderBlue
		Me.txt_SlotResponsesFromPlayer.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.Dashed
		Me.txt_SlotResponsesFromPlayer.RoundingStep = 0.0R
		Me.txt_SlotResponsesFromPlayer.ShadowColor = System.Drawing.Color.LightGray
		Me.txt_SlotResponsesFromPlayer.Size = New System.Drawing.Size(33, 15)
		Me.txt_SlotResponsesFromPlayer.SuppressZeros = True
		Me.txt_SlotResponsesFromPlayer.TabIndex = 140
		Me.txt_SlotResponsesFromPlayer.TabStop = False
		Me.txt_SlotResponsesFromPlayer.Text = "7"
		Me.txt_SlotResponsesFromPlayer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(9, 61)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(136, 15)
		Me.Label2.TabIndex = 136
		Me.Label2.Text = "Commands to dictation"
		'
		'txt_SlotCommandsToDictation
		'
		Me.txt_SlotCommandsToDictation.ArrowsIncrement = 1.0R
		Me.txt_SlotCommandsToDictation.BackColor = System.Drawing.Color.MintCream
		Me.txt_SlotCommandsToDictation.BackColor_Over = System.Drawing.Color.Moccasin
		Me.txt_SlotCommandsToDictation.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_SlotCommandsToDictation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_SlotCommandsToDictation.ForeColor = System.Drawing.Color.Black
		Me.txt_SlotCommandsToDictation.Increment = 1.0R
		Me.txt_SlotCommandsToDictation.Location = New System.Drawing.Point(147, 60)
		Me.txt_SlotCommandsToDictation.MaxLength = 3
		Me.txt_SlotCommandsToDictation.MaxValue = 990.0R
		Me.txt_SlotCommandsToDictation.MinValue = -1.0R
		Me.txt_SlotCommandsToDictation.Name = "txt_SlotCommandsToDictation"
		Me.txt_SlotCommandsToDictation.NumericValue = 3.0R
		Me.txt_SlotCommandsToDictation.NumericValueInteger = 3
		Me.txt_SlotCommandsToDictation.RectangleColor = System.Drawing.Color.PowderBlue
		Me.txt_SlotCommandsToDictation.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.Dashed
		Me.txt_SlotCommandsToDictation.RoundingStep = 0.0R
		Me.txt_SlotCommandsToDictation.ShadowColor = System.Drawing.Color.LightGray
		Me.txt_SlotCommandsToDictation.Size = New System.Drawing.Size(33, 15)
		Me.txt_SlotCommandsToDictation.SuppressZeros = True
		Me.txt_SlotCommandsToDictation.TabIndex = 137
		Me.txt_SlotCommandsToDictation.TabStop = False
		Me.txt_SlotCommandsToDictation.Text = "3"
		Me.txt_SlotCommandsToDictation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lbl_SlotStatusFromDictation
		'
		Me.lbl_SlotStatusFromDictation.BackColor = System.Drawing.Color.Transparent
		Me.lbl_SlotStatusFromDictation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_SlotStatusFromDictation.ForeColor = System.Drawing.Color.Black
		Me.lbl_SlotStatusFromDictation.Location = New System.Drawing.Point(9, 42)
		Me.lbl_SlotStatusFromDictation.Name = "lbl_SlotStatusFromDictation"
		Me.lbl_SlotStatusFromDictation.Size = New System.Drawing.Size(135, 15)
		Me.lbl_SlotStatusFromDictation.TabIndex = 134
		Me.lbl_SlotStatusFromDictation.Text = "Status from dictation"
		'
		'txt_SlotStatusFromDictation
		'
		Me.txt_SlotStatusFromDictation.ArrowsIncrement = 1.0R
		Me.txt_SlotStatusFromDictation.BackColor = System.Drawing.Color.MintCream
		Me.txt_SlotStatusFromDictation.BackColor_Over = System.Drawing.Color.Moccasin
		Me.txt_SlotStatusFromDictation.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_SlotStatusFromDictation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_SlotStatusFromDictation.ForeColor = System.Drawing.Color.Black
		Me.txt_SlotStatusFromDictation.Increment = 1.0R
		Me.txt_SlotStatusFromDictation.Location = New System.Drawing.Point(147, 41)
		Me.txt_SlotStatusFromDictation.MaxLength = 3
		Me.txt_SlotStatusFromDictation.MaxValue = 990.0R
		Me.txt_SlotStatusFromDictation.MinValue = -1.0R
		Me.txt_SlotStatusFromDictation.Name = "txt_SlotStatusFromDictation"
		Me.txt_SlotStatusFromDictation.NumericValue = 2.0R
		Me.txt_SlotStatusFromDictation.NumericValueInteger = 2
		Me.txt_SlotStatusFromDictation.RectangleColor = System.Drawing.Color.PowderBlue
		Me.txt_SlotStatusFromDictation.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.Dashed
		Me.txt_SlotStatusFromDictation.RoundingStep = 0.0R
		Me.txt_SlotStatusFromDictation.ShadowColor = System.Drawing.Color.LightGray
		Me.txt_SlotStatusFromDictation.Size = New System.Drawing.Size(33, 15)
		Me.txt_SlotStatusFromDictation.SuppressZeros = True
		Me.txt_SlotStatusFromDictation.TabIndex = 135
		Me.txt_SlotStatusFromDictation.TabStop = False
		Me.txt_SlotStatusFromDictation.Text = "2"
		Me.txt_SlotStatusFromDictation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lbl_SlotExternalCommands
		'
		Me.lbl_SlotExternalCommands.BackColor = System.Drawing.Color.Transparent
		Me.lbl_SlotExternalCommands.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_SlotExternalCommands.ForeColor = System.Drawing.Color.Black
		Me.lbl_SlotExternalCommands.Location = New System.Drawing.Point(9, 99)
		Me.lbl_SlotExternalCommands.Name = "lbl_SlotExternalCommands"
		Me.lbl_SlotExternalCommands.Size = New System.Drawing.Size(125, 13)
		Me.lbl_SlotExternalCommands.TabIndex = 133
		Me.lbl_SlotExternalCommands.Text = "External commands"
		Me.lbl_SlotExternalCommands.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbl_SlotGptResponse
		'
		Me.lbl_SlotGptResponse.BackColor = System.Drawing.Color.Transparent
		Me.lbl_SlotGptResponse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_SlotGptResponse.ForeColor = System.Drawing.Color.Black
		Me.lbl_SlotGptResponse.Location = New System.Drawing.Point(9, 80)
		Me.lbl_SlotGptResponse.Name = "lbl_SlotGptResponse"
		Me.lbl_SlotGptResponse.Size = New System.Drawing.Size(134, 15)
		Me.lbl_SlotGptResponse.TabIndex = 44
		Me.lbl_SlotGptResponse.Text = "GPT response output"
		'
		'lbl_SlotTextFromDictation
		'
		Me.lbl_SlotTextFromDictation.BackColor = System.Drawing.Color.Transparent
		Me.lbl_SlotTextFromDictation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_SlotTextFromDictation.ForeColor = System.Drawing.Color.Black
		Me.lbl_SlotTextFromDictation.Location = New System.Drawing.Point(9, 22)
		Me.lbl_SlotTextFromDictation.Name = "lbl_SlotTextFromDictation"
		Me.lbl_SlotTextFromDictation.Size = New System.Drawing.Size(134, 15)
		Me.lbl_SlotTextFromDictation.TabIndex = 42
		Me.lbl_SlotTextFromDictation.Text = "Text from dictation"
		'
		'txt_SlotTextFromDictation
		'
		Me.txt_SlotTextFromDictation.ArrowsIncrement = 1.0R
		Me.txt_SlotTextFromDictation.BackColor = System.Drawing.Color.MintCream
		Me.txt_SlotTextFromDictation.BackColor_Over = System.Drawing.Color.Moccasin
		Me.txt_SlotTextFromDictation.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_SlotTextFromDictation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_SlotTextFromDictation.ForeColor = System.Drawing.Color.Black
		Me.txt_SlotTextFromDictation.Increment = 1.0R
		Me.txt_SlotTextFromDictation.Location = New System.Drawing.Point(147, 22)
		Me.txt_SlotTextFromDictation.MaxLength = 3
		Me.txt_SlotTextFromDictation.MaxValue = 990.0R
		Me.txt_SlotTextFromDictation.MinValue = -1.0R
		Me.txt_SlotTextFromDictation.Name = "txt_SlotTextFromDictation"
		Me.txt_SlotTextFromDictation.NumericValue = 1.0R
		Me.txt_SlotTextFromDictation.NumericValueInteger = 1
		Me.txt_SlotTextFromDictation.RectangleColor = System.Drawing.Color.PowderBlue
		Me.txt_SlotTextFromDictation.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.Dashed
		Me.txt_SlotTextFromDictation.RoundingStep = 0.0R
		Me.txt_SlotTextFromDictation.ShadowColor = System.Drawing.Color.LightGray
		Me.txt_SlotTextFromDictation.Size = New System.Drawing.Size(32, 15)
		Me.txt_SlotTextFromDictation.SuppressZeros = True
		Me.txt_SlotTextFromDictation.TabIndex = 80
		Me.txt_SlotTextFromDictation.TabStop = False
		Me.txt_SlotTextFromDictation.Text = "1"
		Me.txt_SlotTextFromDictation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txt_SlotGptResponse
		'
		Me.txt_SlotGptResponse.ArrowsIncrement = 1.0R
		Me.txt_SlotGptResponse.BackColor = System.Drawing.Color.MintCream
		Me.txt_SlotGptResponse.BackColor_Over = System.Drawing.Color.Moccasin
		Me.txt_SlotGptResponse.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_SlotGptResponse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_SlotGptResponse.ForeColor = System.Drawing.Color.Black
		Me.txt_SlotGptResponse.Increment = 1.0R
		Me.txt_SlotGptResponse.Location = New System.Drawing.Point(147, 79)
		Me.txt_SlotGptResponse.MaxLength = 3
		Me.txt_SlotGptResponse.MaxValue = 990.0R
		Me.txt_SlotGptResponse.MinValue = -1.0R
		Me.txt_SlotGptResponse.Name = "txt_SlotGptResponse"
		Me.txt_SlotGptResponse.NumericValue = 4.0R
		Me.txt_SlotGptResponse.NumericValueInteger = 4
		Me.txt_SlotGptResponse.RectangleColor = System.Drawing.Color.PowderBlue
		Me.txt_SlotGptResponse.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.Dashed
		Me.txt_SlotGptResponse.RoundingStep = 0.0R
		Me.txt_SlotGptResponse.ShadowColor = System.Drawing.Color.LightGray
		Me.txt_SlotGptResponse.Size = New System.Drawing.Size(33, 15)
		Me.txt_SlotGptResponse.SuppressZeros = True
		Me.txt_SlotGptResponse.TabIndex = 82
		Me.txt_SlotGptResponse.TabStop = False
		Me.txt_SlotGptResponse.Text = "4"
		Me.txt_SlotGptResponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txt_SlotExternalCommands
		'
		Me.txt_SlotExternalCommands.ArrowsIncrement = 1.0R
		Me.txt_SlotExternalCommands.BackColor = System.Drawing.Color.MintCream
		Me.txt_SlotExternalCommands.BackColor_Over = System.Drawing.Color.Moccasin
		Me.txt_SlotExternalCommands.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txt_SlotExternalCommands.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_SlotExternalCommands.ForeColor = System.Drawing.Color.Black
		Me.txt_SlotExternalCommands.Increment = 1.0R
		Me.txt_SlotExternalCommands.Location = New System.Drawing.Point(147, 98)
		Me.txt_SlotExternalCommands.MaxLength = 3
		Me.txt_SlotExternalCommands.MaxValue = 990.0R
		Me.txt_SlotExternalCommands.MinValue = -1.0R
		Me.txt_SlotExternalCommands.Name = "txt_SlotExternalCommands"
		Me.txt_SlotExternalCommands.NumericValue = 5.0R
		Me.txt_SlotExternalCommands.NumericValueInteger = 5
		Me.txt_SlotExternalCommands.RectangleColor = System.Drawing.Color.PowderBlue
		Me.txt_SlotExternalCommands.RectangleStyle = System.Windows.Forms.ButtonBorderStyle.Dashed
		Me.txt_SlotExternalCommands.RoundingStep = 0.0R
		Me.txt_SlotExternalCommands.ShadowColor = System.Drawing.Color.LightGray
		Me.txt_SlotExternalCommands.Size = New System.Drawing.Size(33, 15)
		Me.txt_SlotExternalCommands.SuppressZeros = True
		Me.txt_SlotExternalCommands.TabIndex = 91
		Me.txt_SlotExternalCommands.TabStop = False
		Me.txt_SlotExternalCommands.Text = "5"
		Me.txt_SlotExternalCommands.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'TextBox2
		'
		Me.TextBox2.AcceptsTab = True
		Me.TextBox2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.TextBox2.ContextMenuStrip = Me.MenuStrip_Edit
		Me.TextBox2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextBox2.HideSelection = False
		Me.TextBox2.Location = New System.Drawing.Point(18, 16)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Size = New System.Drawing.Size(92, 47)
		Me.TextBox2.TabIndex = 78
		Me.TextBox2.Text = ""
		'
		'GroupBox8
		'
		Me.GroupBox8.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox8.Controls.Add(Me.Chk_NeuralVoicesEnable)
		Me.GroupBox8.Controls.Add(Me.txt_NeuralVoicesKey)
		Me.GroupBox8.Controls.Add(Me.txt_OpenAiKey)
		Me.GroupBox8.Controls.Add(Me.Label3)
		Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox8.Location = New System.Drawing.Point(553, 41)
		Me.GroupBox8.Name = "GroupBox8"
		Me.GroupBox8.Size = New System.Drawing.Size(189, 120)
		Me.GroupBox8.TabIndex = 226
		Me.GroupBox8.TabStop = False
		Me.GroupBox8.Text = "Options"
		'
		'Chk_NeuralVoicesEnable
		'
		Me.Chk_NeuralVoicesEnable.AutoSize = True
		Me.Chk_NeuralVoicesEnable.BackColor = System.Drawing.Color.Transparent
		Me.Chk_NeuralVoicesEnable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Chk_NeuralVoicesEnable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_NeuralVoicesEnable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.Chk_NeuralVoicesEnable.Location = New System.Drawing.Point(23, 68)
		Me.Chk_NeuralVoicesEnable.Name = "Chk_NeuralVoicesEnable"
		Me.Chk_NeuralVoicesEnable.Size = New System.Drawing.Size(144, 19)
		Me.Chk_NeuralVoicesEnable.TabIndex = 101
		Me.Chk_NeuralVoicesEnable.TabStop = False
		Me.Chk_NeuralVoicesEnable.Text = "Neural voices enable"
		Me.Chk_NeuralVoicesEnable.UseVisualStyleBackColor = False
		'
		'txt_NeuralVoicesKey
		'
		Me.txt_NeuralVoicesKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.txt_NeuralVoicesKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_NeuralVoicesKey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NeuralVoicesKey.ForeColor = System.Drawing.Color.Black
		Me.txt_NeuralVoicesKey.Location = New System.Drawing.Point(11, 88)
		Me.txt_NeuralVoicesKey.Multiline = True
		Me.txt_NeuralVoicesKey.Name = "txt_NeuralVoicesKey"
		Me.txt_NeuralVoicesKey.Size = New System.Drawing.Size(169, 21)
		Me.txt_NeuralVoicesKey.TabIndex = 99
		Me.txt_NeuralVoicesKey.TabStop = False
		Me.txt_NeuralVoicesKey.WordWrap = False
		'
		'txt_OpenAiKey
		'
		Me.txt_OpenAiKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.txt_OpenAiKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_OpenAiKey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_OpenAiKey.ForeColor = System.Drawing.Color.Black
		Me.txt_OpenAiKey.Location = New System.Drawing.Point(11, 38)
		Me.txt_OpenAiKey.Multiline = True
		Me.txt_OpenAiKey.Name = "txt_OpenAiKey"
		Me.txt_OpenAiKey.Size = New System.Drawing.Size(169, 21)
		Me.txt_OpenAiKey.TabIndex = 83
		Me.txt_OpenAiKey.TabStop = False
		Me.txt_OpenAiKey.WordWrap = False
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Location = New System.Drawing.Point(60, 17)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(72, 15)
		Me.Label3.TabIndex = 84
		Me.Label3.Text = "OpenAI Key"
		'
		'Chk_DICT
		'
		Me.Chk_DICT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_DICT.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_DICT.AutoCheck = False
		Me.Chk_DICT.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Chk_DICT.BackgroundImage = CType(resources.GetObject("Chk_DICT.BackgroundImage"), System.Drawing.Image)
		Me.Chk_DICT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Chk_DICT.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
		Me.Chk_DICT.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Chk_DICT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gainsboro
		Me.Chk_DICT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
		Me.Chk_DICT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_DICT.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_DICT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_DICT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Chk_DICT.Location = New System.Drawing.Point(299, 477)
		Me.Chk_DICT.Name = "Chk_DICT"
		Me.Chk_DICT.Size = New System.Drawing.Size(42, 30)
		Me.Chk_DICT.TabIndex = 80
		Me.Chk_DICT.TabStop = False
		Me.Chk_DICT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_DICT.UseVisualStyleBackColor = False
		'
		'Chk_ClearAll
		'
		Me.Chk_ClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_ClearAll.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_ClearAll.AutoCheck = False
		Me.Chk_ClearAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_ClearAll.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_ClearAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_ClearAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_ClearAll.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_ClearAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_ClearAll.Location = New System.Drawing.Point(188, 477)
		Me.Chk_ClearAll.Name = "Chk_ClearAll"
		Me.Chk_ClearAll.Size = New System.Drawing.Size(83, 30)
		Me.Chk_ClearAll.TabIndex = 79
		Me.Chk_ClearAll.TabStop = False
		Me.Chk_ClearAll.Text = "Clear ALL"
		Me.Chk_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_ClearAll.UseVisualStyleBackColor = False
		'
		'Chk_Save
		'
		Me.Chk_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Chk_Save.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_Save.AutoCheck = False
		Me.Chk_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_Save.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_Save.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_Save.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_Save.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_Save.Location = New System.Drawing.Point(582, 477)
		Me.Chk_Save.Name = "Chk_Save"
		Me.Chk_Save.Size = New System.Drawing.Size(61, 30)
		Me.Chk_Save.TabIndex = 70
		Me.Chk_Save.TabStop = False
		Me.Chk_Save.Text = "SAVE"
		Me.Chk_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_Save.UseVisualStyleBackColor = False
		'
		'Chk_Load
		'
		Me.Chk_Load.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Chk_Load.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_Load.AutoCheck = False
		Me.Chk_Load.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Chk_Load.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_Load.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Chk_Load.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_Load.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_Load.Location = New System.Drawing.Point(650, 477)
		Me.Chk_Load.Name = "Chk_Load"
		Me.Chk_Load.Size = New System.Drawing.Size(57, 30)
		Me.Chk_Load.TabIndex = 69
		Me.Chk_Load.TabStop = False
		Me.Chk_Load.Text = "LOAD"
		Me.Chk_Load.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_Load.UseVisualStyleBackColor = False
		'
		'Timer1
		'
		'
		'StatusStrip1
		'
		Me.StatusStrip1.AutoSize = False
		Me.StatusStrip1.Location = New System.Drawing.Point(0, 535)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.Size = New System.Drawing.Size(999, 28)
		Me.StatusStrip1.TabIndex = 83
		Me.StatusStrip1.Text = "StatusStrip1"
		'
		'cbVoice
		'
		Me.cbVoice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbVoice.FormattingEnabled = True
		Me.cbVoice.Location = New System.Drawing.Point(13, 91)
		Me.cbVoice.Margin = New System.Windows.Forms.Padding(2)
		Me.cbVoice.Name = "cbVoice"
		Me.cbVoice.Size = New System.Drawing.Size(165, 23)
		Me.cbVoice.TabIndex = 88
		Me.cbVoice.TabStop = False
		'
		'Chk_OpenAiSite
		'
		Me.Chk_OpenAiSite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_OpenAiSite.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_OpenAiSite.AutoCheck = False
		Me.Chk_OpenAiSite.BackColor = System.Drawing.Color.Moccasin
		Me.Chk_OpenAiSite.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_OpenAiSite.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_OpenAiSite.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Chk_OpenAiSite.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_OpenAiSite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_OpenAiSite.Location = New System.Drawing.Point(7, 540)
		Me.Chk_OpenAiSite.Name = "Chk_OpenAiSite"
		Me.Chk_OpenAiSite.Size = New System.Drawing.Size(73, 21)
		Me.Chk_OpenAiSite.TabIndex = 86
		Me.Chk_OpenAiSite.TabStop = False
		Me.Chk_OpenAiSite.Text = "Open AI"
		Me.Chk_OpenAiSite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_OpenAiSite.UseVisualStyleBackColor = False
		'
		'Chk_OpenAiDevelopers
		'
		Me.Chk_OpenAiDevelopers.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_OpenAiDevelopers.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_OpenAiDevelopers.AutoCheck = False
		Me.Chk_OpenAiDevelopers.BackColor = System.Drawing.Color.Moccasin
		Me.Chk_OpenAiDevelopers.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_OpenAiDevelopers.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_OpenAiDevelopers.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Chk_OpenAiDevelopers.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_OpenAiDevelopers.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_OpenAiDevelopers.Location = New System.Drawing.Point(87, 540)
		Me.Chk_OpenAiDevelopers.Name = "Chk_OpenAiDevelopers"
		Me.Chk_OpenAiDevelopers.Size = New System.Drawing.Size(95, 21)
		Me.Chk_OpenAiDevelopers.TabIndex = 88
		Me.Chk_OpenAiDevelopers.TabStop = False
		Me.Chk_OpenAiDevelopers.Text = "Developers"
		Me.Chk_OpenAiDevelopers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_OpenAiDevelopers.UseVisualStyleBackColor = False
		'
		'Lbl_SrMessage
		'
		Me.Lbl_SrMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Lbl_SrMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Lbl_SrMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl_SrMessage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lbl_SrMessage.Location = New System.Drawing.Point(648, 538)
		Me.Lbl_SrMessage.Name = "Lbl_SrMessage"
		Me.Lbl_SrMessage.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
		Me.Lbl_SrMessage.Size = New System.Drawing.Size(81, 23)
		Me.Lbl_SrMessage.TabIndex = 92
		Me.Lbl_SrMessage.Text = "SPEECH DICTATION STARTED"
		Me.Lbl_SrMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Lbl_SrMessage.Visible = False
		'
		'StatusLabel
		'
		Me.StatusLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.StatusLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StatusLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
		Me.StatusLabel.Location = New System.Drawing.Point(309, 538)
		Me.StatusLabel.Name = "StatusLabel"
		Me.StatusLabel.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
		Me.StatusLabel.Size = New System.Drawing.Size(661, 23)
		Me.StatusLabel.TabIndex = 93
		Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox1.Controls.Add(Me.tkVolume)
		Me.GroupBox1.Controls.Add(Me.tkSpeed)
		Me.GroupBox1.Controls.Add(Me.cbVoice)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox1.Location = New System.Drawing.Point(9, 10)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(189, 125)
		Me.GroupBox1.TabIndex = 227
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Text To Speech simple"
		'
		'tkVolume
		'
		Me.tkVolume.BackColor = System.Drawing.Color.Transparent
		Me.tkVolume.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkVolume.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkVolume.DefaultValue = 100
		Me.tkVolume.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tkVolume.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkVolume.LargeChange = CType(5UI, UInteger)
		Me.tkVolume.Location = New System.Drawing.Point(15, 26)
		Me.tkVolume.Logaritmicity = 1.0!
		Me.tkVolume.Name = "tkVolume"
		Me.tkVolume.ShowTextAlways = True
		Me.tkVolume.Size = New System.Drawing.Size(160, 25)
		Me.tkVolume.SmallChange = CType(1UI, UInteger)
		Me.tkVolume.TabIndex = 93
		Me.tkVolume.TabStop = False
		Me.tkVolume.Text = "Volume"
		Me.tkVolume.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkVolume.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkVolume.Value = 100
		'
		'tkSpeed
		'
		Me.tkSpeed.BackColor = System.Drawing.Color.Transparent
		Me.tkSpeed.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkSpeed.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkSpeed.DefaultValue = 0
		Me.tkSpeed.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tkSpeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkSpeed.LargeChange = CType(5UI, UInteger)
		Me.tkSpeed.Location = New System.Drawing.Point(15, 58)
		Me.tkSpeed.Logaritmicity = 1.0!
		Me.tkSpeed.Maximum = 6
		Me.tkSpeed.Minimum = -6
		Me.tkSpeed.Name = "tkSpeed"
		Me.tkSpeed.ShowTextAlways = True
		Me.tkSpeed.Size = New System.Drawing.Size(160, 25)
		Me.tkSpeed.SmallChange = CType(1UI, UInteger)
		Me.tkSpeed.TabIndex = 94
		Me.tkSpeed.TabStop = False
		Me.tkSpeed.Text = "Speed"
		Me.tkSpeed.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkSpeed.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkSpeed.Value = 0
		'
		'CB_NeuralStyles
		'
		Me.CB_NeuralStyles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CB_NeuralStyles.FormattingEnabled = True
		Me.CB_NeuralStyles.Location = New System.Drawing.Point(13, 180)
		Me.CB_NeuralStyles.Margin = New System.Windows.Forms.Padding(2)
		Me.CB_NeuralStyles.Name = "CB_NeuralStyles"
		Me.CB_NeuralStyles.Size = New System.Drawing.Size(165, 23)
		Me.CB_NeuralStyles.TabIndex = 97
		Me.CB_NeuralStyles.TabStop = False
		'
		'CB_NeuralVoices
		'
		Me.CB_NeuralVoices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CB_NeuralVoices.DropDownWidth = 180
		Me.CB_NeuralVoices.FormattingEnabled = True
		Me.CB_NeuralVoices.Location = New System.Drawing.Point(13, 152)
		Me.CB_NeuralVoices.Margin = New System.Windows.Forms.Padding(2)
		Me.CB_NeuralVoices.Name = "CB_NeuralVoices"
		Me.CB_NeuralVoices.Size = New System.Drawing.Size(165, 23)
		Me.CB_NeuralVoices.TabIndex = 96
		Me.CB_NeuralVoices.TabStop = False
		'
		'CB_NeuralLanguages
		'
		Me.CB_NeuralLanguages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CB_NeuralLanguages.DropDownWidth = 320
		Me.CB_NeuralLanguages.FormattingEnabled = True
		Me.CB_NeuralLanguages.Location = New System.Drawing.Point(13, 124)
		Me.CB_NeuralLanguages.Margin = New System.Windows.Forms.Padding(2)
		Me.CB_NeuralLanguages.Name = "CB_NeuralLanguages"
		Me.CB_NeuralLanguages.Size = New System.Drawing.Size(165, 23)
		Me.CB_NeuralLanguages.TabIndex = 95
		Me.CB_NeuralLanguages.TabStop = False
		'
		'GroupBox2
		'
		Me.GroupBox2.BackColor = System.Drawing.Color.LemonChiffon
		Me.GroupBox2.Controls.Add(Me.tkNeuralPitch)
		Me.GroupBox2.Controls.Add(Me.tkNeuralSpeed)
		Me.GroupBox2.Controls.Add(Me.tkNeuralVolume)
		Me.GroupBox2.Controls.Add(Me.CB_NeuralStyles)
		Me.GroupBox2.Controls.Add(Me.CB_NeuralLanguages)
		Me.GroupBox2.Controls.Add(Me.CB_NeuralVoices)
		Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
		Me.GroupBox2.Location = New System.Drawing.Point(9, 140)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(189, 214)
		Me.GroupBox2.TabIndex = 251
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Text To Speech neural"
		'
		'tkNeuralPitch
		'
		Me.tkNeuralPitch.BackColor = System.Drawing.Color.Transparent
		Me.tkNeuralPitch.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkNeuralPitch.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkNeuralPitch.DefaultValue = 0
		Me.tkNeuralPitch.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tkNeuralPitch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkNeuralPitch.LargeChange = CType(5UI, UInteger)
		Me.tkNeuralPitch.Location = New System.Drawing.Point(15, 89)
		Me.tkNeuralPitch.Logaritmicity = 1.0!
		Me.tkNeuralPitch.Maximum = 60
		Me.tkNeuralPitch.Minimum = -60
		Me.tkNeuralPitch.Name = "tkNeuralPitch"
		Me.tkNeuralPitch.ShowTextAlways = True
		Me.tkNeuralPitch.Size = New System.Drawing.Size(160, 25)
		Me.tkNeuralPitch.SmallChange = CType(1UI, UInteger)
		Me.tkNeuralPitch.TabIndex = 100
		Me.tkNeuralPitch.TabStop = False
		Me.tkNeuralPitch.Text = "Pitch"
		Me.tkNeuralPitch.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkNeuralPitch.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkNeuralPitch.Value = 0
		'
		'tkNeuralSpeed
		'
		Me.tkNeuralSpeed.BackColor = System.Drawing.Color.Transparent
		Me.tkNeuralSpeed.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkNeuralSpeed.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkNeuralSpeed.DefaultValue = 0
		Me.tkNeuralSpeed.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tkNeuralSpeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkNeuralSpeed.LargeChange = CType(5UI, UInteger)
		Me.tkNeuralSpeed.Location = New System.Drawing.Point(15, 58)
		Me.tkNeuralSpeed.Logaritmicity = 1.0!
		Me.tkNeuralSpeed.Maximum = 60
		Me.tkNeuralSpeed.Minimum = -60
		Me.tkNeuralSpeed.Name = "tkNeuralSpeed"
		Me.tkNeuralSpeed.ShowTextAlways = True
		Me.tkNeuralSpeed.Size = New System.Drawing.Size(160, 25)
		Me.tkNeuralSpeed.SmallChange = CType(1UI, UInteger)
		Me.tkNeuralSpeed.TabIndex = 99
		Me.tkNeuralSpeed.TabStop = False
		Me.tkNeuralSpeed.Text = "Speed"
		Me.tkNeuralSpeed.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkNeuralSpeed.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkNeuralSpeed.Value = 0
		'
		'tkNeuralVolume
		'
		Me.tkNeuralVolume.BackColor = System.Drawing.Color.Transparent
		Me.tkNeuralVolume.BorderRoundRectSize = New System.Drawing.Size(8, 8)
		Me.tkNeuralVolume.ColorRectangleBorder = System.Drawing.Color.LightGray
		Me.tkNeuralVolume.DefaultValue = 100
		Me.tkNeuralVolume.Font = New System.Drawing.Font("Lucida Bright", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tkNeuralVolume.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.tkNeuralVolume.LargeChange = CType(5UI, UInteger)
		Me.tkNeuralVolume.Location = New System.Drawing.Point(15, 27)
		Me.tkNeuralVolume.Logaritmicity = 1.0!
		Me.tkNeuralVolume.Name = "tkNeuralVolume"
		Me.tkNeuralVolume.ShowTextAlways = True
		Me.tkNeuralVolume.Size = New System.Drawing.Size(160, 25)
		Me.tkNeuralVolume.SmallChange = CType(1UI, UInteger)
		Me.tkNeuralVolume.TabIndex = 98
		Me.tkNeuralVolume.TabStop = False
		Me.tkNeuralVolume.Text = "Volume"
		Me.tkNeuralVolume.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
		Me.tkNeuralVolume.ThumbRoundRectSize = New System.Drawing.Size(12, 12)
		Me.tkNeuralVolume.Value = 100
		'
		'Chk_MoreAiTools
		'
		Me.Chk_MoreAiTools.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Chk_MoreAiTools.Appearance = System.Windows.Forms.Appearance.Button
		Me.Chk_MoreAiTools.AutoCheck = False
		Me.Chk_MoreAiTools.BackColor = System.Drawing.Color.Moccasin
		Me.Chk_MoreAiTools.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
		Me.Chk_MoreAiTools.FlatAppearance.CheckedBackColor = System.Drawing.Color.Orange
		Me.Chk_MoreAiTools.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Chk_MoreAiTools.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_MoreAiTools.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.Chk_MoreAiTools.Location = New System.Drawing.Point(188, 540)
		Me.Chk_MoreAiTools.Name = "Chk_MoreAiTools"
		Me.Chk_MoreAiTools.Size = New System.Drawing.Size(111, 21)
		Me.Chk_MoreAiTools.TabIndex = 252
		Me.Chk_MoreAiTools.TabStop = False
		Me.Chk_MoreAiTools.Text = "More AI tools"
		Me.Chk_MoreAiTools.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Chk_MoreAiTools.UseVisualStyleBackColor = False
		'
		'Form1
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(999, 563)
		Me.Controls.Add(Me.Lbl_SrMessage)
		Me.Controls.Add(Me.Chk_MoreAiTools)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.StatusLabel)
		Me.Controls.Add(Me.Chk_OpenAiDevelopers)
		Me.Controls.Add(Me.Chk_OpenAiSite)
		Me.Controls.Add(Me.GroupBox_Chat)
		Me.Controls.Add(Me.StatusStrip1)
		Me.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.Black
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MinimumSize = New System.Drawing.Size(630, 340)
		Me.Name = "Form1"
		Me.Opacity = 0R
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "GalbeNo"
		Me.GroupBox_Chat.ResumeLayout(False)
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer1.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox5.ResumeLayout(False)
		Me.MenuStrip_Edit.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		Me.GroupBox7.ResumeLayout(False)
		Me.GroupBox7.PerformLayout()
		Me.GroupBox8.ResumeLayout(False)
		Me.GroupBox8.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
