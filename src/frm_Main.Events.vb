' Event handlers for the main form: menu items save choices to My.Settings at once, and the
' settings view and the data editor sit behind a password dialog. Other handlers open the log or
' history file, pick folders, and pass the recorder control's events on to the buttons, the two VU
' meters and the duration label. The numeric controls and checkboxes send silence-detection and
' auto-gain values straight to AudioSoundRecorder1. Meter handles kept in m_hWndVuMeterLeft and
' m_hWndVuMeterRight must refer to meters already made, of the kind CreateVuMeter returns, before
' VU events arrive.
Imports AudioSoundRecorder

Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

    Private Sub InstellingenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstellingenToolStripMenuItem.Click
        ' The password is asked for only when the item becomes checked; unchecking goes straight
        ' to MinMax and Vergroot.
        If InstellingenToolStripMenuItem.Checked Then
            ' The prompt is skipped when the stored hash equals HashData of the literal
            ' "PreRecorder". The shared default instance of frm_Password is used, with Wijzigen
            ' False to ask for the password rather than change it.
            If My.Settings.pwdSettings <> HashData("PreRecorder") Then
                frm_Password.Wijzigen = False
                If frm_Password.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("U heeft een verkeerd Paswoord ingevoerd", "Foutief Paswoord", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' A cancelled dialog is treated as a wrong password: the check mark is undone
                    ' and MinMax and Vergroot are not reached.
                    InstellingenToolStripMenuItem.CheckState = CheckState.Unchecked
                    Exit Sub
                End If
            End If
        Else
        End If

        MinMax = True
        Vergroot()
    End Sub

    Private Sub GebruikVoorCarmenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GebruikVoorCarmenToolStripMenuItem.Click
        ' The setting holds the inverse of the check mark, so checking the item hides
        ' chkUseUitzendDatum and disables the edit menu on the next two lines.
        My.Settings.NoUseforCarmen = Not GebruikVoorCarmenToolStripMenuItem.Checked
        My.Settings.Save()
        chkUseUitzendDatum.Visible = My.Settings.NoUseforCarmen
        BewerkenToolStripMenuItem.Enabled = My.Settings.NoUseforCarmen

    End Sub

    Private Sub LicentieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicentieToolStripMenuItem.Click
        Dim frm As New frm_Licentie
        frm.ShowDialog()
        ' Both evaluation labels are read again after the modal license dialog returns, so they
        ' follow Licentie_Evaluatie as it stands then.
        lbl_Evaluatie.Visible = Licentie_Evaluatie
        Lbl_evaluatie2.Visible = Licentie_Evaluatie
    End Sub

    Private Sub TblItemsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Validate commits the focused control's pending value, EndEdit pushes the current row
            ' into the DataTable, and only then does Update write tblItems to the database; in any
            ' other order the last edit would not be saved.
            Me.Validate()
            Me.TblItemsBindingSource.EndEdit()
            Me.TblItemsTableAdapter.Update(Me.ItemPlannerServerDataSet.tblItems)

        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub BewerkenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BewerkenToolStripMenuItem.Click
        Try
            ' Same password gate as the settings menu, but a cancel only shows the message and
            ' ends the handler.
            If My.Settings.pwdSettings <> HashData("PreRecorder") Then
                frm_Password.Wijzigen = False
                If frm_Password.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("U heeft een verkeerd Paswoord ingevoerd", "Foutief Paswoord", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            Dim frm As New frm_Data
            frm.ShowDialog()
            ' tblItems is refilled after the data form closes, so this form shows the rows as that
            ' form left them.
            Me.TblItemsTableAdapter.Fill(Me.ItemPlannerServerDataSet.tblItems)
        Catch ex As Exception
            ' Unlike the other handlers, this one writes a plain log entry of time, form type
            ' name, message and stack trace.
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try

    End Sub

    Private Sub PaswoordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PaswoordToolStripMenuItem.Click
        ' A new instance with Wijzigen True is used for changing the password and is disposed once
        ' the modal dialog returns, leaving the shared default instance untouched.
        Dim Paswoord = New frm_Password
        Paswoord.Wijzigen = True
        Paswoord.ShowDialog()
        Paswoord.Dispose()
    End Sub

    Private Sub chkUseUitzendDatum_Click(sender As Object, e As EventArgs) Handles chkUseUitzendDatum.Click
        ' Settings are saved first, then Naam_Change runs with the checkbox as sender, just as if
        ' it had raised that handler.
        My.Settings.Save()
        Naam_Change(chkUseUitzendDatum, New EventArgs)
    End Sub

    Private Sub But_Exit_Click(sender As Object, e As EventArgs) Handles But_Exit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons; AudioMP3 becomes True only when the MP3 button is
    ''' checked, so a click on Wave stores False.
    ''' </summary>
    Private Sub RB_AudioType_Click(sender As Object, e As EventArgs) Handles RB_AudioTypeMP3.Click, RB_AudioTypeWave.Click
        Try
            My.Settings.AudioMP3 = RB_AudioTypeMP3.Checked
            My.Settings.Save()
            Naam_Change(RB_AudioTypeMP3, New EventArgs)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub ErrorLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ErrorLogToolStripMenuItem.Click
        Try
            ' The desktop's opener (xdg-open) opens the log with the program for its type; Mono's
            ' Process.Start of a document does not start it here.
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\Programma Recorder.log") Then
                ' The path is wrapped in quotes so the space in "Programma Recorder.log" stays
                ' inside one argument to xdg-open.
                Process.Start("xdg-open", """" & My.Application.Info.DirectoryPath & "/Programma Recorder.log""")
            Else
                MessageBox.Show("Er zijn nog geen errors opgeslagen.", "Error Log", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub HistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoryToolStripMenuItem.Click
        ' History.txt is opened the same way as the log, with xdg-open and a quoted path, and with
        ' no check that the file exists.
        Process.Start("xdg-open", """" & My.Application.Info.DirectoryPath & "/History.txt""")
    End Sub

    Private Sub But_CarmenDir_Click(sender As Object, e As EventArgs) Handles But_CarmenDir.Click
        Try
            SetCarmenDir()
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub but_Logdir_Click(sender As Object, e As EventArgs) Handles but_Logdir.Click
        Try
            SetLogdir()
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub


    Private Sub ProgrammaOpDeVoorgrondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgrammaOpDeVoorgrondToolStripMenuItem.Click
        ' The check mark is stored as is and saved at once; nothing on the form changes here.
        My.Settings.Voorgrond = ProgrammaOpDeVoorgrondToolStripMenuItem.Checked
        My.Settings.Save()
    End Sub

    '' various events triggered by AudioSoundRecorder control
#Region "AudioSoundRecorder Events"
    Private Sub audioSoundRecorder1_RecordingStarted(sender As Object, e As EventArgs) Handles AudioSoundRecorder1.RecordingStarted
        But_Stop.Enabled = True
        But_Pauze.Enabled = True
        ' While recording, Record is disabled and Stop and Pause enabled; the RecordingStopped
        ' handler restores the opposite state.
        but_Record.Enabled = False

    End Sub

    Private Sub audioSoundRecorder1_RecordingStopped(sender As Object, e As AudioSoundRecorder.RecordingStoppedEventArgs) Handles AudioSoundRecorder1.RecordingStopped
        But_Stop.Enabled = False
        But_Pauze.Enabled = False
        but_Record.Enabled = True
        ' bResult False means the session ended on an encoder error; the buttons are reset either
        ' way.
        If Not e.bResult Then
            MessageBox.Show("Recording session was terminated due to an error generated by Lame encoder")
        End If

    End Sub


    Private Sub audioSoundRecorder1_RecordingPaused(sender As Object, e As EventArgs) Handles AudioSoundRecorder1.RecordingPaused
        ' The pause button's text shows the action its next click takes, and RecordingResumed sets
        ' it back.
        But_Pauze.Text = "Resume recording"
    End Sub

    Private Sub audioSoundRecorder1_RecordingResumed(sender As Object, e As EventArgs) Handles AudioSoundRecorder1.RecordingResumed
        But_Pauze.Text = "Pause recording"

    End Sub


    Private Sub audioSoundRecorder1_VUMeterValueChange(sender As Object, e As AudioSoundRecorder.VUMeterValueChangeEventArgs) Handles AudioSoundRecorder1.VUMeterValueChange
        '' Modify here VU Meter nPeakLeft and nPeakRight property value with the current 
        '' returned. The range can be from 0 to 32767

        ' nPeakLeft is the current PCM peak value for left channel
        ' nPeakRight is the current PCM peak value for right channel

        AudioSoundRecorder1.GraphicBarsManager.SetValue(m_hWndVuMeterLeft, e.nPeakLeft)
        ' Peaks go to the meters whose handles are kept in the two fields; their 0 to 32767 range
        ' matches the range CreateVuMeter sets.
        AudioSoundRecorder1.GraphicBarsManager.SetValue(m_hWndVuMeterRight, e.nPeakRight)

    End Sub


    Private Sub audioSoundRecorder1_RecordingDuration(sender As Object, e As AudioSoundRecorder.RecordingDurationEventArgs) Handles AudioSoundRecorder1.RecordingDuration
        LabelDuration.Text = AudioSoundRecorder1.GetFormattedTime(e.nDuration, False, True)
    End Sub
#End Region
    ''' <summary>
    ''' Lays a vertical meter over the given label's bounds, in the form's client coordinates
    ''' through the form's handle, and returns its handle. If any step throws, the error is logged
    ''' and no handle is returned.
    ''' </summary>
    Private Function CreateVuMeter(ctrlPosition As Label) As IntPtr
        Dim VuMeter As IntPtr
        Try
            ' We add our new created VU Meter to our VuMeter collection through "GraphicBarsManager" property
            VuMeter = AudioSoundRecorder1.GraphicBarsManager.Create(Handle, ctrlPosition.Left, ctrlPosition.Top, ctrlPosition.Width, ctrlPosition.Height)
            ' Setting default recording levels audio range
            AudioSoundRecorder1.GraphicBarsManager.SetRange(VuMeter, 0, Short.MaxValue)
            ' Settings VU Meter to a better look
            Dim GraphicalSettings As New GRAPHIC_BAR_SETTINGS
            ' The current settings are read first so that only the three fields below change and
            ' every other field keeps its default.
            AudioSoundRecorder1.GraphicBarsManager.GetGraphicalSettings(VuMeter, GraphicalSettings)
            GraphicalSettings.bAutomaticDrop = True
            GraphicalSettings.bAppearance3d = True
            GraphicalSettings.nOrientation = enumGraphicBarOrientations.GRAPHIC_BAR_ORIENT_VERTICAL
            AudioSoundRecorder1.GraphicBarsManager.SetGraphicalSettings(VuMeter, GraphicalSettings)
            Return VuMeter
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try

    End Function


    ''' <summary>
    ''' Polls the volume of the current input device and channel into TrackBar1. Any exception is
    ''' ignored, including the ArgumentOutOfRangeException a TrackBar raises for a value outside its
    ''' Minimum to Maximum, so that tick leaves the bar unchanged.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Updating Volume TrackBar (TrackBar1) object
            TrackBar1.Value = AudioSoundRecorder1.GetInputDeviceChannelVolume(m_nCurrInputDevice, m_nCurrInputChannel)
        Catch
        End Try
    End Sub

    Private Sub chk_AutoGain_CheckedChanged(sender As Object, e As EventArgs) Handles chk_AutoGain.CheckedChanged
        ' Only turns the controller on or off; its target, minimum and gain come from the numeric
        ' boxes below.
        AudioSoundRecorder1.EnableAutoGainController(chk_AutoGain.Checked)
    End Sub

    Private Sub UD_Versterking_ValueChanged(sender As Object, e As EventArgs)
        Try
            AudioSoundRecorder1.SetAutoGainControllerSettings(Convert.ToInt32(UD_Target.Value), Convert.ToInt32(UD_Min.Value), Convert.ToInt32(UD_Versterking.Value), 100)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub UD_Min_ValueChanged(sender As Object, e As EventArgs)
        Try
            AudioSoundRecorder1.SetAutoGainControllerSettings(Convert.ToInt32(UD_Target.Value), Convert.ToInt32(UD_Min.Value), Convert.ToInt32(UD_Versterking.Value), 100)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub UD_Target_ValueChanged(sender As Object, e As EventArgs) Handles UD_Target.ValueChanged
        Try
            ' All three boxes are sent together each time, with a fixed 100 as the fourth value.
            ' Convert.ToInt32 rounds a Decimal half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            AudioSoundRecorder1.SetAutoGainControllerSettings(Convert.ToInt32(UD_Target.Value), Convert.ToInt32(UD_Min.Value), Convert.ToInt32(UD_Versterking.Value), 100)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub UDThreshold_ValueChanged(sender As Object, e As EventArgs) Handles UDThreshold.ValueChanged
        Try
            ' The threshold is sent to the recorder at once; nothing here keeps it in My.Settings.
            AudioSoundRecorder1.SilenceThreshold = Convert.ToInt32(UDThreshold.Value)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try
    End Sub

    Private Sub UD_Min_ValueChanged_1(sender As Object, e As EventArgs) Handles UD_Min.ValueChanged
        ' Sends the same four values as UD_Target_ValueChanged, but the Decimals are converted
        ' implicitly and any exception is not caught here.
        AudioSoundRecorder1.SetAutoGainControllerSettings(UD_Target.Value, UD_Min.Value, UD_Versterking.Value, 100)
    End Sub

    Private Sub UD_Versterking_ValueChanged_1(sender As Object, e As EventArgs) Handles UD_Versterking.ValueChanged
        AudioSoundRecorder1.SetAutoGainControllerSettings(UD_Target.Value, UD_Min.Value, UD_Versterking.Value, 100)
    End Sub

    Private Sub UDSilenceLength_ValueChanged(sender As Object, e As EventArgs) Handles UDSilenceLength.ValueChanged
        ' Rounded to an integer just as the threshold is, and applied at once.
        AudioSoundRecorder1.SilenceMinLength = Convert.ToInt32(UDSilenceLength.Value)
    End Sub

    Private Sub chk_Autostart_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Autostart.CheckedChanged
        ' The checkbox sets whether the recorder discards silence, using the threshold and minimum
        ' length set above.
        AudioSoundRecorder1.DiscardSilence = chk_Autostart.Checked
    End Sub

    Private Sub WaarschuwingBijStopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WaarschuwingBijStopToolStripMenuItem.Click
        ' Stored and saved at once, like the other menu check marks.
        My.Settings.WarningOnStop = WaarschuwingBijStopToolStripMenuItem.Checked
        My.Settings.Save()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not when called from a finalizer;
        ' the base form is disposed in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
