''' <summary>
''' Lets the user view and replace the license code held in the shared Licentie_* values. Load shows
''' the stored code, evaluation flag and date. Edit unlocks the input. The update button decrypts
''' the typed code, derives the flag and date from it, and only then overwrites Licentie_Code.
''' Cancel reverts the text box to that value, and Close saves it to the settings. Edit, Cancel and
''' Update all switch the same buttons, so the view mode and the edit mode never overlap.
''' </summary>
Friend Class frm_Licentie
	Inherits System.Windows.Forms.Form
    Dim Old_Licentie As String

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdcancel.Click

        ' Licentie_Code changes only after a successful update, so this discards whatever was
        ' typed since Edit.
        txt_Licentie.Text = Licentie_Code
        fr_Licentie.Enabled = False
        cmd_SerieUpdate.Enabled = False
        cmd_Edit.Enabled = True
        cmdcancel.Enabled = False
        cmdClose.Enabled = True
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        ' This saves the last accepted code, not the text box; setting DialogResult on a modal
        ' form closes it.
        My.Settings.Licentiecode = Licentie_Code
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub frm_Licentie_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            If Licentie_Evaluatie = True Then
                chk_evaluatie.CheckState = CheckState.Checked
            Else
                chk_evaluatie.CheckState = CheckState.Unchecked
            End If
            txt_Datum.Text = Licentie_Datum.ToShortDateString
            txt_Licentie.Text = Licentie_Code
            cmd_Edit.Enabled = True
            ' With no stored code, the form opens straight into edit mode.
            If Licentie_Code.Trim = String.Empty Then
                cmd_Edit_Click(cmd_Edit, New System.EventArgs())
            End If

        Catch ex As Exception
            My.Application.Log.WriteEntry(TypeName(Me) & " " & ex.Message.ToString & " " & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmd_Edit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_Edit.Click

        Old_Licentie = Licentie_Code
        fr_Licentie.Enabled = True
        cmd_SerieUpdate.Enabled = True
        cmd_Edit.Enabled = False
        cmdcancel.Enabled = True
        cmdClose.Enabled = False

    End Sub

    Private Sub cmd_SerieUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_SerieUpdate.Click
        Try
            Dim Temp_Datum As String
            Temp_Licentie = Decryption(txt_Licentie.Text)
            ' A match at index 0 does not count, because the test is > 0.
            Licentie_Evaluatie = Temp_Licentie.IndexOf("True") > 0
            ' The decrypted text must be at least 12 characters; a shorter one throws, which lands
            ' in the Catch below.
            Temp_Datum = Temp_Licentie.Substring(8, 4) & ", " & Temp_Licentie.Substring(5, 2) & ", " & Temp_Licentie.Substring(2, 2)
            Licentie_Datum = CDate(Temp_Datum)
            If Licentie_Evaluatie = True Then
                chk_evaluatie.CheckState = CheckState.Checked
            Else
                chk_evaluatie.CheckState = CheckState.Unchecked
            End If
            txt_Datum.Text = Licentie_Datum.ToShortDateString
            fr_Licentie.Enabled = False
            cmd_SerieUpdate.Enabled = False
            cmd_Edit.Enabled = True
            cmdcancel.Enabled = False
            cmdClose.Enabled = True
            ' The code is committed last, so a failure in any earlier step leaves the accepted
            ' code unchanged.
            Licentie_Code = Me.txt_Licentie.Text
        Catch
            MessageBox.Show("U heeft een verkeerd Licentie nummer ingetoetst", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If fr_Licentie.Enabled = True Then txt_Licentie.Focus()
        End Try
    End Sub
End Class
