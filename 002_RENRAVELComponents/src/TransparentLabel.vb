''' <summary>
''' A Label that paints no background of its own, so what lies behind it shows round its text.
''' </summary>
Public Class TransparentLabel
    Inherits Label
    Private Const WS_EX_TRANSPARENT As Integer = &H20
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or WS_EX_TRANSPARENT
            Return cp
        End Get
    End Property
    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
    End Sub
End Class
