<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Splash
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
    Friend WithEvents tmr_Sluiten As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl_Titel = New System.Windows.Forms.Label()
        Me.lbl_Versie = New System.Windows.Forms.Label()
        Me.tmr_Sluiten = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbl_Titel
        '
        Me.lbl_Titel.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titel.ForeColor = System.Drawing.Color.Gold
        Me.lbl_Titel.Location = New System.Drawing.Point(12, 30)
        Me.lbl_Titel.Name = "lbl_Titel"
        Me.lbl_Titel.Size = New System.Drawing.Size(336, 30)
        Me.lbl_Titel.TabIndex = 0
        Me.lbl_Titel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Versie
        '
        Me.lbl_Versie.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Versie.ForeColor = System.Drawing.Color.Gold
        Me.lbl_Versie.Location = New System.Drawing.Point(12, 70)
        Me.lbl_Versie.Name = "lbl_Versie"
        Me.lbl_Versie.Size = New System.Drawing.Size(336, 20)
        Me.lbl_Versie.TabIndex = 1
        Me.lbl_Versie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmr_Sluiten
        '
        Me.tmr_Sluiten.Interval = 2000
        '
        'frm_Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.ClientSize = New System.Drawing.Size(360, 120)
        Me.Controls.Add(Me.lbl_Titel)
        Me.Controls.Add(Me.lbl_Versie)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_Splash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
End Class
