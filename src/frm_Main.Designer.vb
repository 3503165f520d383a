Partial Class frm_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BewerkenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GebruikVoorCarmenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstellingenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgrammaOpDeVoorgrondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaswoordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaarschuwingBijStopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicentieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpnameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauzeRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.AudioSoundRecorder2 = New AudioSoundRecorder.AudioSoundRecorder()
        Me.AudioSoundRecorder1 = New AudioSoundRecorder.AudioSoundRecorder()
        Me.lbl_uur = New System.Windows.Forms.Label()
        Me.cmb_uur = New System.Windows.Forms.ComboBox()
        Me.DG_Items = New System.Windows.Forms.DataGridView()
        Me.Opt2VariabelNaamGedeelte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TblItemsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ItemPlannerServerDataSet = New Programma_Recorder.ItemPlannerServerDataSet()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lbl_UitzendDatum = New System.Windows.Forms.Label()
        Me.DTP_Uitzenddatum = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelDuration = New System.Windows.Forms.Label()
        Me.labelVuMeterRight = New System.Windows.Forms.Label()
        Me.labelVuMeterLeft = New System.Windows.Forms.Label()
        Me.chk_Autostart = New System.Windows.Forms.CheckBox()
        Me.But_Exit = New System.Windows.Forms.Button()
        Me.But_Pauze = New System.Windows.Forms.Button()
        Me.but_MinMax = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_ProgrammaNaam2 = New System.Windows.Forms.Label()
        Me.lbl_ProgrammaNaam = New System.Windows.Forms.Label()
        Me.But_Stop = New System.Windows.Forms.Button()
        Me.but_Record = New System.Windows.Forms.Button()
        Me.Lbl_evaluatie2 = New System.Windows.Forms.Label()
        Me.lbl_Evaluatie = New System.Windows.Forms.Label()
        Me.txt_uur = New System.Windows.Forms.TextBox()
        Me.TabSettings = New System.Windows.Forms.TabControl()
        Me.TP_Parameters = New System.Windows.Forms.TabPage()
        Me.UD_Target = New System.Windows.Forms.NumericUpDown()
        Me.UD_Min = New System.Windows.Forms.NumericUpDown()
        Me.UD_Versterking = New System.Windows.Forms.NumericUpDown()
        Me.lbl_AudioSettings = New System.Windows.Forms.Label()
        Me.lbl_StilteDetectie = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_SilenceLenght = New System.Windows.Forms.Label()
        Me.lbl_Threshold = New System.Windows.Forms.Label()
        Me.UDThreshold = New System.Windows.Forms.NumericUpDown()
        Me.UDSilenceLength = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_Bitrate = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.chk_AutoGain = New System.Windows.Forms.CheckBox()
        Me.TP_Settings = New System.Windows.Forms.TabPage()
        Me.RB_AudioTypeWave = New System.Windows.Forms.RadioButton()
        Me.RB_AudioTypeMP3 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.But_CarmenDir = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.but_Logdir = New System.Windows.Forms.Button()
        Me.chkUseUitzendDatum = New System.Windows.Forms.CheckBox()
        Me.lbl_CarmenDir = New System.Windows.Forms.Label()
        Me.lbl_OpnameDir = New System.Windows.Forms.Label()
        Me.TP_Geluidskaart = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_DevSource = New System.Windows.Forms.ComboBox()
        Me.cmb_DevInput = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TblItemsTableAdapter = New Programma_Recorder.ItemPlannerServerDataSetTableAdapters.tblItemsTableAdapter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DG_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemPlannerServerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabSettings.SuspendLayout()
        Me.TP_Parameters.SuspendLayout()
        CType(Me.UD_Target, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UD_Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UD_Versterking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDSilenceLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Settings.SuspendLayout()
        Me.TP_Geluidskaart.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = """Kies een directory"""
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.OpnameToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatabaseToolStripMenuItem, Me.InstellingenToolStripMenuItem, Me.ProgrammaOpDeVoorgrondToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BewerkenToolStripMenuItem, Me.GebruikVoorCarmenToolStripMenuItem})
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.DatabaseToolStripMenuItem.Text = "Database"
        '
        'BewerkenToolStripMenuItem
        '
        Me.BewerkenToolStripMenuItem.Name = "BewerkenToolStripMenuItem"
        Me.BewerkenToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.BewerkenToolStripMenuItem.Text = "Bewerken"
        '
        'GebruikVoorCarmenToolStripMenuItem
        '
        Me.GebruikVoorCarmenToolStripMenuItem.CheckOnClick = True
        Me.GebruikVoorCarmenToolStripMenuItem.Name = "GebruikVoorCarmenToolStripMenuItem"
        Me.GebruikVoorCarmenToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.GebruikVoorCarmenToolStripMenuItem.Text = "Gebruik voor Carmen"
        '
        'InstellingenToolStripMenuItem
        '
        Me.InstellingenToolStripMenuItem.CheckOnClick = True
        Me.InstellingenToolStripMenuItem.Name = "InstellingenToolStripMenuItem"
        Me.InstellingenToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.InstellingenToolStripMenuItem.Text = "Instellingen"
        '
        'ProgrammaOpDeVoorgrondToolStripMenuItem
        '
        Me.ProgrammaOpDeVoorgrondToolStripMenuItem.Checked = True
        Me.ProgrammaOpDeVoorgrondToolStripMenuItem.CheckOnClick = True
        Me.ProgrammaOpDeVoorgrondToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ProgrammaOpDeVoorgrondToolStripMenuItem.Name = "ProgrammaOpDeVoorgrondToolStripMenuItem"
        Me.ProgrammaOpDeVoorgrondToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ProgrammaOpDeVoorgrondToolStripMenuItem.Text = "Programma op de voorgrond"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(226, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaswoordToolStripMenuItem, Me.WaarschuwingBijStopToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'PaswoordToolStripMenuItem
        '
        Me.PaswoordToolStripMenuItem.Name = "PaswoordToolStripMenuItem"
        Me.PaswoordToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.PaswoordToolStripMenuItem.Text = "Paswoord"
        '
        'WaarschuwingBijStopToolStripMenuItem
        '
        Me.WaarschuwingBijStopToolStripMenuItem.Checked = True
        Me.WaarschuwingBijStopToolStripMenuItem.CheckOnClick = True
        Me.WaarschuwingBijStopToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WaarschuwingBijStopToolStripMenuItem.Name = "WaarschuwingBijStopToolStripMenuItem"
        Me.WaarschuwingBijStopToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.WaarschuwingBijStopToolStripMenuItem.Text = "Waarschuwing bij Stop"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LicentieToolStripMenuItem, Me.ErrorLogToolStripMenuItem, Me.HistoryToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'LicentieToolStripMenuItem
        '
        Me.LicentieToolStripMenuItem.Name = "LicentieToolStripMenuItem"
        Me.LicentieToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LicentieToolStripMenuItem.Text = "Licentie"
        '
        'ErrorLogToolStripMenuItem
        '
        Me.ErrorLogToolStripMenuItem.Name = "ErrorLogToolStripMenuItem"
        Me.ErrorLogToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ErrorLogToolStripMenuItem.Text = "Error Log"
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OpnameToolStripMenuItem
        '
        Me.OpnameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartRecordToolStripMenuItem, Me.PauzeRecordToolStripMenuItem, Me.StopRecordToolStripMenuItem})
        Me.OpnameToolStripMenuItem.Name = "OpnameToolStripMenuItem"
        Me.OpnameToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.OpnameToolStripMenuItem.Text = "Opname"
        '
        'StartRecordToolStripMenuItem
        '
        Me.StartRecordToolStripMenuItem.Name = "StartRecordToolStripMenuItem"
        Me.StartRecordToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.StartRecordToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StartRecordToolStripMenuItem.Text = "Record"
        '
        'PauzeRecordToolStripMenuItem
        '
        Me.PauzeRecordToolStripMenuItem.Name = "PauzeRecordToolStripMenuItem"
        Me.PauzeRecordToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PauzeRecordToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PauzeRecordToolStripMenuItem.Text = "Pauze"
        '
        'StopRecordToolStripMenuItem
        '
        Me.StopRecordToolStripMenuItem.Name = "StopRecordToolStripMenuItem"
        Me.StopRecordToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.StopRecordToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StopRecordToolStripMenuItem.Text = "Stop"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(341, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Programma:"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.AudioSoundRecorder2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.AudioSoundRecorder1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl_uur)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmb_uur)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DG_Items)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl_UitzendDatum)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DTP_Uitzenddatum)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lbl_evaluatie2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl_Evaluatie)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txt_uur)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabSettings)
        Me.SplitContainer1.Size = New System.Drawing.Size(884, 577)
        Me.SplitContainer1.SplitterDistance = 355
        Me.SplitContainer1.TabIndex = 87
        '
        'AudioSoundRecorder2
        '
        Me.AudioSoundRecorder2.EncodeAacCustomString = Nothing
        Me.AudioSoundRecorder2.EncodeAacMode = CType(0, AudioSoundRecorder.enumAacEncodeModes)
        Me.AudioSoundRecorder2.EncodeAacQuality = 0!
        Me.AudioSoundRecorder2.EncodeAacWrapInMP4 = False
        Me.AudioSoundRecorder2.EncodeFormatForCdRipping = CType(1, AudioSoundRecorder.enumEncodingFormats)
        Me.AudioSoundRecorder2.EncodeFormatForExporting = CType(1, AudioSoundRecorder.enumEncodingFormats)
        Me.AudioSoundRecorder2.EncodeFormatForRecording = CType(1, AudioSoundRecorder.enumEncodingFormats)
        Me.AudioSoundRecorder2.EncodeMp3ABR = 0
        Me.AudioSoundRecorder2.EncodeMp3CBR = 0
        Me.AudioSoundRecorder2.EncodeMp3CustomString = Nothing
        Me.AudioSoundRecorder2.EncodeMp3Downmix = False
        Me.AudioSoundRecorder2.EncodeMp3Mode = CType(0, AudioSoundRecorder.enumMp3EncodeModes)
        Me.AudioSoundRecorder2.EncodeMp3Presets = CType(0, AudioSoundRecorder.enumMp3EncodePresets)
        Me.AudioSoundRecorder2.EncodeOggBitrate = -1
        Me.AudioSoundRecorder2.EncodeOggCustomString = ""
        Me.AudioSoundRecorder2.EncodeOggDownmix = False
        Me.AudioSoundRecorder2.EncodeOggMode = CType(0, AudioSoundRecorder.enumOggEncodeModes)
        Me.AudioSoundRecorder2.EncodeOggQuality = 3.0!
        Me.AudioSoundRecorder2.EncodeOggResampleFreq = -1
        Me.AudioSoundRecorder2.EncodeWmaCBR = -1
        Me.AudioSoundRecorder2.EncodeWmaMode = CType(0, AudioSoundRecorder.enumWmaEncodeModes)
        Me.AudioSoundRecorder2.EncodeWmaVBRQuality = 100
        Me.AudioSoundRecorder2.Location = New System.Drawing.Point(341, 338)
        Me.AudioSoundRecorder2.Name = "AudioSoundRecorder2"
        Me.AudioSoundRecorder2.SilenceThreshold = CType(0, Short)
        Me.AudioSoundRecorder2.Size = New System.Drawing.Size(48, 48)
        Me.AudioSoundRecorder2.TabIndex = 98
        '
        'AudioSoundRecorder1
        '
        Me.AudioSoundRecorder1.EncodeAacCustomString = Nothing
        Me.AudioSoundRecorder1.EncodeAacMode = CType(0, AudioSoundRecorder.enumAacEncodeModes)
        Me.AudioSoundRecorder1.EncodeAacQuality = 0!
        Me.AudioSoundRecorder1.EncodeAacWrapInMP4 = False
        Me.AudioSoundRecorder1.EncodeFormatForCdRipping = CType(1, AudioSoundRecorder.enumEncodingFormats)
        Me.AudioSoundRecorder1.EncodeFormatForExporting = CType(1, AudioSoundRecorder.enumEncodingFormats)
        Me.AudioSoundRecorder1.EncodeFormatForRecording = CType(1, AudioSoundRecorder.enumEncodingFormats)
        Me.AudioSoundRecorder1.EncodeMp3ABR = 0
        Me.AudioSoundRecorder1.EncodeMp3CBR = 0
        Me.AudioSoundRecorder1.EncodeMp3CustomString = Nothing
        Me.AudioSoundRecorder1.EncodeMp3Downmix = False
        Me.AudioSoundRecorder1.EncodeMp3Mode = CType(0, AudioSoundRecorder.enumMp3EncodeModes)
        Me.AudioSoundRecorder1.EncodeMp3Presets = CType(0, AudioSoundRecorder.enumMp3EncodePresets)
        Me.AudioSoundRecorder1.EncodeOggBitrate = -1
        Me.AudioSoundRecorder1.EncodeOggCustomString = ""
        Me.AudioSoundRecorder1.EncodeOggDownmix = False
        Me.AudioSoundRecorder1.EncodeOggMode = CType(0, AudioSoundRecorder.enumOggEncodeModes)
        Me.AudioSoundRecorder1.EncodeOggQuality = 3.0!
        Me.AudioSoundRecorder1.EncodeOggResampleFreq = -1
        Me.AudioSoundRecorder1.EncodeWmaCBR = -1
        Me.AudioSoundRecorder1.EncodeWmaMode = CType(0, AudioSoundRecorder.enumWmaEncodeModes)
        Me.AudioSoundRecorder1.EncodeWmaVBRQuality = 100
        Me.AudioSoundRecorder1.Location = New System.Drawing.Point(260, 293)
        Me.AudioSoundRecorder1.Name = "AudioSoundRecorder1"
        Me.AudioSoundRecorder1.SilenceThreshold = CType(0, Short)
        Me.AudioSoundRecorder1.Size = New System.Drawing.Size(48, 48)
        Me.AudioSoundRecorder1.TabIndex = 97
        '
        'lbl_uur
        '
        Me.lbl_uur.AutoSize = True
        Me.lbl_uur.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_uur.Location = New System.Drawing.Point(550, 280)
        Me.lbl_uur.Name = "lbl_uur"
        Me.lbl_uur.Size = New System.Drawing.Size(30, 13)
        Me.lbl_uur.TabIndex = 95
        Me.lbl_uur.Text = "Uur:"
        '
        'cmb_uur
        '
        Me.cmb_uur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_uur.FormattingEnabled = True
        Me.cmb_uur.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cmb_uur.Location = New System.Drawing.Point(553, 300)
        Me.cmb_uur.MaxDropDownItems = 12
        Me.cmb_uur.Name = "cmb_uur"
        Me.cmb_uur.Size = New System.Drawing.Size(63, 21)
        Me.cmb_uur.TabIndex = 94
        '
        'DG_Items
        '
        Me.DG_Items.AllowUserToAddRows = False
        Me.DG_Items.AllowUserToDeleteRows = False
        Me.DG_Items.AllowUserToOrderColumns = True
        Me.DG_Items.AutoGenerateColumns = False
        Me.DG_Items.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Items.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Opt2VariabelNaamGedeelte, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.IDDataGridViewTextBoxColumn})
        Me.DG_Items.DataSource = Me.TblItemsBindingSource
        Me.DG_Items.Location = New System.Drawing.Point(341, 23)
        Me.DG_Items.MultiSelect = False
        Me.DG_Items.Name = "DG_Items"
        Me.DG_Items.ReadOnly = True
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Gold
        Me.DG_Items.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Items.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Items.Size = New System.Drawing.Size(548, 254)
        Me.DG_Items.TabIndex = 93
        '
        'Opt2VariabelNaamGedeelte
        '
        Me.Opt2VariabelNaamGedeelte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Opt2VariabelNaamGedeelte.DataPropertyName = "Opt2VariabelNaamGedeelte"
        Me.Opt2VariabelNaamGedeelte.HeaderText = "Uren"
        Me.Opt2VariabelNaamGedeelte.Name = "Opt2VariabelNaamGedeelte"
        Me.Opt2VariabelNaamGedeelte.ReadOnly = True
        Me.Opt2VariabelNaamGedeelte.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Naam"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Naam"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 59
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Opt2Directory"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Directory"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Opt2VastNaamGedeelte"
        Me.DataGridViewTextBoxColumn3.HeaderText = "VastNaam Gedeelte"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Opt2FormatGedeelte"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Format"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Opt2VariabelNaamGedeelte"
        Me.DataGridViewTextBoxColumn5.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Aantal Uitzendingen"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.ToolTipText = "Aantal Uitzendingen"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDDataGridViewTextBoxColumn.Visible = False
        '
        'TblItemsBindingSource
        '
        Me.TblItemsBindingSource.AllowNew = False
        Me.TblItemsBindingSource.DataMember = "tblItems"
        Me.TblItemsBindingSource.DataSource = Me.ItemPlannerServerDataSet
        '
        'ItemPlannerServerDataSet
        '
        Me.ItemPlannerServerDataSet.DataSetName = "ItemPlannerServerDataSet"
        Me.ItemPlannerServerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.RoyalBlue
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Uitleg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Gold
        Me.TextBox1.Location = New System.Drawing.Point(622, 280)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(267, 77)
        Me.TextBox1.TabIndex = 92
        Me.TextBox1.Text = My.MySettings.Default.Uitleg
        '
        'lbl_UitzendDatum
        '
        Me.lbl_UitzendDatum.AutoSize = True
        Me.lbl_UitzendDatum.DataBindings.Add(New System.Windows.Forms.Binding("Visible", My.MySettings.Default, "UseUitzendDatum", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.lbl_UitzendDatum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UitzendDatum.Location = New System.Drawing.Point(338, 280)
        Me.lbl_UitzendDatum.Name = "lbl_UitzendDatum"
        Me.lbl_UitzendDatum.Size = New System.Drawing.Size(94, 13)
        Me.lbl_UitzendDatum.TabIndex = 91
        Me.lbl_UitzendDatum.Text = "Uitzend Datum:"
        Me.lbl_UitzendDatum.Visible = My.MySettings.Default.UseUitzendDatum
        '
        'DTP_Uitzenddatum
        '
        Me.DTP_Uitzenddatum.DataBindings.Add(New System.Windows.Forms.Binding("Visible", My.MySettings.Default, "UseUitzendDatum", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.DTP_Uitzenddatum.Location = New System.Drawing.Point(341, 299)
        Me.DTP_Uitzenddatum.Name = "DTP_Uitzenddatum"
        Me.DTP_Uitzenddatum.Size = New System.Drawing.Size(180, 21)
        Me.DTP_Uitzenddatum.TabIndex = 90
        Me.DTP_Uitzenddatum.Visible = My.MySettings.Default.UseUitzendDatum
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelDuration)
        Me.GroupBox1.Controls.Add(Me.labelVuMeterRight)
        Me.GroupBox1.Controls.Add(Me.labelVuMeterLeft)
        Me.GroupBox1.Controls.Add(Me.chk_Autostart)
        Me.GroupBox1.Controls.Add(Me.But_Exit)
        Me.GroupBox1.Controls.Add(Me.But_Pauze)
        Me.GroupBox1.Controls.Add(Me.but_MinMax)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lbl_ProgrammaNaam2)
        Me.GroupBox1.Controls.Add(Me.lbl_ProgrammaNaam)
        Me.GroupBox1.Controls.Add(Me.But_Stop)
        Me.GroupBox1.Controls.Add(Me.but_Record)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 277)
        Me.GroupBox1.TabIndex = 89
        Me.GroupBox1.TabStop = False
        '
        'LabelDuration
        '
        Me.LabelDuration.BackColor = System.Drawing.Color.Black
        Me.LabelDuration.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDuration.ForeColor = System.Drawing.Color.Gold
        Me.LabelDuration.Location = New System.Drawing.Point(113, 17)
        Me.LabelDuration.Name = "LabelDuration"
        Me.LabelDuration.Size = New System.Drawing.Size(139, 39)
        Me.LabelDuration.TabIndex = 92
        Me.LabelDuration.Text = "00:00:00"
        '
        'labelVuMeterRight
        '
        Me.labelVuMeterRight.BackColor = System.Drawing.Color.Black
        Me.labelVuMeterRight.Location = New System.Drawing.Point(12, 191)
        Me.labelVuMeterRight.Name = "labelVuMeterRight"
        Me.labelVuMeterRight.Size = New System.Drawing.Size(295, 15)
        Me.labelVuMeterRight.TabIndex = 90
        Me.labelVuMeterRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.labelVuMeterRight.Visible = False
        '
        'labelVuMeterLeft
        '
        Me.labelVuMeterLeft.BackColor = System.Drawing.Color.Black
        Me.labelVuMeterLeft.Location = New System.Drawing.Point(12, 176)
        Me.labelVuMeterLeft.Name = "labelVuMeterLeft"
        Me.labelVuMeterLeft.Size = New System.Drawing.Size(295, 15)
        Me.labelVuMeterLeft.TabIndex = 89
        Me.labelVuMeterLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.labelVuMeterLeft.Visible = False
        '
        'chk_Autostart
        '
        Me.chk_Autostart.AutoSize = True
        Me.chk_Autostart.Checked = My.MySettings.Default.UseAUtostart
        Me.chk_Autostart.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UseAUtostart", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chk_Autostart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Autostart.Location = New System.Drawing.Point(12, 128)
        Me.chk_Autostart.Name = "chk_Autostart"
        Me.chk_Autostart.Size = New System.Drawing.Size(170, 17)
        Me.chk_Autostart.TabIndex = 88
        Me.chk_Autostart.Text = "Autostart / Stiltedetectie"
        Me.chk_Autostart.UseVisualStyleBackColor = True
        '
        'But_Exit
        '
        Me.But_Exit.Location = New System.Drawing.Point(12, 16)
        Me.But_Exit.Name = "But_Exit"
        Me.But_Exit.Size = New System.Drawing.Size(92, 40)
        Me.But_Exit.TabIndex = 85
        Me.But_Exit.Text = "Exit"
        Me.But_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.But_Exit.UseVisualStyleBackColor = True
        '
        'But_Pauze
        '
        Me.But_Pauze.Image = My.Resources.Resources.pause
        Me.But_Pauze.Location = New System.Drawing.Point(119, 76)
        Me.But_Pauze.Name = "But_Pauze"
        Me.But_Pauze.Size = New System.Drawing.Size(92, 40)
        Me.But_Pauze.TabIndex = 82
        Me.But_Pauze.Text = "Pauze"
        Me.But_Pauze.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.But_Pauze.UseVisualStyleBackColor = True
        '
        'but_MinMax
        '
        Me.but_MinMax.AutoEllipsis = True
        Me.but_MinMax.Location = New System.Drawing.Point(270, 23)
        Me.but_MinMax.Name = "but_MinMax"
        Me.but_MinMax.Size = New System.Drawing.Size(52, 28)
        Me.but_MinMax.TabIndex = 81
        Me.but_MinMax.Text = "<< >>"
        Me.but_MinMax.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 79
        Me.Label13.Text = "Filenaam:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_ProgrammaNaam2
        '
        Me.lbl_ProgrammaNaam2.AutoSize = True
        Me.lbl_ProgrammaNaam2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProgrammaNaam2.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_ProgrammaNaam2.Location = New System.Drawing.Point(9, 254)
        Me.lbl_ProgrammaNaam2.Name = "lbl_ProgrammaNaam2"
        Me.lbl_ProgrammaNaam2.Size = New System.Drawing.Size(109, 13)
        Me.lbl_ProgrammaNaam2.TabIndex = 78
        Me.lbl_ProgrammaNaam2.Text = "Programma Naam"
        '
        'lbl_ProgrammaNaam
        '
        Me.lbl_ProgrammaNaam.AutoSize = True
        Me.lbl_ProgrammaNaam.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProgrammaNaam.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_ProgrammaNaam.Location = New System.Drawing.Point(9, 228)
        Me.lbl_ProgrammaNaam.Name = "lbl_ProgrammaNaam"
        Me.lbl_ProgrammaNaam.Size = New System.Drawing.Size(109, 13)
        Me.lbl_ProgrammaNaam.TabIndex = 18
        Me.lbl_ProgrammaNaam.Text = "Programma Naam"
        '
        'But_Stop
        '
        Me.But_Stop.Image = My.Resources.Resources.stopKnop
        Me.But_Stop.Location = New System.Drawing.Point(226, 76)
        Me.But_Stop.Name = "But_Stop"
        Me.But_Stop.Size = New System.Drawing.Size(92, 40)
        Me.But_Stop.TabIndex = 14
        Me.But_Stop.Text = "Stop"
        Me.But_Stop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.But_Stop.UseVisualStyleBackColor = True
        '
        'but_Record
        '
        Me.but_Record.Image = My.Resources.Resources.record
        Me.but_Record.Location = New System.Drawing.Point(12, 76)
        Me.but_Record.Name = "but_Record"
        Me.but_Record.Size = New System.Drawing.Size(92, 40)
        Me.but_Record.TabIndex = 13
        Me.but_Record.Text = "Record"
        Me.but_Record.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.but_Record.UseVisualStyleBackColor = True
        '
        'Lbl_evaluatie2
        '
        Me.Lbl_evaluatie2.AutoEllipsis = True
        Me.Lbl_evaluatie2.AutoSize = True
        Me.Lbl_evaluatie2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_evaluatie2.ForeColor = System.Drawing.Color.Red
        Me.Lbl_evaluatie2.Location = New System.Drawing.Point(53, 317)
        Me.Lbl_evaluatie2.Name = "Lbl_evaluatie2"
        Me.Lbl_evaluatie2.Size = New System.Drawing.Size(173, 25)
        Me.Lbl_evaluatie2.TabIndex = 88
        Me.Lbl_evaluatie2.Text = "EvaluatieVersie"
        Me.Lbl_evaluatie2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Evaluatie
        '
        Me.lbl_Evaluatie.AutoEllipsis = True
        Me.lbl_Evaluatie.AutoSize = True
        Me.lbl_Evaluatie.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Evaluatie.ForeColor = System.Drawing.Color.Red
        Me.lbl_Evaluatie.Location = New System.Drawing.Point(53, 289)
        Me.lbl_Evaluatie.Name = "lbl_Evaluatie"
        Me.lbl_Evaluatie.Size = New System.Drawing.Size(173, 25)
        Me.lbl_Evaluatie.TabIndex = 87
        Me.lbl_Evaluatie.Text = "EvaluatieVersie"
        Me.lbl_Evaluatie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_uur
        '
        Me.txt_uur.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.txt_uur.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblItemsBindingSource, "Opt2VariabelNaamGedeelte", True))
        Me.txt_uur.Location = New System.Drawing.Point(622, 336)
        Me.txt_uur.Name = "txt_uur"
        Me.txt_uur.ReadOnly = True
        Me.txt_uur.Size = New System.Drawing.Size(63, 21)
        Me.txt_uur.TabIndex = 96
        Me.txt_uur.TabStop = False
        '
        'TabSettings
        '
        Me.TabSettings.Controls.Add(Me.TP_Parameters)
        Me.TabSettings.Controls.Add(Me.TP_Settings)
        Me.TabSettings.Controls.Add(Me.TP_Geluidskaart)
        Me.TabSettings.Location = New System.Drawing.Point(340, 8)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.SelectedIndex = 0
        Me.TabSettings.Size = New System.Drawing.Size(545, 185)
        Me.TabSettings.TabIndex = 24
        '
        'TP_Parameters
        '
        Me.TP_Parameters.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Parameters.Controls.Add(Me.UD_Target)
        Me.TP_Parameters.Controls.Add(Me.UD_Min)
        Me.TP_Parameters.Controls.Add(Me.UD_Versterking)
        Me.TP_Parameters.Controls.Add(Me.lbl_AudioSettings)
        Me.TP_Parameters.Controls.Add(Me.lbl_StilteDetectie)
        Me.TP_Parameters.Controls.Add(Me.Label15)
        Me.TP_Parameters.Controls.Add(Me.lbl_SilenceLenght)
        Me.TP_Parameters.Controls.Add(Me.lbl_Threshold)
        Me.TP_Parameters.Controls.Add(Me.UDThreshold)
        Me.TP_Parameters.Controls.Add(Me.UDSilenceLength)
        Me.TP_Parameters.Controls.Add(Me.Label9)
        Me.TP_Parameters.Controls.Add(Me.cmb_Bitrate)
        Me.TP_Parameters.Controls.Add(Me.Label10)
        Me.TP_Parameters.Controls.Add(Me.Label8)
        Me.TP_Parameters.Controls.Add(Me.Label7)
        Me.TP_Parameters.Controls.Add(Me.Label6)
        Me.TP_Parameters.Controls.Add(Me.Label5)
        Me.TP_Parameters.Controls.Add(Me.Label4)
        Me.TP_Parameters.Controls.Add(Me.Label3)
        Me.TP_Parameters.Controls.Add(Me.TrackBar1)
        Me.TP_Parameters.Controls.Add(Me.chk_AutoGain)
        Me.TP_Parameters.Location = New System.Drawing.Point(4, 22)
        Me.TP_Parameters.Name = "TP_Parameters"
        Me.TP_Parameters.Size = New System.Drawing.Size(537, 159)
        Me.TP_Parameters.TabIndex = 2
        Me.TP_Parameters.Text = "Parameters"
        '
        'UD_Target
        '
        ' Enabled and Visible only follow the settings: under Mono a modal dialog disables the form,
        ' and a binding that wrote back would store that in the settings.
        Me.UD_Target.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "AutoGain", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.UD_Target.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Rec_LevelTarget", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UD_Target.Enabled = My.MySettings.Default.AutoGain
        Me.UD_Target.Location = New System.Drawing.Point(258, 25)
        Me.UD_Target.Name = "UD_Target"
        Me.UD_Target.Size = New System.Drawing.Size(46, 21)
        Me.UD_Target.TabIndex = 113
        Me.UD_Target.Value = My.MySettings.Default.Rec_LevelTarget
        '
        'UD_Min
        '
        Me.UD_Min.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Rec_LevelLow", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UD_Min.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "AutoGain", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.UD_Min.Enabled = My.MySettings.Default.AutoGain
        Me.UD_Min.Location = New System.Drawing.Point(258, 53)
        Me.UD_Min.Name = "UD_Min"
        Me.UD_Min.Size = New System.Drawing.Size(46, 21)
        Me.UD_Min.TabIndex = 112
        Me.UD_Min.Value = My.MySettings.Default.Rec_LevelLow
        '
        'UD_Versterking
        '
        Me.UD_Versterking.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Versterking", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UD_Versterking.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "AutoGain", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.UD_Versterking.Enabled = My.MySettings.Default.AutoGain
        Me.UD_Versterking.Location = New System.Drawing.Point(258, 83)
        Me.UD_Versterking.Name = "UD_Versterking"
        Me.UD_Versterking.Size = New System.Drawing.Size(46, 21)
        Me.UD_Versterking.TabIndex = 111
        Me.UD_Versterking.Value = My.MySettings.Default.Versterking
        '
        'lbl_AudioSettings
        '
        Me.lbl_AudioSettings.AutoSize = True
        Me.lbl_AudioSettings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AudioSettings.Location = New System.Drawing.Point(224, 7)
        Me.lbl_AudioSettings.Name = "lbl_AudioSettings"
        Me.lbl_AudioSettings.Size = New System.Drawing.Size(89, 13)
        Me.lbl_AudioSettings.TabIndex = 108
        Me.lbl_AudioSettings.Text = "Audio Settings"
        '
        'lbl_StilteDetectie
        '
        Me.lbl_StilteDetectie.AutoSize = True
        Me.lbl_StilteDetectie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_StilteDetectie.Location = New System.Drawing.Point(45, 7)
        Me.lbl_StilteDetectie.Name = "lbl_StilteDetectie"
        Me.lbl_StilteDetectie.Size = New System.Drawing.Size(88, 13)
        Me.lbl_StilteDetectie.TabIndex = 107
        Me.lbl_StilteDetectie.Text = "Stilte Detectie"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(132, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "mSec"
        '
        'lbl_SilenceLenght
        '
        Me.lbl_SilenceLenght.AutoSize = True
        Me.lbl_SilenceLenght.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SilenceLenght.Location = New System.Drawing.Point(35, 58)
        Me.lbl_SilenceLenght.Name = "lbl_SilenceLenght"
        Me.lbl_SilenceLenght.Size = New System.Drawing.Size(46, 13)
        Me.lbl_SilenceLenght.TabIndex = 98
        Me.lbl_SilenceLenght.Text = "Lengte"
        '
        'lbl_Threshold
        '
        Me.lbl_Threshold.AutoSize = True
        Me.lbl_Threshold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Threshold.Location = New System.Drawing.Point(18, 30)
        Me.lbl_Threshold.Name = "lbl_Threshold"
        Me.lbl_Threshold.Size = New System.Drawing.Size(63, 13)
        Me.lbl_Threshold.TabIndex = 97
        Me.lbl_Threshold.Text = "Threshold"
        '
        'UDThreshold
        '
        Me.UDThreshold.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseAUtostart", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.UDThreshold.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "SilenceThreshold", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UDThreshold.Enabled = My.MySettings.Default.UseAUtostart
        Me.UDThreshold.Location = New System.Drawing.Point(87, 28)
        Me.UDThreshold.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.UDThreshold.Name = "UDThreshold"
        Me.UDThreshold.Size = New System.Drawing.Size(46, 21)
        Me.UDThreshold.TabIndex = 95
        Me.UDThreshold.Value = My.MySettings.Default.SilenceThreshold
        '
        'UDSilenceLength
        '
        Me.UDSilenceLength.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseAUtostart", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.UDSilenceLength.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "SilenceLength", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UDSilenceLength.Enabled = My.MySettings.Default.UseAUtostart
        Me.UDSilenceLength.Location = New System.Drawing.Point(87, 56)
        Me.UDSilenceLength.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.UDSilenceLength.Name = "UDSilenceLength"
        Me.UDSilenceLength.Size = New System.Drawing.Size(46, 21)
        Me.UDSilenceLength.TabIndex = 96
        Me.UDSilenceLength.Value = My.MySettings.Default.SilenceLength
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(334, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 94
        Me.Label9.Text = "kbits"
        '
        'cmb_Bitrate
        '
        Me.cmb_Bitrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Bitrate.FormattingEnabled = True
        Me.cmb_Bitrate.Items.AddRange(New Object() {"96", "128", "192", "256"})
        Me.cmb_Bitrate.Location = New System.Drawing.Point(258, 113)
        Me.cmb_Bitrate.Name = "cmb_Bitrate"
        Me.cmb_Bitrate.Size = New System.Drawing.Size(70, 21)
        Me.cmb_Bitrate.TabIndex = 78
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(206, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 76
        Me.Label10.Text = "Bitrate"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(303, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(303, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(303, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "%"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(179, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Versterking"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(162, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Target Volume"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(192, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Min Level"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(343, 52)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(192, 45)
        Me.TrackBar1.TabIndex = 16
        Me.TrackBar1.TickFrequency = 10
        '
        'chk_AutoGain
        '
        Me.chk_AutoGain.AutoSize = True
        Me.chk_AutoGain.Checked = My.MySettings.Default.AutoGain
        Me.chk_AutoGain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AutoGain.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutoGain", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chk_AutoGain.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_AutoGain.Location = New System.Drawing.Point(343, 26)
        Me.chk_AutoGain.Name = "chk_AutoGain"
        Me.chk_AutoGain.Size = New System.Drawing.Size(137, 17)
        Me.chk_AutoGain.TabIndex = 15
        Me.chk_AutoGain.Text = "Auto Record Niveau"
        Me.chk_AutoGain.UseVisualStyleBackColor = True
        '
        'TP_Settings
        '
        Me.TP_Settings.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Settings.Controls.Add(Me.RB_AudioTypeWave)
        Me.TP_Settings.Controls.Add(Me.RB_AudioTypeMP3)
        Me.TP_Settings.Controls.Add(Me.Label14)
        Me.TP_Settings.Controls.Add(Me.But_CarmenDir)
        Me.TP_Settings.Controls.Add(Me.Label12)
        Me.TP_Settings.Controls.Add(Me.but_Logdir)
        Me.TP_Settings.Controls.Add(Me.chkUseUitzendDatum)
        Me.TP_Settings.Controls.Add(Me.lbl_CarmenDir)
        Me.TP_Settings.Controls.Add(Me.lbl_OpnameDir)
        Me.TP_Settings.Location = New System.Drawing.Point(4, 22)
        Me.TP_Settings.Name = "TP_Settings"
        Me.TP_Settings.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Settings.Size = New System.Drawing.Size(537, 159)
        Me.TP_Settings.TabIndex = 0
        Me.TP_Settings.Text = "Settings"
        '
        'RB_AudioTypeWave
        '
        Me.RB_AudioTypeWave.AutoSize = True
        Me.RB_AudioTypeWave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_AudioTypeWave.Location = New System.Drawing.Point(315, 70)
        Me.RB_AudioTypeWave.Name = "RB_AudioTypeWave"
        Me.RB_AudioTypeWave.Size = New System.Drawing.Size(57, 17)
        Me.RB_AudioTypeWave.TabIndex = 84
        Me.RB_AudioTypeWave.Text = "Wave"
        Me.RB_AudioTypeWave.UseVisualStyleBackColor = True
        '
        'RB_AudioTypeMP3
        '
        Me.RB_AudioTypeMP3.AutoSize = True
        Me.RB_AudioTypeMP3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_AudioTypeMP3.Location = New System.Drawing.Point(249, 70)
        Me.RB_AudioTypeMP3.Name = "RB_AudioTypeMP3"
        Me.RB_AudioTypeMP3.Size = New System.Drawing.Size(49, 17)
        Me.RB_AudioTypeMP3.TabIndex = 83
        Me.RB_AudioTypeMP3.Text = "MP3"
        Me.RB_AudioTypeMP3.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Database Dir"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'But_CarmenDir
        '
        Me.But_CarmenDir.Location = New System.Drawing.Point(85, 67)
        Me.But_CarmenDir.Name = "But_CarmenDir"
        Me.But_CarmenDir.Size = New System.Drawing.Size(37, 22)
        Me.But_CarmenDir.TabIndex = 79
        Me.But_CarmenDir.Text = "[...]"
        Me.But_CarmenDir.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 26)
        Me.Label12.TabIndex = 77
        Me.Label12.Text = "Opname Dir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lokaal"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'but_Logdir
        '
        Me.but_Logdir.Location = New System.Drawing.Point(85, 16)
        Me.but_Logdir.Name = "but_Logdir"
        Me.but_Logdir.Size = New System.Drawing.Size(37, 22)
        Me.but_Logdir.TabIndex = 76
        Me.but_Logdir.Text = "[...]"
        Me.but_Logdir.UseVisualStyleBackColor = True
        '
        'chkUseUitzendDatum
        '
        Me.chkUseUitzendDatum.AutoSize = True
        Me.chkUseUitzendDatum.Checked = My.MySettings.Default.UseUitzendDatum
        Me.chkUseUitzendDatum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseUitzendDatum.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UseUitzendDatum", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkUseUitzendDatum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseUitzendDatum.Location = New System.Drawing.Point(247, 20)
        Me.chkUseUitzendDatum.Name = "chkUseUitzendDatum"
        Me.chkUseUitzendDatum.Size = New System.Drawing.Size(141, 17)
        Me.chkUseUitzendDatum.TabIndex = 82
        Me.chkUseUitzendDatum.Text = "Toon Uitzend Datum"
        Me.chkUseUitzendDatum.UseVisualStyleBackColor = True
        '
        'lbl_CarmenDir
        '
        Me.lbl_CarmenDir.AutoSize = True
        ' Under Mono the GDI text of the two 15 pixel high folder labels does not fit inside their
        ' Fixed3D border and is not drawn; the compatible (GDI+) rendering draws it.
        Me.lbl_CarmenDir.UseCompatibleTextRendering = True
        Me.lbl_CarmenDir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_CarmenDir.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DatabaseLocatie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_CarmenDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CarmenDir.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_CarmenDir.Location = New System.Drawing.Point(6, 94)
        Me.lbl_CarmenDir.Name = "lbl_CarmenDir"
        Me.lbl_CarmenDir.Size = New System.Drawing.Size(124, 15)
        Me.lbl_CarmenDir.TabIndex = 81
        Me.lbl_CarmenDir.Text = My.MySettings.Default.DatabaseLocatie
        '
        'lbl_OpnameDir
        '
        Me.lbl_OpnameDir.AutoSize = True
        Me.lbl_OpnameDir.UseCompatibleTextRendering = True
        Me.lbl_OpnameDir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_OpnameDir.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LogDir", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_OpnameDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OpnameDir.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_OpnameDir.Location = New System.Drawing.Point(6, 41)
        Me.lbl_OpnameDir.Name = "lbl_OpnameDir"
        Me.lbl_OpnameDir.Size = New System.Drawing.Size(188, 15)
        Me.lbl_OpnameDir.TabIndex = 78
        Me.lbl_OpnameDir.Text = My.MySettings.Default.LogDir
        '
        'TP_Geluidskaart
        '
        Me.TP_Geluidskaart.AutoScroll = True
        Me.TP_Geluidskaart.BackColor = System.Drawing.SystemColors.Control
        Me.TP_Geluidskaart.Controls.Add(Me.Label2)
        Me.TP_Geluidskaart.Controls.Add(Me.Label1)
        Me.TP_Geluidskaart.Controls.Add(Me.cmb_DevSource)
        Me.TP_Geluidskaart.Controls.Add(Me.cmb_DevInput)
        Me.TP_Geluidskaart.Location = New System.Drawing.Point(4, 22)
        Me.TP_Geluidskaart.Name = "TP_Geluidskaart"
        Me.TP_Geluidskaart.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Geluidskaart.Size = New System.Drawing.Size(537, 159)
        Me.TP_Geluidskaart.TabIndex = 1
        Me.TP_Geluidskaart.Text = "Geluidskaart"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "Ingang"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Opname"
        '
        'cmb_DevSource
        '
        Me.cmb_DevSource.FormattingEnabled = True
        Me.cmb_DevSource.Location = New System.Drawing.Point(69, 53)
        Me.cmb_DevSource.Name = "cmb_DevSource"
        Me.cmb_DevSource.Size = New System.Drawing.Size(272, 21)
        Me.cmb_DevSource.TabIndex = 76
        '
        'cmb_DevInput
        '
        Me.cmb_DevInput.FormattingEnabled = True
        Me.cmb_DevInput.Location = New System.Drawing.Point(69, 24)
        Me.cmb_DevInput.Name = "cmb_DevInput"
        Me.cmb_DevInput.Size = New System.Drawing.Size(272, 21)
        Me.cmb_DevInput.TabIndex = 75
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 579)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(884, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 88
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(25, 17)
        Me.ToolStripStatusLabel1.Text = "File"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel2.Text = "Kwaliteit"
        '
        'TblItemsTableAdapter
        '
        Me.TblItemsTableAdapter.ClearBeforeFill = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(884, 601)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("TopMost", My.MySettings.Default, "Voorgrond", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(900, 640)
        Me.MinimumSize = New System.Drawing.Size(335, 300)
        Me.Name = "frm_Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalraRen Programma Pre Recorder"
        Me.TopMost = My.MySettings.Default.Voorgrond
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DG_Items, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemPlannerServerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        ' Under Mono the binding source binds its list only once it and its data set have ended
        ' their initialisation, so the sort comes after that.
        Me.TblItemsBindingSource.Sort = "Naam"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabSettings.ResumeLayout(False)
        Me.TP_Parameters.ResumeLayout(False)
        Me.TP_Parameters.PerformLayout()
        CType(Me.UD_Target, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UD_Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UD_Versterking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDSilenceLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Settings.ResumeLayout(False)
        Me.TP_Settings.PerformLayout()
        Me.TP_Geluidskaart.ResumeLayout(False)
        Me.TP_Geluidskaart.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
