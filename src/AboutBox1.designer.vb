<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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
    Friend WithEvents lbl_Titel As System.Windows.Forms.Label
    Friend WithEvents lbl_Versie As System.Windows.Forms.Label
    Friend WithEvents lbl_Omschrijving As System.Windows.Forms.Label
    Friend WithEvents cmd_OK As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Titel = New System.Windows.Forms.Label()
        Me.lbl_Versie = New System.Windows.Forms.Label()
        Me.lbl_Omschrijving = New System.Windows.Forms.Label()
        Me.cmd_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Titel
        '
        Me.lbl_Titel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titel.Location = New System.Drawing.Point(12, 12)
        Me.lbl_Titel.Name = "lbl_Titel"
        Me.lbl_Titel.Size = New System.Drawing.Size(336, 17)
        Me.lbl_Titel.TabIndex = 0
        '
        'lbl_Versie
        '
        Me.lbl_Versie.Location = New System.Drawing.Point(12, 36)
        Me.lbl_Versie.Name = "lbl_Versie"
        Me.lbl_Versie.Size = New System.Drawing.Size(336, 17)
        Me.lbl_Versie.TabIndex = 1
        '
        'lbl_Omschrijving
        '
        Me.lbl_Omschrijving.Location = New System.Drawing.Point(12, 60)
        Me.lbl_Omschrijving.Name = "lbl_Omschrijving"
        Me.lbl_Omschrijving.Size = New System.Drawing.Size(336, 34)
        Me.lbl_Omschrijving.TabIndex = 2
        '
        'cmd_OK
        '
        Me.cmd_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmd_OK.Location = New System.Drawing.Point(273, 100)
        Me.cmd_OK.Name = "cmd_OK"
        Me.cmd_OK.Size = New System.Drawing.Size(75, 23)
        Me.cmd_OK.TabIndex = 3
        Me.cmd_OK.Text = "&OK"
        '
        'AboutBox1
        '
        Me.AcceptButton = Me.cmd_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_OK
        Me.ClientSize = New System.Drawing.Size(360, 135)
        Me.Controls.Add(Me.lbl_Titel)
        Me.Controls.Add(Me.lbl_Versie)
        Me.Controls.Add(Me.lbl_Omschrijving)
        Me.Controls.Add(Me.cmd_OK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
End Class
