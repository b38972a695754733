' Stand-in for EConTech's MACTrackBar, a third-party control that no registry serves: a plain
' TrackBar that accepts a transparent background, keeps the designer's size and keeps the look
' settings the designer gives.
Namespace EConTech.Windows.MACUI

    Public Class MACTrackBar
        Inherits TrackBar

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            ' Mono sizes an AutoSize track bar to 45 px, which would cover the buttons below it.
            AutoSize = False
        End Sub

        Public Property BorderColor() As Color
        Public Property IndentHeight() As Integer
        Public Property TextTickStyle() As TickStyle
        Public Property TickColor() As Color
        Public Property TickHeight() As Integer
        Public Property TrackerColor() As Color
        Public Property TrackerSize() As Size
        Public Property TrackLineColor() As Color
        Public Property TrackLineHeight() As Integer
    End Class

End Namespace
