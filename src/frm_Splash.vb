''' <summary>
''' Shown over the main window at start; closes by itself after a moment.
''' </summary>
Public Class frm_Splash

    Private Sub frm_Splash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_Titel.Text = My.Application.Info.Title
        lbl_Versie.Text = "Versie " & My.Application.Info.Version.ToString
        tmr_Sluiten.Start()
    End Sub

    Private Sub tmr_Sluiten_Tick(sender As Object, e As EventArgs) Handles tmr_Sluiten.Tick
        tmr_Sluiten.Stop()
        Close()
    End Sub
End Class
