Imports Programma_Recorder

Public Class ItemsTests
    <Fact>
    Public Sub FileName_FollowsTheItemsFolderFixedPartDateFormatAndHour()
        Dim frm = StartMain()
        Try
            frm.DTP_Uitzenddatum.Value = New Date(2026, 3, 7)
            ' Nieuws carries a date and an hour: 7 March 2026 at hour 05 gives NIEUWS, then
            ' 20260307, then 05.
            SelectItem(frm, "Nieuws")
            frm.cmb_uur.SelectedItem = "05"
            ' lbl_ProgrammaNaam names the file in LogDir; lbl_ProgrammaNaam2 names its destination
            ' in the item's folder, which NewDatabase put under the database folder.
            Assert.Equal(Settings.LogDir & "\NIEUWS2026030705.mp3", frm.lbl_ProgrammaNaam.Text)
            ' TrimEnd lets the expectation hold whether or not the saved folder ends in a
            ' backslash; the item's folder itself comes from the SQL with a forward slash.
            Assert.Equal(Settings.DatabaseLocatie.TrimEnd("\"c) & "/nieuws\NIEUWS2026030705.mp3", frm.lbl_ProgrammaNaam2.Text)
            Assert.True(frm.cmb_uur.Visible)
            SelectItem(frm, "Ochtendshow")
            ' Ochtendshow gets neither a date nor an hour in its name, and the hour box is hidden
            ' for it.
            Assert.EndsWith("\OCHTEND.mp3", frm.lbl_ProgrammaNaam.Text)
            Assert.False(frm.cmb_uur.Visible)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub FoldersAndFormat_WaveDatabaseFolderAndBroadcastDateFollowInTheNames()
        Dim frm = StartMain()
        Try
            SelectItem(frm, "Avondprogramma")
            frm.DTP_Uitzenddatum.Value = New Date(2026, 3, 7)
            frm.InstellingenToolStripMenuItem.PerformClick()
            frm.TabSettings.SelectedTab = frm.TP_Settings
            frm.RB_AudioTypeWave.PerformClick()
            Assert.False(Settings.AudioMP3)
            ' Avondprogramma's date part is dd-MM-yy, so 7 March 2026 gives 07-03-26, with .wav
            ' now that WAV is chosen.
            Assert.EndsWith("\AVOND07-03-26.wav", frm.lbl_ProgrammaNaam.Text)
            ' CheckBox has no PerformClick, and setting Checked would not raise Click; turning the
            ' broadcast date off drops the date from the name and hides the date picker.
            UserClick(frm.chkUseUitzendDatum)
            Assert.False(Settings.UseUitzendDatum)
            Assert.EndsWith("\AVOND.wav", frm.lbl_ProgrammaNaam.Text)
            Assert.False(frm.DTP_Uitzenddatum.Visible)
            ' A second database that holds only the Nieuws item, so the grid's row count shows
            ' which database was loaded.
            Dim sOther As String = NewDatabase()
            Using conn = Common.DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
                conn.ConnectionString = "Data Source=" & sOther & "/ItemPlannerServer.mdb"
                conn.Open()
                Dim cmd = conn.CreateCommand()
                cmd.CommandText = "DELETE FROM tblItems WHERE Naam <> 'Nieuws'"
                cmd.ExecuteNonQuery()
            End Using
            ' SelectedPath is set in advance and the dialog is answered with OK, so the dialog
            ' returns this folder.
            frm.FolderBrowserDialog1.SelectedPath = sOther
            Answer = DialogResult.OK
            frm.But_CarmenDir.PerformClick()
            Assert.Equal(sOther & "\", frm.lbl_CarmenDir.Text)
            ' The label draws its folder on the screen: some of its pixels are the dark blue of its text.
            Pump(300)
            Using bmp As New Bitmap(frm.lbl_CarmenDir.Width, frm.lbl_CarmenDir.Height)
                Using g = Graphics.FromImage(bmp)
                    g.CopyFromScreen(frm.lbl_CarmenDir.PointToScreen(Point.Empty), Point.Empty, bmp.Size)
                End Using
                Dim colours = From x In Enumerable.Range(0, bmp.Width) From y In Enumerable.Range(0, bmp.Height) Select bmp.GetPixel(x, y)
                ' Grey and white background pixels have about equal blue and red, so only
                ' text-coloured pixels pass; navy (0, 0, 128) would give 128.
                Assert.Contains(colours, Function(c) CInt(c.B) - c.R > 60)
            End Using
            Assert.Equal(1, frm.DG_Items.RowCount)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CarmenMode_DatesTheNameDdMMyyyy_AndDisablesBewerken()
        Dim frm = StartMain()
        Try
            SelectItem(frm, "Nieuws")
            ' The first click turns Carmen use on, which saves NoUseforCarmen as False, disables
            ' the item editor and hides the broadcast-date box.
            frm.GebruikVoorCarmenToolStripMenuItem.PerformClick()
            Assert.False(Settings.NoUseforCarmen)
            Assert.False(frm.BewerkenToolStripMenuItem.Enabled)
            Assert.False(frm.chkUseUitzendDatum.Visible)
            frm.DTP_Uitzenddatum.Value = New Date(2026, 3, 7)
            ' In this mode the date is ddMMyyyy, 07032026, followed by the hour 01.
            Assert.EndsWith("\NIEUWS0703202601.mp3", frm.lbl_ProgrammaNaam.Text)
            frm.GebruikVoorCarmenToolStripMenuItem.PerformClick()
            Assert.True(frm.BewerkenToolStripMenuItem.Enabled)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub EditItems_AddChangeAndDeleteAreSaved_AndTheMainGridShowsThem()
        Dim frm = StartMain()
        Dim nShown As Integer
        Try
            ' The editor is modal, so its work is done from the timer tick; clearing Handler at
            ' once keeps later ticks from running it again, and returning True keeps the tick from
            ' setting a DialogResult.
            Handler = Function(f)
                          Dim data = TryCast(f, frm_Data)
                          If data Is Nothing Then Return False
                          Handler = Nothing
                          nShown = data.TblItemsDataGridView.RowCount
                          Dim table = data.ItemPlannerServerDataSet.tblItems
                          table.Rows.Add(Nothing, "Sport", "/tmp", "SPORT", "", 1)
                          table.Select("Naam = 'Weekend Special'")(0).Delete()
                          table.Select("Naam = 'Ochtendshow'")(0)("Naam") = "Ochtendnieuws"
                          data.TblItemsBindingNavigatorSaveItem.PerformClick()
                          data.Close()
                          Return True
                      End Function
            frm.BewerkenToolStripMenuItem.PerformClick()
            ' Four rows were shown before the edit, the items of a fresh database.
            Assert.Equal(4, nShown)
            Dim names = frm.DG_Items.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToList()
            ' The main grid, reloaded after the editor closed, shows the rename, the addition and
            ' the deletion, in name order.
            Assert.Equal({"Avondprogramma", "Nieuws", "Ochtendnieuws", "Sport"}, names)
            ' A new editor reads the database again, so four rows there prove that the save
            ' reached the file and not only the data set.
            Using check As New frm_Data
                check.Show()
                Assert.Equal(4, check.ItemPlannerServerDataSet.tblItems.Rows.Count)
            End Using
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub EditItems_AWrongPasswordLeavesTheEditorUnopened()
        Dim frm = StartMain()
        Try
            Settings.pwdSettings = HashData("geheim")
            Handler = PasswordAnswer("fout")
            frm.BewerkenToolStripMenuItem.PerformClick()
            Assert.True(Shown("U heeft een verkeerd Paswoord ingevoerd"))
            ' With the one-shot handler cleared, any modal frm_Data would be answered and logged
            ' under its name, so its absence shows the editor never opened.
            Assert.False(Shown("frm_Data"))
        Finally
            Close(frm)
        End Try
    End Sub
End Class
