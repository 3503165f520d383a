Imports Programma_Recorder

Public Class HelpTests
    <Fact>
    Public Sub Start_WithoutTheDatabase_AsksForItsFolder()
        ' StartMain(False) below keeps these settings: the database folder is a fresh folder
        ' without ItemPlannerServer.mdb, and Cancel answers both the message box and the folder
        ' dialog, so no items are loaded.
        ResetSettings()
        Settings.DatabaseLocatie = NewFolder()
        Answer = DialogResult.Cancel
        Dim frm = StartMain(False)
        Try
            Assert.True(Shown("U heeft geen geldige Database directory opgegeven"))
            Assert.Equal(frm.FolderBrowserDialog1.Description, "Selecteer de Directory waar de ItemPlanner database staat")
            Assert.Equal(0, frm.DG_Items.RowCount)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Start_WithoutARecordingFolder_AsksForIt_AndExitsWhenNoneIsChosen()
        ResetSettings()
        ' An empty LogDir brings up the question; after Cancel the main form is already disposed,
        ' so this test has no Close in a Finally.
        Settings.LogDir = ""
        Answer = DialogResult.Cancel
        Dim frm = StartMain(False)
        Assert.True(Shown("U heeft geen geldige directory opgegeven om de bestanden tijdelijk op te slaan"))
        Assert.Equal("Kies een lokale directory waar U de bestanden tijdelijk wilt opslaan", frm.FolderBrowserDialog1.Description)
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub ErrorLog_WithoutALog_SaysThereAreNoErrors()
        Dim frm = StartMain()
        Try
            ' The log sits beside the program's assembly and another test writes one there, so it
            ' is deleted first.
            File.Delete(Path.Combine(Path.GetDirectoryName(GetType(frm_Main).Assembly.Location), "Programma Recorder.log"))
            frm.ErrorLogToolStripMenuItem.PerformClick()
            Assert.True(Shown("Er zijn nog geen errors opgeslagen."))
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ErrorLogAndHistory_OpenTheirFilesBesideTheProgram()
        Dim sOpener As String = NewFolder()
        ' A script named xdg-open, put first on PATH, appends each argument it gets to the file
        ' opened instead of showing anything, so the test can see which paths the program tried to
        ' open.
        File.WriteAllText(Path.Combine(sOpener, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & sOpener & "/opened""" & vbLf)
        Process.Start("chmod", "+x " & sOpener & "/xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", sOpener & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim frm = StartMain()
        Try
            File.WriteAllText(Path.Combine(Path.GetDirectoryName(GetType(frm_Main).Assembly.Location), "Programma Recorder.log"), "fout")
            frm.ErrorLogToolStripMenuItem.PerformClick()
            frm.HistoryToolStripMenuItem.PerformClick()
            ' The script runs in separate processes, so the test waits before reading what they
            ' wrote.
            Pump(500)
            Dim opened = File.ReadAllLines(Path.Combine(sOpener, "opened"))
            ' File.Exists checks that each path passed is a real file, not only a matching name.
            Assert.Contains(opened, Function(s) s.EndsWith("/Programma Recorder.log") AndAlso File.Exists(s))
            Assert.Contains(opened, Function(s) s.EndsWith("/History.txt") AndAlso File.Exists(s))
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsAboutBox1()
        Dim frm = StartMain()
        Try
            frm.AboutToolStripMenuItem.PerformClick()
            Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is AboutBox1 AndAlso f.Visible)
            ' The About box is still open after PerformClick returns, so it is not modal; the
            ' second open checks that it can be shown again after OK closed it.
            Application.OpenForms.OfType(Of AboutBox1).Single().cmd_OK.PerformClick()
            Pump(100)
            frm.AboutToolStripMenuItem.PerformClick()
            Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is AboutBox1 AndAlso f.Visible)
        Finally
            ' Close disposes only the main form, so any About box left open is closed here.
            For Each f In Application.OpenForms.OfType(Of AboutBox1).ToList()
                f.Close()
            Next
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Exit_EndsTheProgram()
        Dim frm = StartMain()
        ' No Finally here: the click itself disposes the form.
        frm.But_Exit.PerformClick()
        Pump(100)
        Assert.True(frm.IsDisposed)
    End Sub
End Class
