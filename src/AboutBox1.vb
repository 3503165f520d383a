''' <summary>
''' Fills the about dialog from the application's assembly info when it loads, and the OK button
''' closes it.
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Over " & My.Application.Info.Title
        lbl_Titel.Text = My.Application.Info.Title
        lbl_Versie.Text = "Versie " & My.Application.Info.Version.ToString
        lbl_Omschrijving.Text = My.Application.Info.Description
    End Sub

    Private Sub cmd_OK_Click(sender As Object, e As EventArgs) Handles cmd_OK.Click
        Close()
    End Sub
End Class
