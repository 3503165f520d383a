<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Password
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lbl_Paswoord As System.Windows.Forms.Label
    Friend WithEvents txt_Paswoord As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Nieuw As System.Windows.Forms.Label
    Friend WithEvents txt_Nieuw As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Herhaal As System.Windows.Forms.Label
    Friend WithEvents txt_Herhaal As System.Windows.Forms.TextBox
    Friend WithEvents cmd_OK As System.Windows.Forms.Button
    Friend WithEvents cmd_Opslaan As System.Windows.Forms.Button
    Friend WithEvents cmdcancel As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Paswoord = New System.Windows.Forms.Label()
        Me.txt_Paswoord = New System.Windows.Forms.TextBox()
        Me.lbl_Nieuw = New System.Windows.Forms.Label()
        Me.txt_Nieuw = New System.Windows.Forms.TextBox()
        Me.lbl_Herhaal = New System.Windows.Forms.Label()
        Me.txt_Herhaal = New System.Windows.Forms.TextBox()
        Me.cmd_OK = New System.Windows.Forms.Button()
        Me.cmd_Opslaan = New System.Windows.Forms.Button()
        Me.cmdcancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Paswoord
        '
        Me.lbl_Paswoord.Location = New System.Drawing.Point(12, 15)
        Me.lbl_Paswoord.Name = "lbl_Paswoord"
        Me.lbl_Paswoord.Size = New System.Drawing.Size(120, 13)
        Me.lbl_Paswoord.TabIndex = 0
        Me.lbl_Paswoord.Text = "Paswoord:"
        Me.lbl_Paswoord.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Paswoord
        '
        Me.txt_Paswoord.Location = New System.Drawing.Point(140, 12)
        Me.txt_Paswoord.Name = "txt_Paswoord"
        Me.txt_Paswoord.Size = New System.Drawing.Size(180, 21)
        Me.txt_Paswoord.TabIndex = 1
        Me.txt_Paswoord.UseSystemPasswordChar = True
        '
        'lbl_Nieuw
        '
        Me.lbl_Nieuw.Location = New System.Drawing.Point(12, 45)
        Me.lbl_Nieuw.Name = "lbl_Nieuw"
        Me.lbl_Nieuw.Size = New System.Drawing.Size(120, 13)
        Me.lbl_Nieuw.TabIndex = 2
        Me.lbl_Nieuw.Text = "Nieuw Paswoord:"
        Me.lbl_Nieuw.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Nieuw
        '
        Me.txt_Nieuw.Location = New System.Drawing.Point(140, 42)
        Me.txt_Nieuw.Name = "txt_Nieuw"
        Me.txt_Nieuw.Size = New System.Drawing.Size(180, 21)
        Me.txt_Nieuw.TabIndex = 3
        Me.txt_Nieuw.UseSystemPasswordChar = True
        '
        'lbl_Herhaal
        '
        Me.lbl_Herhaal.Location = New System.Drawing.Point(12, 75)
        Me.lbl_Herhaal.Name = "lbl_Herhaal"
        Me.lbl_Herhaal.Size = New System.Drawing.Size(120, 13)
        Me.lbl_Herhaal.TabIndex = 4
        Me.lbl_Herhaal.Text = "Herhaal Paswoord:"
        Me.lbl_Herhaal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Herhaal
        '
        Me.txt_Herhaal.Location = New System.Drawing.Point(140, 72)
        Me.txt_Herhaal.Name = "txt_Herhaal"
        Me.txt_Herhaal.Size = New System.Drawing.Size(180, 21)
        Me.txt_Herhaal.TabIndex = 5
        Me.txt_Herhaal.UseSystemPasswordChar = True
        '
        'cmd_OK
        '
        Me.cmd_OK.Location = New System.Drawing.Point(140, 105)
        Me.cmd_OK.Name = "cmd_OK"
        Me.cmd_OK.Size = New System.Drawing.Size(89, 30)
        Me.cmd_OK.TabIndex = 6
        Me.cmd_OK.Text = "&OK"
        '
        'cmd_Opslaan
        '
        Me.cmd_Opslaan.Location = New System.Drawing.Point(140, 105)
        Me.cmd_Opslaan.Name = "cmd_Opslaan"
        Me.cmd_Opslaan.Size = New System.Drawing.Size(89, 30)
        Me.cmd_Opslaan.TabIndex = 7
        Me.cmd_Opslaan.Text = "&Opslaan"
        '
        'cmdcancel
        '
        Me.cmdcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdcancel.Location = New System.Drawing.Point(231, 105)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(89, 30)
        Me.cmdcancel.TabIndex = 8
        Me.cmdcancel.Text = "&Annuleren"
        '
        'frm_Password
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdcancel
        Me.ClientSize = New System.Drawing.Size(334, 147)
        Me.Controls.Add(Me.lbl_Paswoord)
        Me.Controls.Add(Me.txt_Paswoord)
        Me.Controls.Add(Me.lbl_Nieuw)
        Me.Controls.Add(Me.txt_Nieuw)
        Me.Controls.Add(Me.lbl_Herhaal)
        Me.Controls.Add(Me.txt_Herhaal)
        Me.Controls.Add(Me.cmd_OK)
        Me.Controls.Add(Me.cmd_Opslaan)
        Me.Controls.Add(Me.cmdcancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Password"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Paswoord"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
