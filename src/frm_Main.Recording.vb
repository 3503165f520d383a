' Runs a recording workflow for items listed in a database grid. On load the form checks the
' database and local folders, fills the item table, sets up the recorder component and its device
' lists, and validates a stored licence string. When a grid row, date or hour changes, Naam_Change
' rebuilds a local path and a destination path and shows them in two labels. StartRecord records
' to the local path, and StopRecord moves the file to the destination. flgRecord, Blokkeer and
' MinMax share the recording state, the button state and the compact or expanded layout.
Imports AudioSoundRecorder
Imports System.IO
Imports System.Text
Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only after StartRecord reaches the recorder start without an exception, and cleared by
    ''' StopRecord. StartRecord returns early while it is set, and FormClosing refuses to close.
    ''' </summary>
    Dim flgRecord As Boolean = False
    Dim bSliderBusy As Boolean = False
    ''' <summary>
    ''' Vergroot reads this to pick a layout and then inverts it. False means the next call makes
    ''' the form compact, which is the case while the form is expanded; True means the next call
    ''' expands it.
    ''' </summary>
    Dim MinMax As Boolean = False
    Dim flgPause As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every close request is cancelled while a recording runs, including Application.Exit from the
    ''' menu, so the user has to stop first.
    ''' </summary>
    Private Sub frm_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If flgRecord Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Device and channel indexes used by UpdateInputCombos and the volume calls; the change
    ''' handlers keep them equal to My.Settings.Source and My.Settings.Line.
    ''' </summary>
    Dim m_nCurrInputDevice As Short = 0
    Dim m_nCurrInputChannel As Short = 0
    Private Sub frm_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' An empty setting falls back to a subfolder of the roaming application data folder.
            If My.Settings.DatabaseLocatie.Trim = String.Empty Then
                My.Settings.DatabaseLocatie = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ROnAR"
            End If
            ' The trailing backslash lets the database file name be appended directly here, in the
            ' connection string and in SetCarmenDir.
            If Not My.Settings.DatabaseLocatie.EndsWith("\") Then
                My.Settings.DatabaseLocatie += "\"
            End If
            ' If the database file is missing, the user is asked for its folder, and SetCarmenDir
            ' reloads the table from the new location.
            If Not File.Exists(My.Settings.DatabaseLocatie & "ItemPlannerServer.mdb") Then
                MessageBox.Show("U heeft geen geldige Database directory opgegeven", "Invoerfout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                SetCarmenDir()
            End If
            WaarschuwingBijStopToolStripMenuItem.Checked = My.Settings.WarningOnStop

            If My.Settings.LogDir.Trim = String.Empty Then
                SetLogdir()
            End If

            ' On first run a hashed default is stored, so a settings password always exists after
            ' load.
            If My.Settings.pwdSettings = String.Empty Then
                My.Settings.pwdSettings = HashData("PreRecorder")
                My.Settings.Save()
            End If
            RB_AudioTypeMP3.Checked = My.Settings.AudioMP3
            RB_AudioTypeWave.Checked = Not RB_AudioTypeMP3.Checked
            ' The adapter reads tblItems from the chosen folder, and DG_Items shows those rows.
            TblItemsTableAdapter.Connection.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & My.Settings.DatabaseLocatie & "ItemPlannerServer.mdb"
            Me.TblItemsTableAdapter.Fill(Me.ItemPlannerServerDataSet.tblItems)


            ' The recorder must be initialised before devices are enumerated and before the VU
            ' meter is created.
            AudioSoundRecorder1.InitRecorder(0, -1)
            AudioSoundRecorder1.DisplayVUMeter.Create(IntPtr.Zero)

            m_hWndVuMeterLeft = CreateVuMeter(Me.labelVuMeterLeft)
            m_hWndVuMeterRight = CreateVuMeter(Me.labelVuMeterRight)

            cmb_DevInput.Items.Clear()
            Dim nCnt As Integer = 0
            For nCnt = 0 To AudioSoundRecorder1.GetInputDevicesCount - 1
                cmb_DevInput.Items.Add(AudioSoundRecorder1.GetInputDeviceDesc(CShort(nCnt)))
            Next
            ' Setting SelectedIndex raises cmb_DevInput_SelectedIndexChanged, which switches the
            ' device, fills the channel list and saves settings. The second assignment repeats the
            ' same index and raises no further change.
            cmb_DevInput.SelectedIndex = My.Settings.Source
            m_nCurrInputDevice = My.Settings.Source
            cmb_DevInput.SelectedIndex = m_nCurrInputDevice

            UpdateInputCombos()
            cmb_Bitrate.Text = My.Settings.BitRate
            cmb_uur.Text = "01"
            Blokkeer(False)
            ' Setting MinMax to True before Vergroot makes the form open expanded, and MinMax then
            ' ends as False.
            MinMax = True
            Vergroot()
            Dim s As String
            Dim sTemp As String
            Dim sTempstring As String
            Dim lTempnumber As Short
' Retry target: after a new licence is entered or a rejected code is cleared, control jumps back
' here. An empty setting makes Encryption generate and store a fresh code.
DoNewEvaluation:
            If My.Settings.Licentiecode.Trim = String.Empty Then
                Licentie_Code = Encryption()
                My.Settings.Licentiecode = Licentie_Code
                My.Settings.Save()
            Else
                Licentie_Code = My.Settings.Licentiecode
            End If
            Temp_Licentie = Decryption(Licentie_Code)
            ' The test is "> 0", so the word True at the very start of the string would not mark
            ' an evaluation licence.
            Licentie_Evaluatie = (Temp_Licentie.IndexOf("True") > 0)

            ' Characters 8–11, 5–6 and 2–3 are joined with ", " and parsed by CDate. A string
            ' shorter than 12 characters throws, and the Catch then skips the rest of the load.
            sTempstring = Temp_Licentie.Substring(8, 4) & ", " & Temp_Licentie.Substring(5, 2) & ", " & Temp_Licentie.Substring(2, 2)
            Licentie_Datum = CDate(sTempstring)
            If Licentie_Evaluatie Then
                ' Elapsed days decide the case: over 30 means expired, negative means the stored
                ' date lies ahead and the code is regenerated, and otherwise the remaining days
                ' are shown. For example, 12 days elapsed gives 30 - 12 = "18 dagen".
                lTempnumber = CShort(Today.Subtract(Licentie_Datum).Days)
                If lTempnumber > 30 Then
                    sTemp = "Uw evaluatieperiode van 30 dagen is verstreken" & vbNewLine & "Wilt u een nieuw Serienummer ingeven?"
                    sTemp += vbNewLine & "of stuur een email naar licentie@recorder-voorbeeld.example"
                    If MsgBox(sTemp, MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = vbYes Then
                        Dim NewForm As New frm_Licentie
                        NewForm.ShowDialog(Me)
                        ' Loops until the licence passes or the user declines. Application.Exit
                        ' returns, so execution still continues below it.
                        GoTo DoNewEvaluation
                    Else
                        Application.Exit()
                    End If
                ElseIf lTempnumber < 0 Then
                    My.Settings.Licentiecode = String.Empty
                    My.Settings.Save()
                    GoTo DoNewEvaluation
                Else
                    Lbl_evaluatie2.Text = 30 - lTempnumber & " dagen"
                    MessageBox.Show("U heeft nog: " & 30 - lTempnumber & " dagen voor deze Evaluatie versie van ROnAR Programma Pre Recorder", "Programma Pre Recorder", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            ' The first two characters must be one of the three listed prefixes. Any other prefix
            ' clears the code, and the loop regenerates one.
            s = Temp_Licentie.Substring(0, 2)
            Select Case s
                Case "PR", "RR", "RL"    'Pre Recorder
                Case Else
                    'Verkeerde Licentie
                    MessageBox.Show("U heeft een verkeerd Licentienr ingevoerd voor ROnAR Programma Pre Recorder", "Programma Pre Recorder", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    My.Settings.Licentiecode = String.Empty
                    My.Settings.Save()
                    GoTo DoNewEvaluation
            End Select
            lbl_Evaluatie.Visible = Licentie_Evaluatie
            Lbl_evaluatie2.Visible = Licentie_Evaluatie
            ' The mode flag drives three controls: the menu check is its inverse, and editing and
            ' the broadcast-date checkbox appear only when the flag is set.
            GebruikVoorCarmenToolStripMenuItem.Checked = Not My.Settings.NoUseforCarmen
            BewerkenToolStripMenuItem.Enabled = My.Settings.NoUseforCarmen
            chkUseUitzendDatum.Visible = My.Settings.NoUseforCarmen
            ProgrammaOpDeVoorgrondToolStripMenuItem.Checked = My.Settings.Voorgrond
            ' Showing the main form first lets the splash dialog open modally over a visible
            ' window.
            Show()
            Dim Splash As New frm_Splash
            Splash.ShowDialog()
        Catch ex As Exception
            ' Any exception is logged, and the remaining load steps are skipped.
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default data-error dialog.
    ''' </summary>
    Private Sub DG_Items_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DG_Items.DataError
        Try
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' Builds two paths for the selected item. sLocalFile is the local recording in LogDir.
    ''' sDestinationFile is the destination, whose folder is taken from column 2. Both end in the
    ''' column 3 name, then a date suffix, an optional hour and the extension.
    ''' </summary>
    Private Sub Naam_Change(sender As Object, e As EventArgs) Handles DG_Items.SelectionChanged, DTP_Uitzenddatum.ValueChanged, chkUseUitzendDatum.CheckedChanged, cmb_uur.SelectedValueChanged
        Try
            Dim sLocalFile As New StringBuilder
            Dim sDestinationFile As New StringBuilder()
            sLocalFile.Append(My.Settings.LogDir)
            ' With an empty grid the labels keep their previous paths.
            If DG_Items.RowCount > 0 Then
                ' Values come from the selected cells by position, so column order in the
                ' selection matters.
                sDestinationFile.Append(DG_Items.SelectedCells(2).Value.ToString)
                If Not sLocalFile.ToString.EndsWith("\") Then sLocalFile.Append("\")
                If Not sDestinationFile.ToString.EndsWith("\") Then sDestinationFile.Append("\")
                sLocalFile.Append(DG_Items.SelectedCells(3).Value.ToString) 'bestandsnaam opbouwen
                sDestinationFile.Append(DG_Items.SelectedCells(3).Value.ToString) 'bestandsnaam opbouwen

                ' The default mode always appends the date. "ddMMyyy" gives day, month and a year
                ' of at least three digits.
                If My.Settings.NoUseforCarmen = False Then
                    sLocalFile.Append(DTP_Uitzenddatum.Value.ToString("ddMMyyy"))
                    sDestinationFile.Append(DTP_Uitzenddatum.Value.ToString("ddMMyyy"))
                Else
                    ' Here the date format comes from the item's column 4, with hour specifiers
                    ' removed so the hour comes only from cmb_uur. For example, "yyyyMMddHH"
                    ' becomes "yyyyMMdd".
                    If My.Settings.UseUitzendDatum Then
                        If Not DG_Items.SelectedCells(4).Value.ToString.Trim = String.Empty Then
                            Dim sTemp = DG_Items.SelectedCells(4).Value.ToString.Trim
                            sTemp = sTemp.Replace("hh", "")
                            sTemp = sTemp.Replace("HH", "")
                            sLocalFile.Append(DTP_Uitzenddatum.Value.ToString(sTemp))
                            sDestinationFile.Append(DTP_Uitzenddatum.Value.ToString(sTemp))
                        End If
                    End If
                End If
                ' The hour suffix and hour picker apply only when column 5 holds a number above 1;
                ' an empty cell or a value of 1 hides the picker.
                If My.Settings.UseUitzendDatum Then
                    If Not DG_Items.SelectedCells(5).Value.ToString.Trim = String.Empty Then
                        If DG_Items.SelectedCells(5).Value > 1 Then
                            cmb_uur.Visible = True
                            sLocalFile.Append(cmb_uur.Text)
                            sDestinationFile.Append(cmb_uur.Text)
                        Else
                            cmb_uur.Visible = False
                        End If
                    Else
                        cmb_uur.Visible = False
                    End If
                Else
                    cmb_uur.Visible = False
                End If
                lbl_uur.Visible = cmb_uur.Visible
                If My.Settings.AudioMP3 Then
                    sLocalFile.Append(".mp3")
                    sDestinationFile.Append(".mp3")
                Else
                    sLocalFile.Append(".wav")
                    sDestinationFile.Append(".wav")
                End If
                lbl_ProgrammaNaam.Text = sLocalFile.ToString
                lbl_ProgrammaNaam2.Text = sDestinationFile.ToString
                ' The destination label is hidden when both builders hold the same path.
                lbl_ProgrammaNaam2.Visible = Not sLocalFile.Equals(sDestinationFile)
            End If
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
    End Sub

    Private Sub StartRecord()
        Try
            ' Guard against starting a second recording over a running one.
            If flgRecord = True Then Exit Sub

            Dim sFile As String = lbl_ProgrammaNaam.Text
            ' A previous local file with the same name is deleted without asking.
            If File.Exists(sFile) Then File.Delete(sFile)

            ' MP3 uses constant bitrate. The setting holds kbps as text, so 128 becomes 128000,
            ' and silence discarding follows chk_Autostart.
            If My.Settings.AudioMP3 Then
                With AudioSoundRecorder1
                    .EncodeFormats.ForRecording = enumEncodingFormats.enumMP3
                    .EncodeFormats.MP3.EncodeMode = enumMp3EncodeModes.enumCBR
                    .EncodeFormats.MP3.CBR = My.Settings.BitRate * 1000
                    .DiscardSilence = chk_Autostart.Checked
                    .SilenceMinLength = UDSilenceLength.Value
                    .SilenceThreshold = UDThreshold.Value
                End With
            Else
                AudioSoundRecorder1.EncodeFormats.ForRecording = enumEncodingFormats.enumWAVPCM
            End If
            AudioSoundRecorder1.EncodeFormats.ResampleMode = enumResampleModes.enumOldRate
            AudioSoundRecorder1.EncodeFormats.ResampleCustomFrequency = 44100
            AudioSoundRecorder1.EncodeFormats.ResampleCustomChannels = 2
            ' The automatic gain values are read from the up-down controls on every start, so
            ' changes apply to the next recording.
            AudioSoundRecorder1.SetAutoGainControllerSettings(CShort(UD_Target.Value), CShort(UD_Min.Value), CShort(UD_Versterking.Value), 100)
            AudioSoundRecorder1.EnableAutoGainController(chk_AutoGain.Checked)
            ' The broadcast date, the column 1 value and the program version are written as tag
            ' data for this session.
            AudioSoundRecorder1.TagInfoAddToRecSession("Uitzend Datum: " & DTP_Uitzenddatum.Value.ToString, DG_Items.SelectedCells(1).Value.ToString, "ROnAR Pre Recorder " & Application.ProductVersion, Now.Year)
            AudioSoundRecorder1.StartFromInputDevice(sFile)


            ToolStripStatusLabel1.Text = sFile
            ToolStripStatusLabel2.Text = ""

            ' The flag and buttons switch only after StartFromInputDevice returns. On an exception
            ' the Catch puts the buttons back to idle.
            flgRecord = True
            Blokkeer(True)
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
            Blokkeer(False)
        End Try
    End Sub

    Private Sub StopRecord()
        Dim bstop As Boolean = False
        ' The confirmation defaults to No, so pressing Enter keeps recording.
        If WaarschuwingBijStopToolStripMenuItem.Checked = True Then
            If MessageBox.Show("Werkelijk Stoppen met de Opname?", "Stoppen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                bstop = True
            Else
                bstop = False
            End If
        Else
            bstop = True
        End If
        If bstop = True Then
            ' The flag is cleared before Stop so closing is allowed again even if later steps
            ' fail.
            flgRecord = False
            AudioSoundRecorder1.Stop()
            ToolStripStatusLabel1.Text = String.Empty
            ' Pending window messages are processed before the file is touched.
            Application.DoEvents()
            ' The file is moved only when the paths differ. If the user declines to overwrite,
            ' File.Move fails on the existing file and the Catch reports that the file stays
            ' local.
            If Not lbl_ProgrammaNaam.Text.Equals(lbl_ProgrammaNaam2.Text) Then
                If File.Exists(lbl_ProgrammaNaam2.Text) Then
                    If MessageBox.Show("de file bestaat al op de server." & vbCrLf & "Wilt U deze overschrijven", "File bestaat al", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        File.Delete(lbl_ProgrammaNaam2.Text)
                    End If
                End If
                Try
                    File.Move(lbl_ProgrammaNaam.Text, lbl_ProgrammaNaam2.Text)
                Catch
                    If My.Settings.NoUseforCarmen Then
                        MessageBox.Show("De file kon niet worden gekopieerd naar de doel directory." & vbCrLf & "Het bestand staat in Uw Lokale opslag Directory", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("De file kon niet worden gekopieerd naar de Carmen server." & vbCrLf & "Het bestand staat in Uw Lokale opslag Directory", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Finally
                    Blokkeer(False)
                End Try
            Else
                Blokkeer(False)
            End If
            ' The grid is reloaded after each stop, which raises SelectionChanged and rebuilds the
            ' paths.
            TblItemsTableAdapter.Fill(Me.ItemPlannerServerDataSet.tblItems)
        End If
    End Sub
    ''' <summary>
    ''' True means recording: Record and the folder buttons are disabled, and Stop is enabled. False
    ''' reverses this.
    ''' </summary>
    Sub Blokkeer(ByVal Vrijgave As Boolean)
        but_Record.Enabled = Not Vrijgave
        StartRecordToolStripMenuItem.Enabled = Not Vrijgave
        But_Stop.Enabled = Vrijgave
        StopRecordToolStripMenuItem.Enabled = Vrijgave
        But_CarmenDir.Enabled = Not Vrijgave
        but_Logdir.Enabled = Not Vrijgave
    End Sub
    Private Sub UpdateInputCombos()
        Try
            Dim nChannelCount As Short
            Dim sDesc As String
            Dim nCnt As Short
            cmb_DevSource.Items.Clear()
            ' The channel list is rebuilt for the current device. A saved Line below zero selects
            ' the device default instead; an index out of range throws and is logged.
            nChannelCount = AudioSoundRecorder1.GetInputDeviceChannelsCount(m_nCurrInputDevice)
            For nCnt = 0 To nChannelCount - 1
                sDesc = AudioSoundRecorder1.GetInputDeviceChannelDesc(m_nCurrInputDevice, nCnt)
                cmb_DevSource.Items.Add(sDesc)
            Next
            m_nCurrInputChannel = AudioSoundRecorder1.GetInputDeviceChannelDefault(m_nCurrInputDevice)
            If My.Settings.Line < 0 Then
                ' Setting SelectedIndex raises cmb_DevSource_SelectedIndexChanged, which makes
                ' that channel the default and saves it.
                cmb_DevSource.SelectedIndex = m_nCurrInputChannel
            Else
                cmb_DevSource.SelectedIndex = My.Settings.Line
            End If
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
    End Sub

    Private Sub cmb_DevInput_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_DevInput.SelectedIndexChanged
        Try
            Dim nIndex As Short = CShort(cmb_DevInput.SelectedIndex)
            ' On failure the combo returns to the saved index, which re-enters this handler with
            ' that index.
            Dim nErr As enumErrorCodes = AudioSoundRecorder1.ChangeInputDevice(nIndex)
            If nErr = enumErrorCodes.ERR_NOERROR Then
                m_nCurrInputDevice = nIndex
                cmb_DevInput.SelectedIndex = m_nCurrInputDevice
                My.Settings.Source = m_nCurrInputDevice
                UpdateInputCombos()
            Else
                MessageBox.Show("The selected device is not accessible")
                cmb_DevInput.SelectedIndex = My.Settings.Source
            End If
            ' The slider follows the current channel's volume after every device change.
            Me.TrackBar1.Value = AudioSoundRecorder1.GetInputDeviceChannelVolume(m_nCurrInputDevice, m_nCurrInputChannel)
            My.Settings.Save()
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
    End Sub

    Private Sub TrackBar1_MouseDown(sender As Object, e As MouseEventArgs) Handles TrackBar1.MouseDown
        bSliderBusy = True
    End Sub

    Private Sub TrackBar1_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBar1.MouseUp
        bSliderBusy = False
    End Sub
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' The saved Source and Line are used; they match the current fields because both change
        ' handlers write them.
        AudioSoundRecorder1.SetInputDeviceChannelVolume(My.Settings.Source, My.Settings.Line, CShort(TrackBar1.Value))
        ToolTip1.SetToolTip(TrackBar1, TrackBar1.Value.ToString)
    End Sub


    Private Sub but_Record_Click(sender As Object, e As EventArgs) Handles but_Record.Click, StartRecordToolStripMenuItem.Click
        StartRecord()
        ' MinMax False means the form is expanded, so starting a recording makes it compact.
        If MinMax = False Then
            Vergroot()
        End If
        But_Stop.Select()
    End Sub

    Private Sub But_Stop_Click(sender As Object, e As EventArgs) Handles But_Stop.Click, StopRecordToolStripMenuItem.Click
        StopRecord()
        ' After a stop the form expands again if it is compact, even when the stop was declined.
        If MinMax = True Then
            Vergroot()
        End If
    End Sub

    Private Sub cmb_DevSource_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_DevSource.SelectedIndexChanged
        Try
            m_nCurrInputChannel = CType(cmb_DevSource.SelectedIndex, Short)
            AudioSoundRecorder1.SetInputDeviceChannelDefault(m_nCurrInputDevice, m_nCurrInputChannel)
            My.Settings.Line = m_nCurrInputChannel
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
        My.Settings.Save()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        My.Forms.AboutBox1.Show()
    End Sub
    ''' <summary>
    ''' A cancelled dialog keeps the previous folder. The program exits only when no folder was ever
    ''' set.
    ''' </summary>
    Sub SetLogdir()
        Try
            FolderBrowserDialog1.Description = "Kies een lokale directory waar U de bestanden tijdelijk wilt opslaan"
            FolderBrowserDialog1.ShowNewFolderButton = True
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.LogDir = FolderBrowserDialog1.SelectedPath
                My.Settings.Save()

            Else
                If My.Settings.LogDir.Trim = String.Empty Then
                    MessageBox.Show("U heeft geen geldige directory opgegeven om de bestanden tijdelijk op te slaan", "Invoerfout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.Exit()
                End If
            End If
            ' The local path depends on LogDir, so both path labels are rebuilt.
            Naam_Change(but_Logdir, New EventArgs) 'filenaam aanpassen
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
    End Sub
    Sub SetCarmenDir()
        Try
            FolderBrowserDialog1.ShowNewFolderButton = False
            Dim s As String = "Selecteer de "
            ' The folder prompt mentions the server name only when the mode flag is off.
            If Not My.Settings.NoUseforCarmen Then s &= "Carmen "
            s &= "Directory waar de ItemPlanner database staat"
            FolderBrowserDialog1.Description = s

            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.DatabaseLocatie = FolderBrowserDialog1.SelectedPath
            Else
                If My.Settings.DatabaseLocatie.Trim = String.Empty Then
                    MessageBox.Show("U heeft geen geldige directory opgegeven", "Invoerfout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.Exit()
                End If
            End If
            If Not My.Settings.DatabaseLocatie.EndsWith("\") Then
                My.Settings.DatabaseLocatie = My.Settings.DatabaseLocatie & "\"
            End If
            My.Settings.Save()
            ' ClearBeforeFill makes the reload replace the rows from the previous database instead
            ' of adding to them.
            TblItemsTableAdapter.ClearBeforeFill = True
            TblItemsTableAdapter.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.DatabaseLocatie & "ItemPlannerServer.mdb"
            TblItemsTableAdapter.Fill(Me.ItemPlannerServerDataSet.tblItems)

        Catch ex As Exception
            My.Application.Log.WriteEntry(Now & " -- " & TypeName(Me) & " " & ex.Message & " " & ex.StackTrace)
        End Try
    End Sub

    Private Sub BindingSource1_DataError(sender As Object, e As BindingManagerDataErrorEventArgs)
        Try
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.StackTrace)
        End Try

    End Sub

    Private Sub cmb_Bitrate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Bitrate.SelectedIndexChanged
        ' The bitrate is stored as text; StartRecord multiplies it by 1000.
        My.Settings.BitRate = cmb_Bitrate.Text
        My.Settings.Save()
    End Sub

    Private Sub but_MinMax_Click(sender As Object, e As EventArgs) Handles but_MinMax.Click
        Vergroot()
    End Sub

    Private Sub But_Pauze_Click(sender As Object, e As EventArgs) Handles But_Pauze.Click, PauzeRecordToolStripMenuItem.Click
        ' Toggle: any state other than paused calls Pause, and paused calls Resume.
        If AudioSoundRecorder1.Status <> enumRecorderStates.enumPauseRecording Then
            AudioSoundRecorder1.Pause()
        Else
            If AudioSoundRecorder1.Status = enumRecorderStates.enumPauseRecording Then AudioSoundRecorder1.Resume()
        End If
    End Sub
    Private Sub Vergroot()
        ' The compact layout is always 350×360 with the settings panel collapsed. The expanded
        ' layout is 900 wide, and 640 high with the settings panel only when
        ' InstellingenToolStripMenuItem is checked, otherwise 450.
        If MinMax = False Then
            Me.Width = 350
            Me.Height = 360
            SplitContainer1.Panel2Collapsed = True
        Else
            Me.Width = 900
            If InstellingenToolStripMenuItem.Checked Then
                Me.Height = 640
                SplitContainer1.Panel2Collapsed = False
            Else
                SplitContainer1.Panel2Collapsed = True
                Me.Height = 450
            End If
        End If
        ' Each call flips MinMax, so two calls restore the original layout.
        MinMax = Not MinMax
        GroupBox1.Select()
    End Sub

End Class
