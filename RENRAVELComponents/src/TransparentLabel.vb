''' <summary>
''' A Label that paints no background of its own, so what lies behind it shows round its text.
''' </summary>
Public Class TransparentLabel
    Inherits Label
    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        MyBase.BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' The assigned value is discarded, so BackColor always stays Transparent.
    ''' </summary>
    Public Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal Value As Color)
        End Set
    End Property
End Class
