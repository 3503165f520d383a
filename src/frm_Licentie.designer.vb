<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Licentie
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents txt_omroep As System.Windows.Forms.TextBox
	Public WithEvents txt_Licentie As System.Windows.Forms.TextBox
	Public WithEvents chk_evaluatie As System.Windows.Forms.CheckBox
	Public WithEvents txt_Datum As System.Windows.Forms.TextBox
	Public WithEvents lbl_Omroep As System.Windows.Forms.Label
	Public WithEvents lbl_Datum As System.Windows.Forms.Label
	Public WithEvents lbl_Serienummer As System.Windows.Forms.Label
	Public WithEvents fr_Licentie As System.Windows.Forms.GroupBox
	Public WithEvents cmd_Edit As System.Windows.Forms.Button
	Public WithEvents cmd_SerieUpdate As System.Windows.Forms.Button
	Public WithEvents cmdcancel As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents picButtons As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Licentie))
		Me.fr_Licentie = New System.Windows.Forms.GroupBox
		Me.txt_omroep = New System.Windows.Forms.TextBox
		Me.txt_Licentie = New System.Windows.Forms.TextBox
		Me.chk_evaluatie = New System.Windows.Forms.CheckBox
		Me.txt_Datum = New System.Windows.Forms.TextBox
		Me.lbl_Omroep = New System.Windows.Forms.Label
		Me.lbl_Datum = New System.Windows.Forms.Label
		Me.lbl_Serienummer = New System.Windows.Forms.Label
		Me.picButtons = New System.Windows.Forms.Panel
		Me.cmd_Edit = New System.Windows.Forms.Button
		Me.cmd_SerieUpdate = New System.Windows.Forms.Button
		Me.cmdcancel = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.fr_Licentie.SuspendLayout()
		Me.picButtons.SuspendLayout()
		Me.SuspendLayout()
		'
		'fr_Licentie
		'
		Me.fr_Licentie.BackColor = System.Drawing.SystemColors.Control
		Me.fr_Licentie.Controls.Add(Me.txt_omroep)
		Me.fr_Licentie.Controls.Add(Me.txt_Licentie)
		Me.fr_Licentie.Controls.Add(Me.chk_evaluatie)
		Me.fr_Licentie.Controls.Add(Me.txt_Datum)
		Me.fr_Licentie.Controls.Add(Me.lbl_Omroep)
		Me.fr_Licentie.Controls.Add(Me.lbl_Datum)
		Me.fr_Licentie.Controls.Add(Me.lbl_Serienummer)
		Me.fr_Licentie.Enabled = False
		Me.fr_Licentie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fr_Licentie.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fr_Licentie.Location = New System.Drawing.Point(16, 8)
		Me.fr_Licentie.Name = "fr_Licentie"
		Me.fr_Licentie.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fr_Licentie.Size = New System.Drawing.Size(649, 185)
		Me.fr_Licentie.TabIndex = 3
		Me.fr_Licentie.TabStop = False
		Me.fr_Licentie.Tag = "7"
		Me.fr_Licentie.Text = "Licentie gegevens"
		'
		'txt_omroep
		'
		Me.txt_omroep.AcceptsReturn = True
		Me.txt_omroep.BackColor = System.Drawing.SystemColors.Window
		Me.txt_omroep.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_omroep.ForeColor = System.Drawing.SystemColors.Highlight
		Me.txt_omroep.Location = New System.Drawing.Point(200, 24)
		Me.txt_omroep.MaxLength = 0
		Me.txt_omroep.Name = "txt_omroep"
		Me.txt_omroep.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_omroep.Size = New System.Drawing.Size(425, 21)
		Me.txt_omroep.TabIndex = 15
		Me.txt_omroep.Visible = False
		'
		'txt_Licentie
		'
		Me.txt_Licentie.AcceptsReturn = True
		Me.txt_Licentie.BackColor = System.Drawing.SystemColors.Window
		Me.txt_Licentie.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_Licentie.ForeColor = System.Drawing.SystemColors.Highlight
		Me.txt_Licentie.Location = New System.Drawing.Point(200, 56)
		Me.txt_Licentie.MaxLength = 0
		Me.txt_Licentie.Name = "txt_Licentie"
		Me.txt_Licentie.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_Licentie.Size = New System.Drawing.Size(425, 21)
		Me.txt_Licentie.TabIndex = 14
		'
		'chk_evaluatie
		'
		Me.chk_evaluatie.BackColor = System.Drawing.SystemColors.Control
		Me.chk_evaluatie.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chk_evaluatie.Cursor = System.Windows.Forms.Cursors.Default
		Me.chk_evaluatie.Enabled = False
		Me.chk_evaluatie.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.chk_evaluatie.Location = New System.Drawing.Point(64, 88)
		Me.chk_evaluatie.Name = "chk_evaluatie"
		Me.chk_evaluatie.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chk_evaluatie.Size = New System.Drawing.Size(152, 25)
		Me.chk_evaluatie.TabIndex = 11
		Me.chk_evaluatie.Text = "Evaluatieversie:"
		Me.chk_evaluatie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chk_evaluatie.UseVisualStyleBackColor = False
		'
		'txt_Datum
		'
		Me.txt_Datum.AcceptsReturn = True
		Me.txt_Datum.BackColor = System.Drawing.SystemColors.Window
		Me.txt_Datum.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_Datum.Enabled = False
		Me.txt_Datum.ForeColor = System.Drawing.SystemColors.Highlight
		Me.txt_Datum.Location = New System.Drawing.Point(200, 120)
		Me.txt_Datum.MaxLength = 0
		Me.txt_Datum.Name = "txt_Datum"
		Me.txt_Datum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_Datum.Size = New System.Drawing.Size(232, 21)
		Me.txt_Datum.TabIndex = 10
		'
		'lbl_Omroep
		'
		Me.lbl_Omroep.AutoSize = True
		Me.lbl_Omroep.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_Omroep.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_Omroep.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Omroep.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lbl_Omroep.Location = New System.Drawing.Point(88, 32)
		Me.lbl_Omroep.Name = "lbl_Omroep"
		Me.lbl_Omroep.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_Omroep.Size = New System.Drawing.Size(90, 13)
		Me.lbl_Omroep.TabIndex = 13
		Me.lbl_Omroep.Tag = "288"
		Me.lbl_Omroep.Text = "Naam Omroep:"
		Me.lbl_Omroep.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lbl_Omroep.Visible = False
		'
		'lbl_Datum
		'
		Me.lbl_Datum.AutoSize = True
		Me.lbl_Datum.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_Datum.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_Datum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Datum.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lbl_Datum.Location = New System.Drawing.Point(128, 128)
		Me.lbl_Datum.Name = "lbl_Datum"
		Me.lbl_Datum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_Datum.Size = New System.Drawing.Size(48, 13)
		Me.lbl_Datum.TabIndex = 9
		Me.lbl_Datum.Tag = "292"
		Me.lbl_Datum.Text = "Datum:"
		Me.lbl_Datum.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbl_Serienummer
		'
		Me.lbl_Serienummer.AutoSize = True
		Me.lbl_Serienummer.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_Serienummer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_Serienummer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_Serienummer.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lbl_Serienummer.Location = New System.Drawing.Point(72, 64)
		Me.lbl_Serienummer.Name = "lbl_Serienummer"
		Me.lbl_Serienummer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_Serienummer.Size = New System.Drawing.Size(105, 13)
		Me.lbl_Serienummer.TabIndex = 6
		Me.lbl_Serienummer.Tag = "288"
		Me.lbl_Serienummer.Text = "Licentie nummer:"
		Me.lbl_Serienummer.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'picButtons
		'
		Me.picButtons.BackColor = System.Drawing.SystemColors.Control
		Me.picButtons.Controls.Add(Me.cmd_Edit)
		Me.picButtons.Controls.Add(Me.cmd_SerieUpdate)
		Me.picButtons.Controls.Add(Me.cmdcancel)
		Me.picButtons.Controls.Add(Me.cmdClose)
		Me.picButtons.Cursor = System.Windows.Forms.Cursors.Default
		Me.picButtons.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.picButtons.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picButtons.Location = New System.Drawing.Point(0, 206)
		Me.picButtons.Name = "picButtons"
		Me.picButtons.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picButtons.Size = New System.Drawing.Size(675, 36)
		Me.picButtons.TabIndex = 0
		Me.picButtons.TabStop = True
		'
		'cmd_Edit
		'
		Me.cmd_Edit.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_Edit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_Edit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_Edit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_Edit.Location = New System.Drawing.Point(0, 0)
		Me.cmd_Edit.Name = "cmd_Edit"
		Me.cmd_Edit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_Edit.Size = New System.Drawing.Size(105, 36)
		Me.cmd_Edit.TabIndex = 8
		Me.cmd_Edit.Tag = "35"
		Me.cmd_Edit.Text = "&Bewerken"
		Me.cmd_Edit.UseVisualStyleBackColor = False
		'
		'cmd_SerieUpdate
		'
		Me.cmd_SerieUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_SerieUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_SerieUpdate.Enabled = False
		Me.cmd_SerieUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_SerieUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_SerieUpdate.Location = New System.Drawing.Point(120, 0)
		Me.cmd_SerieUpdate.Name = "cmd_SerieUpdate"
		Me.cmd_SerieUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_SerieUpdate.Size = New System.Drawing.Size(105, 36)
		Me.cmd_SerieUpdate.TabIndex = 7
		Me.cmd_SerieUpdate.Tag = "121"
		Me.cmd_SerieUpdate.Text = "&Opslaan"
		Me.cmd_SerieUpdate.UseVisualStyleBackColor = False
		'
		'cmdcancel
		'
		Me.cmdcancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdcancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdcancel.Enabled = False
		Me.cmdcancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdcancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdcancel.Location = New System.Drawing.Point(248, 0)
		Me.cmdcancel.Name = "cmdcancel"
		Me.cmdcancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdcancel.Size = New System.Drawing.Size(89, 36)
		Me.cmdcancel.TabIndex = 2
		Me.cmdcancel.Tag = "283"
		Me.cmdcancel.Text = "&Annuleren"
		Me.cmdcancel.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(576, 0)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(89, 36)
		Me.cmdClose.TabIndex = 1
		Me.cmdClose.Tag = "284"
		Me.cmdClose.Text = "&Hoofdmenu"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'frm_Licentie
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.CancelButton = Me.cmdcancel
		Me.ClientSize = New System.Drawing.Size(675, 242)
		Me.Controls.Add(Me.fr_Licentie)
		Me.Controls.Add(Me.picButtons)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(184, 250)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm_Licentie"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Licentie"
		Me.TopMost = True
		Me.fr_Licentie.ResumeLayout(False)
		Me.fr_Licentie.PerformLayout()
		Me.picButtons.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
