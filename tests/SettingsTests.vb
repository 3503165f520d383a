Imports Programma_Recorder

Public Class SettingsTests
    <Fact>
    Public Sub SettingsPanel_OpensWithoutAskingWhileThePasswordIsTheDefault()
        Dim frm = StartMain()
        Try
            frm.InstellingenToolStripMenuItem.PerformClick()
            Assert.False(frm.SplitContainer1.Panel2Collapsed)
            ' Opening the settings panel makes the window 640 pixels high; closing it gives back
            ' 450.
            Assert.Equal(640, frm.Height)
            ' No password form appears while the stored hash is that of the default password.
            Assert.False(Shown("frm_Password"))
            frm.InstellingenToolStripMenuItem.PerformClick()
            Assert.True(frm.SplitContainer1.Panel2Collapsed)
            Assert.Equal(450, frm.Height)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ChangePassword_StoresItsHash_ThenTheSettingsPanelRefusesAWrongOne()
        Dim frm = StartMain()
        Try
            ' The answers are the current password, the new one and its repeat.
            Handler = PasswordAnswer("PreRecorder", "geheim", "geheim")
            frm.PaswoordToolStripMenuItem.PerformClick()
            ' Only the hash of the new password is stored, not the password itself.
            Assert.Equal(HashData("geheim"), Settings.pwdSettings)
            Handler = PasswordAnswer("fout")
            frm.InstellingenToolStripMenuItem.PerformClick()
            Assert.True(Shown("U heeft een verkeerd Paswoord ingevoerd"))
            ' After a wrong password the menu stays unchecked and the panel stays collapsed.
            Assert.False(frm.InstellingenToolStripMenuItem.Checked)
            Assert.True(frm.SplitContainer1.Panel2Collapsed)
            Handler = PasswordAnswer("geheim")
            frm.InstellingenToolStripMenuItem.PerformClick()
            Assert.False(frm.SplitContainer1.Panel2Collapsed)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ChangePassword_WithAWrongCurrentOrUnequalNewOnes_ChangesNothing()
        Dim frm = StartMain()
        Try
            ' The hash is kept so the test can show that neither failed change altered it.
            Dim sHash As String = Settings.pwdSettings
            Handler = PasswordAnswer("fout", "geheim", "geheim")
            frm.PaswoordToolStripMenuItem.PerformClick()
            Assert.True(Shown("U heeft een verkeerd Paswoord ingevoerd"))
            Handler = PasswordAnswer("PreRecorder", "geheim", "anders")
            frm.PaswoordToolStripMenuItem.PerformClick()
            Assert.True(Shown("niet gelijk"))
            Assert.Equal(sHash, Settings.pwdSettings)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Menus_OnTopStopWarningAndWindowSizeToggle()
        Dim frm = StartMain()
        Try
            frm.ProgrammaOpDeVoorgrondToolStripMenuItem.PerformClick()
            ' The click turns on-top off both in the setting and on the form.
            Assert.False(Settings.Voorgrond)
            Assert.False(frm.TopMost)
            frm.WaarschuwingBijStopToolStripMenuItem.PerformClick()
            Assert.False(Settings.WarningOnStop)
            frm.but_MinMax.PerformClick()
            ' The compact size is 350 by 360; a second click restores the full width of 900.
            Assert.Equal(New Size(350, 360), frm.Size)
            frm.but_MinMax.PerformClick()
            Assert.Equal(900, frm.Width)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Settings_AreKeptForTheNextStart()
        Dim frm = StartMain()
        Try
            frm.UD_Versterking.Value = 40
            frm.WaarschuwingBijStopToolStripMenuItem.PerformClick()
            ' A new settings instance loads the values that were saved, not the ones held in
            ' memory by the running form.
            Dim kept As New Programma_Recorder.My.MySettings()
            Assert.False(kept.WarningOnStop)
            ' The value is a Decimal because NumericUpDown.Value is a Decimal.
            Assert.Equal(40D, kept.Versterking)
            Assert.Equal("128", kept.BitRate)
            Assert.Equal(HashData("PreRecorder"), kept.pwdSettings)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ParametersTab_ChangesAreSavedAtExit()
        Dim frm = StartMain()
        ' There is no Try/Finally here because Exit closes the form itself.
        frm.UD_Versterking.Value = 20
        frm.chk_AutoGain.Checked = False
        frm.ExitToolStripMenuItem.PerformClick()
        Pump(100)
        ' What the application framework does once the main form has closed.
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Programma_Recorder.My.MyProject.Application, Nothing)
        ' Only values saved during shutdown show up in this fresh instance.
        Dim kept As New Programma_Recorder.My.MySettings()
        Assert.Equal(20D, kept.Versterking)
        Assert.False(kept.AutoGain)
    End Sub
End Class
