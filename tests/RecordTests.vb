Imports Programma_Recorder

Public Class RecordTests
    <Fact>
    Public Sub Record_MakesMp3AtTheChosenBitrateWithTheItemAsTitle_AndStopMovesIt()
        SetInput(16000, 1000)
        Dim frm = StartMain()
        Try
            SelectItem(frm, "Nieuws")
            frm.cmb_Bitrate.SelectedItem = "256"
            frm.but_Record.PerformClick()
            Pump(1500)
            ' While recording, the status bar shows the same name as lbl_ProgrammaNaam, the file
            ' being written, and the window is narrowed to 350 pixels; after Stop it is widened
            ' back to 900.
            Assert.Equal(frm.lbl_ProgrammaNaam.Text, frm.ToolStripStatusLabel1.Text)
            Assert.Equal(350, frm.Width)
            ' The destination path is read before Stop, so the test can check afterwards that the
            ' file was moved there and that the recording file no longer exists.
            Dim sDestination As String = frm.lbl_ProgrammaNaam2.Text
            frm.But_Stop.PerformClick()
            Pump(100)
            Assert.True(Shown("Werkelijk Stoppen met de Opname?"))
            Assert.Equal(900, frm.Width)
            Dim bytes = File.ReadAllBytes(sDestination)
            Assert.False(File.Exists(frm.lbl_ProgrammaNaam.Text))
            ' Code page 28591 (ISO-8859-1) turns each byte into one character, so the item name
            ' written into the tag can be found by searching the text.
            Assert.Contains("Nieuws", Text.Encoding.GetEncoding(28591).GetString(bytes))
            ' The first MPEG frame after the ID3v2 tag: bitrate index 13 is 256 kbit/s.
            Dim i As Integer = 10 + ((CInt(bytes(6)) << 21) Or (CInt(bytes(7)) << 14) Or (CInt(bytes(8)) << 7) Or bytes(9))
            ' An MPEG frame header starts with a sync of eleven set bits: a 0xFF byte followed by
            ' a byte whose top three bits are set.
            Do Until bytes(i) = &HFF AndAlso (bytes(i + 1) And &HE0) = &HE0
                i += 1
            Loop
            ' The bitrate index is the high nibble of the third header byte.
            Assert.Equal(13, CInt(bytes(i + 2)) >> 4)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Record_WaveLengthFollowsTheRecordingTime_AndPauseLeavesThePauseOut()
        SetInput(16000, 1000)
        Dim frm = StartMain()
        Try
            frm.RB_AudioTypeWave.PerformClick()
            frm.but_Record.PerformClick()
            Pump(1000)
            frm.PauzeRecordToolStripMenuItem.PerformClick()
            Assert.Equal("Resume recording", frm.But_Pauze.Text)
            Pump(1500)
            frm.But_Pauze.PerformClick()
            Assert.Equal("Pause recording", frm.But_Pauze.Text)
            Pump(1000)
            Dim sDestination As String = frm.lbl_ProgrammaNaam2.Text
            frm.StopRecordToolStripMenuItem.PerformClick()
            Pump(100)
            Assert.EndsWith(".wav", sDestination)
            ' About 1000 ms is recorded before the pause and 1000 ms after it; the 1500 ms paused
            ' in between must be missing, and the range allows for timing jitter.
            Assert.InRange(Measure(sDestination).Length.TotalMilliseconds, 1700, 2600)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Stop_AnsweredNo_KeepsRecording_AndClosingIsRefused()
        Dim frm = StartMain()
        Try
            frm.but_Record.PerformClick()
            ' Answering No to the stop question leaves the recording running, and choosing Exit
            ' while recording must leave the form open.
            Answer = DialogResult.No
            frm.But_Stop.PerformClick()
            frm.ExitToolStripMenuItem.PerformClick()
            Pump(100)
            Assert.False(frm.IsDisposed)
            Assert.True(frm.But_Stop.Enabled)
            Answer = DialogResult.Yes
            frm.But_Stop.PerformClick()
            Assert.True(frm.but_Record.Enabled)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Stop_WhenTheDestinationExists_AsksToOverwrite_AndSaysSoWhenTheMoveFails()
        Dim frm = StartMain()
        Try
            ' With the stop warning off, the only questions during Record are about the existing
            ' destination.
            Settings.WarningOnStop = False
            frm.WaarschuwingBijStopToolStripMenuItem.Checked = False
            ' A file with known content at the destination lets the test see whether it was
            ' overwritten.
            File.WriteAllText(frm.lbl_ProgrammaNaam2.Text, "oud")
            ' Refusing to overwrite leaves the old file unchanged and the recording in its own
            ' folder, with a message that the copy failed.
            Answer = DialogResult.No
            Dim sDestination As String = Record(frm, 300)
            Assert.True(Shown("Wilt U deze overschrijven"))
            Assert.True(Shown("De file kon niet worden gekopieerd naar de doel directory."))
            Assert.Equal("oud", File.ReadAllText(sDestination))
            Assert.True(File.Exists(frm.lbl_ProgrammaNaam.Text))
            Answer = DialogResult.Yes
            Record(frm, 300)
            Assert.NotEqual("oud", File.ReadAllText(sDestination))
            ' The recording folder is the item's own folder: the file stays there, without questions.
            Settings.LogDir = CStr(frm.DG_Items.Rows(1).Cells(2).Value)
            SelectItem(frm, "Nieuws")
            Dialogs.Clear()
            sDestination = Record(frm, 300)
            Assert.True(File.Exists(sDestination))
            ' No dialog is shown at all when the recording folder and the destination are the
            ' same.
            Assert.Empty(Dialogs)
            Assert.True(frm.StartRecordToolStripMenuItem.Enabled)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub LiveDisplay_VuMetersDurationAndVolumeSliderFollowTheInput()
        SetInput(20000, 1000)
        Dim frm = StartMain()
        Try
            Dim bars = frm.Controls.OfType(Of AudioSoundRecorder.GraphicBar)().ToList()
            ' The form carries two level bars.
            Assert.Equal(2, bars.Count)
            frm.but_Record.PerformClick()
            Pump(1300)
            ' The duration label uses hh:mm:ss; after 1300 ms it may show 1 to 3 seconds,
            ' depending on timing.
            Assert.Matches("^00:00:0[1-3]$", frm.LabelDuration.Text)
            ' Each bar's value must lie between 15000 and the 16-bit maximum 32767.
            Assert.All(bars, Sub(b) Assert.InRange(b.Value, 15000, 32767))
            ' A volume change made on the device itself must show up on TrackBar1.
            frm.AudioSoundRecorder1.SetInputDeviceChannelVolume(0, 0, 42)
            Pump(300)
            Assert.Equal(42, frm.TrackBar1.Value)
            frm.But_Stop.PerformClick()
        Finally
            ' The channel volume is put back to 100 even when an assertion fails, so the changed
            ' level does not carry over to other tests.
            frm.AudioSoundRecorder1.SetInputDeviceChannelVolume(0, 0, 100)
            Close(frm)
        End Try
    End Sub
End Class
