''' <summary>
''' Asks for the settings password (Wijzigen = False) or changes it (Wijzigen = True). Only its
''' hash is stored, in My.Settings.pwdSettings.
''' </summary>
Public Class frm_Password
    Public Property Wijzigen As Boolean

    ' The default instance is shown again each time, so the boxes are emptied on every show.
    Private Sub frm_Password_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        txt_Paswoord.Clear()
        txt_Nieuw.Clear()
        txt_Herhaal.Clear()
        lbl_Nieuw.Visible = Wijzigen
        txt_Nieuw.Visible = Wijzigen
        lbl_Herhaal.Visible = Wijzigen
        txt_Herhaal.Visible = Wijzigen
        cmd_Opslaan.Visible = Wijzigen
        cmd_OK.Visible = Not Wijzigen
        AcceptButton = If(Wijzigen, cmd_Opslaan, cmd_OK)
        Text = If(Wijzigen, "Paswoord wijzigen", "Paswoord")
        txt_Paswoord.Focus()
    End Sub

    Private Sub cmd_OK_Click(sender As Object, e As EventArgs) Handles cmd_OK.Click
        If HashData(txt_Paswoord.Text) = My.Settings.pwdSettings Then
            DialogResult = DialogResult.OK
        Else
            DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub cmd_Opslaan_Click(sender As Object, e As EventArgs) Handles cmd_Opslaan.Click
        If HashData(txt_Paswoord.Text) <> My.Settings.pwdSettings Then
            MessageBox.Show("U heeft een verkeerd Paswoord ingevoerd", "Foutief Paswoord", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_Paswoord.Focus()
        ElseIf txt_Nieuw.Text <> txt_Herhaal.Text Then
            MessageBox.Show("Het nieuwe Paswoord en de herhaling zijn niet gelijk", "Foutief Paswoord", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_Herhaal.Focus()
        Else
            My.Settings.pwdSettings = HashData(txt_Nieuw.Text)
            My.Settings.Save()
            DialogResult = DialogResult.OK
        End If
    End Sub
End Class
