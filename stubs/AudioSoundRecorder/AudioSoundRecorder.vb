' Stand-in for the AudioSoundRecorder control: records the stand-in sound card's input (see
' StandInSoundCard.vb) to a WAV file, or to an MP3 file through the lame program, with auto gain and
' silence detection. Only the members that the program calls or its designer sets are here.
Imports System.Diagnostics
Imports System.IO
Imports NAudio.Wave

Public Class AudioSoundRecorder
    Inherits UserControl

    Public Event RecordingStarted As EventHandler
    Public Event RecordingStopped As EventHandler(Of RecordingStoppedEventArgs)
    Public Event RecordingPaused As EventHandler
    Public Event RecordingResumed As EventHandler
    Public Event RecordingDuration As EventHandler(Of RecordingDurationEventArgs)
    Public Event VUMeterValueChange As EventHandler(Of VUMeterValueChangeEventArgs)

    Public ReadOnly Property EncodeFormats As New EncodeFormatSettings
    Public ReadOnly Property GraphicBarsManager As New GraphicBarsManager
    Public ReadOnly Property DisplayVUMeter As New VUMeterDisplay
    Public ReadOnly Property Status As enumRecorderStates

    Public Property DiscardSilence As Boolean
    ''' <summary>Peak (0-32767) below which a passage counts as silence.</summary>
    Public Property SilenceThreshold As Short
    ''' <summary>Milliseconds of silence after which the silence is left out.</summary>
    Public Property SilenceMinLength As Integer

    ' Properties that the designer sets; those that name the same thing as EncodeFormats forward.
    Public Property EncodeAacCustomString As String
    ''' <summary>
    ''' Apart from EncodeFormatForRecording, EncodeMp3CBR and EncodeMp3Mode, which forward to
    ''' EncodeFormats, these properties are only stored in this stub and nothing reads them. In the
    ''' real control they set the encoder options.
    ''' </summary>
    Public Property EncodeAacMode As enumAacEncodeModes
    Public Property EncodeAacQuality As Single
    Public Property EncodeAacWrapInMP4 As Boolean
    Public Property EncodeFormatForCdRipping As enumEncodingFormats
    Public Property EncodeFormatForExporting As enumEncodingFormats
    Public Property EncodeMp3ABR As Integer
    Public Property EncodeMp3CustomString As String
    Public Property EncodeMp3Downmix As Boolean
    Public Property EncodeMp3Presets As enumMp3EncodePresets
    Public Property EncodeOggBitrate As Integer
    Public Property EncodeOggCustomString As String
    Public Property EncodeOggDownmix As Boolean
    Public Property EncodeOggMode As enumOggEncodeModes
    Public Property EncodeOggQuality As Single
    Public Property EncodeOggResampleFreq As Integer
    Public Property EncodeWmaCBR As Integer
    Public Property EncodeWmaMode As enumWmaEncodeModes
    Public Property EncodeWmaVBRQuality As Integer

    Public Property EncodeFormatForRecording As enumEncodingFormats
        Get
            Return EncodeFormats.ForRecording
        End Get
        Set(value As enumEncodingFormats)
            EncodeFormats.ForRecording = value
        End Set
    End Property

    Public Property EncodeMp3CBR As Integer
        Get
            Return EncodeFormats.MP3.CBR
        End Get
        Set(value As Integer)
            EncodeFormats.MP3.CBR = value
        End Set
    End Property

    Public Property EncodeMp3Mode As enumMp3EncodeModes
        Get
            Return EncodeFormats.MP3.EncodeMode
        End Get
        Set(value As enumMp3EncodeModes)
            EncodeFormats.MP3.EncodeMode = value
        End Set
    End Property

    Private m_nDevice As Short
    Private m_bAutoGain As Boolean
    Private m_nGainTarget, m_nGainMinLevel, m_nGainMax As Integer
    Private m_sTagComment, m_sTagTitle, m_sTagAlbum As String
    Private m_nTagYear As Integer

    ' The running session: the input signal, the real-time clock, the output and the lame process.
    Private ReadOnly m_Clock As New Stopwatch
    Private WithEvents m_Timer As New Timer With {.Interval = 50}
    Private m_Input As Short()
    Private m_nInputFrames As Long
    Private m_nRecordedFrames As Long
    Private m_Out As Stream
    Private m_Lame As Process
    Private ReadOnly m_Silence As New List(Of Short)
    Private m_nSilenceFrames As Long

    ''' <summary>
    ''' In this stub InitRecorder ignores both device arguments and always selects input device 0,
    ''' unlike the real control, which initialises recording on the output and input devices it is
    ''' given.
    ''' </summary>
    Public Sub InitRecorder(nOutputDevice As Short, nInputDevice As Short)
        m_nDevice = 0
    End Sub

    Public Function GetInputDevicesCount() As Short
        Return CShort(Devices.Length)
    End Function

    Public Function GetInputDeviceDesc(nDevice As Short) As String
        Return Devices(nDevice).Description
    End Function

    Public Function GetInputDeviceChannelsCount(nDevice As Short) As Short
        Return CShort(Devices(nDevice).Channels.Length)
    End Function

    Public Function GetInputDeviceChannelDesc(nDevice As Short, nChannel As Short) As String
        Return Devices(nDevice).Channels(nChannel)
    End Function

    Public Function GetInputDeviceChannelDefault(nDevice As Short) As Short
        Return Devices(nDevice).DefaultChannel
    End Function

    Public Function SetInputDeviceChannelDefault(nDevice As Short, nChannel As Short) As enumErrorCodes
        If Not IsChannel(nDevice, nChannel) Then Return enumErrorCodes.ERR_INVALID_DEVICE
        Devices(nDevice).DefaultChannel = nChannel
        Return enumErrorCodes.ERR_NOERROR
    End Function

    Public Function GetInputDeviceChannelVolume(nDevice As Short, nChannel As Short) As Short
        Return Devices(nDevice).Volumes(nChannel)
    End Function

    Public Function SetInputDeviceChannelVolume(nDevice As Short, nChannel As Short, nVolume As Short) As enumErrorCodes
        If Not IsChannel(nDevice, nChannel) Then Return enumErrorCodes.ERR_INVALID_DEVICE
        Devices(nDevice).Volumes(nChannel) = Math.Max(CShort(0), Math.Min(CShort(100), nVolume))
        Return enumErrorCodes.ERR_NOERROR
    End Function

    Public Function ChangeInputDevice(nDevice As Short) As enumErrorCodes
        If Not IsDevice(nDevice) Then Return enumErrorCodes.ERR_INVALID_DEVICE
        m_nDevice = nDevice
        Return enumErrorCodes.ERR_NOERROR
    End Function

    Public Sub EnableAutoGainController(bEnable As Boolean)
        m_bAutoGain = bEnable
    End Sub

    ''' <summary>
    ''' Sets the auto gain: audio above nMinLevel percent of full scale is raised towards nTarget
    ''' percent, by at most nGain percent. The percentages are of nScale.
    ''' </summary>
    Public Sub SetAutoGainControllerSettings(nTarget As Integer, nMinLevel As Integer, nGain As Integer, nScale As Integer)
        m_nGainTarget = nTarget * 100 \ nScale
        m_nGainMinLevel = nMinLevel * 100 \ nScale
        m_nGainMax = nGain * 100 \ nScale
    End Sub

    ''' <summary>Comment, title, album and year for the MP3's ID3 tag.</summary>
    Public Sub TagInfoAddToRecSession(sComment As String, sTitle As String, sAlbum As String, nYear As Integer)
        m_sTagComment = sComment
        m_sTagTitle = sTitle
        m_sTagAlbum = sAlbum
        m_nTagYear = nYear
    End Sub

    ''' <summary>"hh:mm:ss", with ".fff" when bShowMilliseconds and without hours unless bShowHours.</summary>
    Public Function GetFormattedTime(nMilliseconds As Integer, bShowMilliseconds As Boolean, bShowHours As Boolean) As String
        Dim t As TimeSpan = TimeSpan.FromMilliseconds(nMilliseconds)
        Dim s As String = If(bShowHours, CInt(Math.Floor(t.TotalHours)).ToString("00") & ":", "") & t.ToString("mm\:ss")
        Return If(bShowMilliseconds, s & t.ToString("\.fff"), s)
    End Function

    Public Function StartFromInputDevice(sFile As String) As enumErrorCodes
        If Status <> enumRecorderStates.enumStopped Then Return enumErrorCodes.ERR_NOERROR
        m_Input = LoadInput()
        Dim format As New WaveFormat(SampleRate, 16, 2)
        If EncodeFormats.ForRecording = enumEncodingFormats.enumMP3 Then
            Dim info As New ProcessStartInfo("lame") With {.UseShellExecute = False, .RedirectStandardInput = True}
            info.Arguments = String.Format("--quiet -r -s 44.1 --bitwidth 16 --signed --little-endian -m j --cbr -b {0} --tc {1} --tt {2} --tl {3} --ty {4} - {5}",
                EncodeFormats.MP3.CBR \ 1000, Quote(m_sTagComment), Quote(m_sTagTitle), Quote(m_sTagAlbum), m_nTagYear, Quote(sFile.Replace("\"c, Path.DirectorySeparatorChar)))
            ' lame is a native program: the file name gets this system's separators.
            m_Lame = Process.Start(info)
            m_Out = m_Lame.StandardInput.BaseStream
        Else
            m_Out = New WaveFileWriter(sFile, format)
        End If
        m_nInputFrames = 0
        m_nRecordedFrames = 0
        m_nSilenceFrames = 0
        m_Silence.Clear()
        _Status = enumRecorderStates.enumRecording
        m_Clock.Restart()
        m_Timer.Start()
        RaiseEvent RecordingStarted(Me, EventArgs.Empty)
        Return enumErrorCodes.ERR_NOERROR
    End Function

    Public Sub Pause()
        If Status <> enumRecorderStates.enumRecording Then Exit Sub
        TakeInput()
        _Status = enumRecorderStates.enumPauseRecording
        RaiseEvent RecordingPaused(Me, EventArgs.Empty)
    End Sub

    Public Sub [Resume]()
        If Status <> enumRecorderStates.enumPauseRecording Then Exit Sub
        TakeInput()
        _Status = enumRecorderStates.enumRecording
        RaiseEvent RecordingResumed(Me, EventArgs.Empty)
    End Sub

    Public Sub [Stop]()
        If Status = enumRecorderStates.enumStopped Then Exit Sub
        TakeInput()
        m_Timer.Stop()
        Write(m_Silence)
        _Status = enumRecorderStates.enumStopped
        Dim bResult As Boolean = True
        Try
            m_Out.Dispose()
            If m_Lame IsNot Nothing Then
                m_Lame.WaitForExit()
                bResult = m_Lame.ExitCode = 0
                m_Lame.Dispose()
            End If
        Catch ex As IOException
            bResult = False
        End Try
        m_Lame = Nothing
        RaiseEvent RecordingStopped(Me, New RecordingStoppedEventArgs With {.bResult = bResult})
    End Sub

    Private Shared Function Quote(s As String) As String
        Return """" & (s & "").Replace("""", "\""") & """"
    End Function

    Private Sub m_Timer_Tick(sender As Object, e As EventArgs) Handles m_Timer.Tick
        TakeInput()
    End Sub

    ''' <summary>
    ''' Takes the frames that the card delivered since the last call, in blocks of 10 ms. While
    ''' paused they are let go; otherwise they are scaled by the channel's volume, raised by the
    ''' auto gain, measured for the VU meters and written, silence left out when asked.
    ''' </summary>
    Private Sub TakeInput()
        Dim nDue As Long = m_Clock.ElapsedMilliseconds * SampleRate \ 1000
        Dim device As InputDevice = Devices(m_nDevice)
        Dim dVolume As Double = device.Volumes(device.DefaultChannel) / 100
        Dim nPeakLeft, nPeakRight As Integer
        Do While m_nInputFrames < nDue
            Dim nFrames As Integer = CInt(Math.Min(SampleRate \ 100, nDue - m_nInputFrames))
            Dim block(2 * nFrames - 1) As Short
            For i As Integer = 0 To block.Length - 1
                If m_Input.Length > 0 Then block(i) = m_Input(CInt((2 * m_nInputFrames + i) Mod m_Input.Length))
            Next
            m_nInputFrames += nFrames
            If Status <> enumRecorderStates.enumRecording Then Continue Do
            m_nRecordedFrames += nFrames
            Dim dGain As Double = dVolume
            Dim nPeak As Integer = Peak(block, 0, dGain)
            If m_bAutoGain AndAlso nPeak > 0 Then
                Dim dLevel As Double = nPeak * 100.0 / Short.MaxValue
                If dLevel >= m_nGainMinLevel AndAlso dLevel < m_nGainTarget Then
                    dGain *= Math.Min(m_nGainTarget / dLevel, 1 + m_nGainMax / 100.0)
                End If
            End If
            For i As Integer = 0 To block.Length - 1
                block(i) = CShort(Math.Max(-Short.MaxValue, Math.Min(Short.MaxValue, Math.Round(block(i) * dGain))))
            Next
            nPeakLeft = Math.Max(nPeakLeft, Peak(block, 0, 1))
            nPeakRight = Math.Max(nPeakRight, Peak(block, 1, 1))
            If DiscardSilence AndAlso Math.Max(Peak(block, 0, 1), Peak(block, 1, 1)) < SilenceThreshold Then
                ' Silence is held back until it has lasted longer than SilenceMinLength; then it
                ' is dropped, and so is the rest of it.
                m_nSilenceFrames += nFrames
                If m_nSilenceFrames * 1000 <= CLng(SilenceMinLength) * SampleRate Then m_Silence.AddRange(block) Else m_Silence.Clear()
            Else
                Write(m_Silence)
                m_nSilenceFrames = 0
                Write(block)
            End If
        Loop
        If Status <> enumRecorderStates.enumRecording Then Exit Sub
        If DisplayVUMeter.Enabled Then
            RaiseEvent VUMeterValueChange(Me, New VUMeterValueChangeEventArgs With {.nPeakLeft = CShort(nPeakLeft), .nPeakRight = CShort(nPeakRight)})
        End If
        RaiseEvent RecordingDuration(Me, New RecordingDurationEventArgs With {.nDuration = CInt(m_nRecordedFrames * 1000 \ SampleRate)})
    End Sub

    Private Shared Function Peak(block As Short(), nChannel As Integer, dGain As Double) As Integer
        Dim nPeak As Integer
        For i As Integer = nChannel To block.Length - 1 Step 2
            nPeak = Math.Max(nPeak, Math.Abs(CInt(block(i))))
        Next
        Return CInt(Math.Min(Short.MaxValue, nPeak * dGain))
    End Function

    Private Sub Write(samples As IList(Of Short))
        Dim bytes(2 * samples.Count - 1) As Byte
        For i As Integer = 0 To samples.Count - 1
            BitConverter.GetBytes(samples(i)).CopyTo(bytes, 2 * i)
        Next
        m_Out.Write(bytes, 0, bytes.Length)
        If samples Is m_Silence Then m_Silence.Clear()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then m_Timer.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
