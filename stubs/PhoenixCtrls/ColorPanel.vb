' Stand-in for PhoenixCtrls.ColorPanel (the original control library is not to be had here):
' a panel that paints its FillColor and shows a change of it at once. The other properties that
' the forms set are kept and do nothing more.
Public Class ColorPanel
    Inherits Panel

    Public Enum DropShadowPositions
        Bottom
        BottomRight
    End Enum

    Public Enum EmboseTypes
        Raised
        ReverceRaised
        Sunken
        Etched
        Debossed
        Inside
    End Enum

    Private _fillColor As Color = Color.DarkSlateBlue

    Public Property FillColor As Color
        Get
            Return _fillColor
        End Get
        Set(ByVal value As Color)
            _fillColor = value
            Invalidate()
        End Set
    End Property

    Public Property Border As Boolean
    Public Property BorderColor As Color
    Public Property BorderSize As Integer
    Public Property DragMainForm As Boolean
    Public Property DropShadow As Boolean
    Public Property DropShadowColor As Color
    Public Property DropShadowIntensity As Integer
    Public Property DropShadowPosition As DropShadowPositions
    Public Property EmboseColor As Color
    Public Property EmboseOpacity As Byte
    Public Property EmboseType As EmboseTypes
    Public Property FillOpacity As Byte
    Public Property GradientColor As Color
    Public Property GradientEnable As Boolean
    Public Property GradientStrength As Integer
    Public Property Moveable As Boolean
    Public Property RoundRadius As Integer
    Public Property SplitterH As Integer
    Public Property SplitterV As Integer

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        Using fondo As New SolidBrush(_fillColor)
            e.Graphics.FillRectangle(fondo, ClientRectangle)
        End Using
    End Sub

End Class
