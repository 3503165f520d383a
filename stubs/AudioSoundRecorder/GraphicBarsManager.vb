' Stand-in for the AudioSoundRecorder control's meter drawing: a plain bar control that fills in
' proportion to its value. Bars are known by their window handle.
Public Class GraphicBarsManager
    Private ReadOnly m_Bars As New Dictionary(Of IntPtr, GraphicBar)

    ''' <summary>Puts a bar on the window of hWnd and returns the bar's handle.</summary>
    Public Function Create(hWnd As IntPtr, nLeft As Integer, nTop As Integer, nWidth As Integer, nHeight As Integer) As IntPtr
        Dim bar As New GraphicBar With {.Bounds = New Rectangle(nLeft, nTop, nWidth, nHeight)}
        Control.FromHandle(hWnd).Controls.Add(bar)
        bar.BringToFront()
        m_Bars(bar.Handle) = bar
        Return bar.Handle
    End Function

    Public Sub SetRange(hWnd As IntPtr, nMinimum As Integer, nMaximum As Integer)
        m_Bars(hWnd).Minimum = nMinimum
        m_Bars(hWnd).Maximum = nMaximum
    End Sub

    Public Sub GetGraphicalSettings(hWnd As IntPtr, ByRef settings As GRAPHIC_BAR_SETTINGS)
        settings = m_Bars(hWnd).Settings
    End Sub

    Public Sub SetGraphicalSettings(hWnd As IntPtr, settings As GRAPHIC_BAR_SETTINGS)
        m_Bars(hWnd).Settings = settings
        m_Bars(hWnd).Invalidate()
    End Sub

    Public Sub SetValue(hWnd As IntPtr, nValue As Integer)
        Dim bar As GraphicBar = Nothing
        If m_Bars.TryGetValue(hWnd, bar) Then
            bar.Value = Math.Max(bar.Minimum, Math.Min(bar.Maximum, nValue))
            bar.Invalidate()
        End If
    End Sub
End Class

Public Class GraphicBar
    Inherits Control
    Public Minimum As Integer
    Public Maximum As Integer = 100
    Public Value As Integer
    Public Settings As GRAPHIC_BAR_SETTINGS

    Public Sub New()
        BackColor = Color.Black
        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim fraction As Double = (Value - Minimum) / Math.Max(1, Maximum - Minimum)
        Dim bar As Rectangle
        If Settings.nOrientation = enumGraphicBarOrientations.GRAPHIC_BAR_ORIENT_VERTICAL Then
            Dim h As Integer = CInt(Height * fraction)
            bar = New Rectangle(0, Height - h, Width, h)
        Else
            bar = New Rectangle(0, 0, CInt(Width * fraction), Height)
        End If
        e.Graphics.FillRectangle(Brushes.LimeGreen, bar)
        If Settings.bAppearance3d Then ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle)
    End Sub
End Class
