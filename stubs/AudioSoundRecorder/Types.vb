' Stand-in for the AudioSoundRecorder control: the enumerations, event arguments and settings
' structure that the program uses. Only the members that the program calls are here.

Public Enum enumErrorCodes
    ERR_NOERROR = 0
    ERR_INVALID_DEVICE = -1
End Enum

Public Enum enumRecorderStates
    enumStopped = 0
    enumRecording = 1
    enumPauseRecording = 2
End Enum

Public Enum enumEncodingFormats
    enumWAVPCM = 0
    enumMP3 = 1
End Enum

Public Enum enumMp3EncodeModes
    enumCBR = 0
End Enum

Public Enum enumMp3EncodePresets
    enumNone = 0
End Enum

Public Enum enumAacEncodeModes
    enumNone = 0
End Enum

Public Enum enumOggEncodeModes
    enumNone = 0
End Enum

Public Enum enumWmaEncodeModes
    enumNone = 0
End Enum

Public Enum enumResampleModes
    enumOldRate = 0
End Enum

Public Enum enumGraphicBarOrientations
    GRAPHIC_BAR_ORIENT_HORIZONTAL = 0
    GRAPHIC_BAR_ORIENT_VERTICAL = 1
End Enum

Public Structure GRAPHIC_BAR_SETTINGS
    Public bAutomaticDrop As Boolean
    Public bAppearance3d As Boolean
    Public nOrientation As enumGraphicBarOrientations
End Structure

Public Class RecordingStoppedEventArgs
    Inherits EventArgs
    ''' <summary>False when the encoder failed to finish the file.</summary>
    Public bResult As Boolean
End Class

Public Class RecordingDurationEventArgs
    Inherits EventArgs
    ''' <summary>Milliseconds recorded so far, paused time left out.</summary>
    Public nDuration As Integer
End Class

Public Class VUMeterValueChangeEventArgs
    Inherits EventArgs
    ''' <summary>Peak of the last block for each channel, 0 to 32767.</summary>
    Public nPeakLeft As Short
    Public nPeakRight As Short
End Class

Public Class Mp3Settings
    Public Property EncodeMode As enumMp3EncodeModes
    ''' <summary>Constant bitrate in bits per second.</summary>
    Public Property CBR As Integer
End Class

Public Class EncodeFormatSettings
    Public Property ForRecording As enumEncodingFormats
    Public ReadOnly Property MP3 As New Mp3Settings
    ''' <summary>enumOldRate keeps the card's own format: 44100 Hz, stereo, 16-bit.</summary>
    Public Property ResampleMode As enumResampleModes
    Public Property ResampleCustomFrequency As Integer
    Public Property ResampleCustomChannels As Integer
End Class

''' <summary>Turns on the VUMeterValueChange event.</summary>
Public Class VUMeterDisplay
    Friend Enabled As Boolean
    Public Sub Create(hWndParent As IntPtr)
        Enabled = True
    End Sub
End Class
