Imports Programma_Recorder

Public Class LicenceTests
    ''' <summary>
    ''' Puts sTo in the place of sFrom in what the code decrypts to. Each code byte is its letter
    ''' XOR a seed byte, so XOR with the old and the new letter swaps them. Only used to make
    ''' codes that the program must refuse.
    ''' </summary>
    Private Shared Function Refused(sFrom As String, sTo As String) As String
        ' Each plain letter is one code byte written as two hex digits, so letter i starts at
        ' offset 2·i of the code.
        Dim sCode As String = Encryption()
        Dim nAt As Integer = Decryption(sCode).IndexOf(sFrom)
        For k As Integer = 0 To sTo.Length - 1
            Dim n As Integer = 2 * (nAt + k)
            ' Swapping P for X: P is 0x50 and X is 0x58, so the byte is XORed with 0x08 and its
            ' hex pair is rewritten.
            Dim b As Integer = Convert.ToInt32(sCode.Substring(n, 2), 16) Xor AscW(sFrom(k)) Xor AscW(sTo(k))
            sCode = sCode.Remove(n, 2).Insert(n, b.ToString("X2"))
        Next
        Return sCode
    End Function

    <Fact>
    Public Sub Expired_OffersTheLicenceDialogThatRefusesAWrongNumber_ThenExits()
        ResetSettings()
        ' Today's date in the code is moved back 31 days, past the 30-day evaluation, and
        ' StartMain(False) keeps this code.
        Settings.Licentiecode = Refused(Today.ToString("dd-MM-yyyy"), Today.AddDays(-31).ToString("dd-MM-yyyy"))
        Handler = Function(f)
                      Dim frm = TryCast(f, frm_Licentie)
                      If frm Is Nothing Then Return False
                      Handler = Nothing
                      ' No answers the message boxes that follow, among them the expired message,
                      ' which is expected twice.
                      Answer = DialogResult.No
                      frm.cmd_Edit.PerformClick()
                      frm.txt_Licentie.Text = "0A0B"
                      ' Posted, so that the message box shown by the update click is answered by a
                      ' later timer tick before Close is clicked.
                      frm.BeginInvoke(New Action(Sub()
                                                     frm.cmd_SerieUpdate.PerformClick()
                                                     frm.cmdClose.PerformClick()
                                                 End Sub))
                      Return True
                  End Function
        Dim main = StartMain(False)
        Assert.Equal(2, Dialogs.FindAll(Function(d) d.Contains("Uw evaluatieperiode van 30 dagen is verstreken")).Count)
        Assert.True(Shown("U heeft een verkeerd Licentie nummer ingetoetst"))
        Assert.True(main.IsDisposed)
        ' Whatever state the start left, it is not a current evaluation of 30 days or less.
        Assert.False(Licentie_Evaluatie AndAlso Today.Subtract(Licentie_Datum).Days <= 30)
    End Sub

    <Fact>
    Public Sub AWrongLicenceType_IsRefused_AndANewEvaluationIsMade()
        ResetSettings()
        ' Changing the type letters PR to XX gives a code of the wrong type; the program refuses
        ' it and writes a new evaluation code starting today, shown as 30 days left.
        Settings.Licentiecode = Refused("PR", "XX")
        Dim main = StartMain(False)
        Try
            Assert.True(Shown("U heeft een verkeerd Licentienr ingevoerd"))
            Assert.StartsWith("PR" & Today.ToString("dd-MM-yyyy") & "True", Decryption(Settings.Licentiecode))
            Assert.Equal("30 dagen", main.Lbl_evaluatie2.Text)
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub LicenceDialog_ShowsTypeAndDate_AnnulerenRestores_HoofdmenuSaves()
        Dim main = StartMain()
        Try
            Dim sCode As String = Settings.Licentiecode
            Dim sShown As String = Nothing
            Handler = Function(f)
                          Dim frm = TryCast(f, frm_Licentie)
                          If frm Is Nothing Then Return False
                          Handler = Nothing
                          ' Records what the dialog shows on opening: the evaluation box checked
                          ' and today's short date.
                          sShown = frm.chk_evaluatie.Checked & " " & frm.txt_Datum.Text
                          frm.cmd_Edit.PerformClick()
                          frm.txt_Licentie.Text = "0A0B"
                          ' Cancel must put the saved code back in the text box, over the 0A0B
                          ' typed after Edit.
                          frm.cmdcancel.PerformClick()
                          sShown &= " " & (frm.txt_Licentie.Text = sCode)
                          frm.cmdClose.PerformClick()
                          Return True
                      End Function
            main.LicentieToolStripMenuItem.PerformClick()
            Assert.Equal("True " & Today.ToShortDateString & " True", sShown)
            ' Closing the dialog leaves the saved code as it was.
            Assert.Equal(sCode, Settings.Licentiecode)
            Assert.True(main.lbl_Evaluatie.Visible)
        Finally
            Close(main)
        End Try
    End Sub
End Class
