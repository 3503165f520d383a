Imports System.Reflection
Imports Programma_Recorder

Public Class AudioTests
    ''' <summary>
    ''' Clicks the WAV option first, because Measure reads the result with a WAV reader; Record
    ''' returns the destination shown in lbl_ProgrammaNaam2, where the file is moved on Stop.
    ''' </summary>
    Private Shared Function RecordWave(frm As frm_Main, nMilliseconds As Integer) As (Length As TimeSpan, Peak As Integer)
        frm.RB_AudioTypeWave.PerformClick()
        Return Measure(Record(frm, nMilliseconds))
    End Function

    <Fact>
    Public Sub SilenceDetection_LeavesTheSilenceOut()
        ' A 300 ms tone of peak 16000, then 700 ms of silence, looped, so a 2000 ms recording
        ' holds about 600 ms of tone; with autostart and a 200 ms silence length, the kept file
        ' must come out well short of the 2000 ms recorded.
        SetInput(16000, 300, 0, 700)
        Dim frm = StartMain()
        Try
            frm.chk_Autostart.Checked = True
            frm.UDThreshold.Value = 1000
            frm.UDSilenceLength.Value = 200
            Dim sound = RecordWave(frm, 2000)
            Assert.InRange(sound.Length.TotalMilliseconds, 500, 1400)
            Assert.True(Settings.UseAUtostart)
            frm.chk_Autostart.Checked = False
            ' With autostart off the silence is kept, so the 1000 ms recording keeps about its
            ' full length.
            Assert.InRange(RecordWave(frm, 1000).Length.TotalMilliseconds, 800, 1400)
        Finally
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AutoGain_RaisesQuietAudioByAtMostTheGain_AndTheVolumeSliderScalesIt()
        ' A 1000 ms tone of peak 6553, looped, so every block of the input peaks near 6553.
        SetInput(6553, 1000)
        Dim frm = StartMain()
        Try
            frm.chk_AutoGain.Checked = False
            Assert.InRange(RecordWave(frm, 500).Peak, 6400, 6700)
            frm.chk_AutoGain.Checked = True
            frm.UD_Target.Value = 80
            frm.UD_Min.Value = 10
            frm.UD_Versterking.Value = 50
            ' The expected peak is 6553 × 1.5 ≈ 9830, the input raised by the full gain of 50;
            ' with target 25 below, the peak stops near the target instead, in 8000–8400.
            Assert.InRange(RecordWave(frm, 500).Peak, 9600, 10000)
            Assert.Equal(50D, Settings.Versterking)
            frm.UD_Target.Value = 25
            Assert.InRange(RecordWave(frm, 500).Peak, 8000, 8400)
            frm.chk_AutoGain.Checked = False
            frm.TrackBar1.Value = 50
            ' Setting Value raises ValueChanged but not Scroll, so the protected OnScroll is
            ' called by reflection to run the form's scroll handling; a volume of 50 halves the
            ' peak to about 3277.
            GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.TrackBar1, {EventArgs.Empty})
            Assert.InRange(RecordWave(frm, 500).Peak, 3200, 3350)
        Finally
            ' StandInSoundCard keeps its devices, and their channel volumes, in a shared module
            ' array, so the slider's change would carry into later tests unless it is set back to
            ' 100 here.
            frm.AudioSoundRecorder1.SetInputDeviceChannelVolume(0, 0, 100)
            Close(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SoundCard_ChoosesDeviceAndChannel_AndRefusesAnInaccessibleDevice()
        Dim frm = StartMain()
        Try
            Assert.Equal({"Line In", "Microphone"}, frm.cmb_DevSource.Items.Cast(Of String))
            frm.cmb_DevInput.SelectedIndex = 1
            ' Settings.Source holds the chosen device index and Settings.Line the chosen channel
            ' index.
            Assert.Equal(1S, Settings.Source)
            Assert.Equal(3, frm.cmb_DevSource.Items.Count)
            ' The saved channel (Line) is kept on the new device.
            Assert.Equal(0, frm.cmb_DevSource.SelectedIndex)
            frm.cmb_DevSource.SelectedIndex = 2
            Assert.Equal(2S, Settings.Line)
            ' -1 selects no device; the form must report it and go back to device 1.
            frm.cmb_DevInput.SelectedIndex = -1
            Assert.True(Shown("The selected device is not accessible"))
            Assert.Equal(1, frm.cmb_DevInput.SelectedIndex)
        Finally
            Close(frm)
        End Try
    End Sub
End Class
