' Stand-in for the sound card that the AudioSoundRecorder control drives: a fixed list of input
' devices, each with its channels, a default channel and a volume (0-100) for each channel. The
' input signal of every device is the 16-bit PCM WAV file named by the environment variable
' RECORDER_INPUT, played in real time and looped; silence when it is unset.
Imports NAudio.Wave

Friend Class InputDevice
    Public Description As String
    Public Channels As String()
    Public DefaultChannel As Short
    Public Volumes As Short()

    Public Sub New(description As String, defaultChannel As Short, ParamArray channels As String())
        Me.Description = description
        Me.Channels = channels
        Me.DefaultChannel = defaultChannel
        Volumes = Enumerable.Repeat(CShort(100), channels.Length).ToArray()
    End Sub
End Class

Friend Module StandInSoundCard
    Public Const SampleRate As Integer = 44100
    Public ReadOnly Devices As InputDevice() = {
        New InputDevice("Stand-in Sound Card 1", 0, "Line In", "Microphone"),
        New InputDevice("Stand-in Sound Card 2", 1, "Line In", "Microphone", "CD Audio")}

    Public Function IsDevice(nDevice As Short) As Boolean
        Return nDevice >= 0 AndAlso nDevice < Devices.Length
    End Function

    Public Function IsChannel(nDevice As Short, nChannel As Short) As Boolean
        Return IsDevice(nDevice) AndAlso nChannel >= 0 AndAlso nChannel < Devices(nDevice).Channels.Length
    End Function

    ''' <summary>
    ''' The input signal as interleaved stereo samples at the card's rate: a mono file is doubled,
    ''' another rate is taken sample by nearest sample. Nothing when RECORDER_INPUT is unset.
    ''' </summary>
    Public Function LoadInput() As Short()
        Dim sFile As String = Environment.GetEnvironmentVariable("RECORDER_INPUT")
        If String.IsNullOrEmpty(sFile) Then Return New Short() {}
        Using reader As New WaveFileReader(sFile)
            Dim bytes(CInt(reader.Length) - 1) As Byte
            Dim nRead As Integer = reader.Read(bytes, 0, bytes.Length)
            Dim nChannels As Integer = reader.WaveFormat.Channels
            Dim nFrames As Integer = nRead \ (2 * nChannels)
            Dim nOut As Integer = CInt(CLng(nFrames) * SampleRate \ reader.WaveFormat.SampleRate)
            Dim samples(2 * nOut - 1) As Short
            For i As Integer = 0 To nOut - 1
                Dim nFrame As Integer = CInt(CLng(i) * reader.WaveFormat.SampleRate \ SampleRate)
                For c As Integer = 0 To 1
                    samples(2 * i + c) = BitConverter.ToInt16(bytes, 2 * (nFrame * nChannels + Math.Min(c, nChannels - 1)))
                Next
            Next
            Return samples
        End Using
    End Function
End Module
