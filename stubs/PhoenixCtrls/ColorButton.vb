' Stand-in for PhoenixCtrls.ColorButton (the original control library is not to be had here):
' a clickable button that paints its GlowText on its ThemeColor. The other properties that the
' forms set are kept and do nothing more.
Public Class ColorButton
    Inherits Button

    Public Enum GlowTypes
        NoGlow
        Light
        Outside
        CenterOut
    End Enum

    Public Enum ToggleState
        Disabled
        Enable
        Off
        onoff
    End Enum

    Private _glowText As String = ""
    Private _themeColor As Color = Color.RoyalBlue

    Public Property GlowText As String
        Get
            Return _glowText
        End Get
        Set(ByVal value As String)
            _glowText = value
            Invalidate()
        End Set
    End Property

    Public Property ThemeColor As Color
        Get
            Return _themeColor
        End Get
        Set(ByVal value As Color)
            _themeColor = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColor As Color
    Public Property BorderGlowType As GlowTypes
    Public Property FillRounded As Boolean
    Public Property GlowAnimationSpeed As Integer
    Public Property GlowColor As Color
    Public Property GradientColor As Color
    Public Property GradientDirection As Drawing2D.LinearGradientMode
    Public Property GradientEnable As Boolean
    Public Property GradientStrength As Integer
    Public Property RoundRadius As Integer
    Public Property TextGlowColor As Color
    Public Property TextGlowItensity As Integer
    Public Property TextGlowType As GlowTypes
    Public Property ThemeOpacity As Integer
    Public Property Toggle_State As ToggleState
    Public Property Toggled As Boolean

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Using fondo As New SolidBrush(_themeColor), texto As New SolidBrush(ForeColor), formato As New StringFormat()
            formato.Alignment = StringAlignment.Center
            formato.LineAlignment = StringAlignment.Center
            e.Graphics.FillRectangle(fondo, ClientRectangle)
            e.Graphics.DrawString(_glowText, Font, texto, ClientRectangle, formato)
        End Using
    End Sub

End Class
