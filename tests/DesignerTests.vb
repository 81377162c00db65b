Imports System.ComponentModel.Design

Public Class DesignerTests
    Private Const WM_LBUTTONDOWN As Integer = &H201

    ''' <summary>
    ''' Puts the cursor over the point and hands a left button press to the selector's window
    ''' target, the designer's router that each message to the selector's window goes through.
    ''' </summary>
    Private Shared Sub Press(ByVal sel As ScrollSelector, ByVal x As Integer, ByVal y As Integer)
        Cursor.Position = sel.PointToScreen(New Point(x, y))
        sel.WindowTarget.OnMessage(Message.Create(sel.Handle, WM_LBUTTONDOWN, IntPtr.Zero, New IntPtr((y << 16) Or x)))
    End Sub

    <Fact>
    Sub PressesOnTheButtonStripScrollTheSelector()
        Using surface As New DesignSurface(GetType(Form))
            Dim designerHost As IDesignerHost = CType(surface.GetService(GetType(IDesignerHost)), IDesignerHost)
            Dim sel As ScrollSelector = CType(designerHost.CreateComponent(GetType(ScrollSelector)), ScrollSelector)
            For i As Integer = 1 To 3
                sel.Panels.Add(CType(designerHost.CreateComponent(GetType(ScrollPanel)), ScrollPanel))
            Next
            sel.AnimationInterval = 0
            CType(designerHost.RootComponent, Form).Controls.Add(sel)
            Using Host(CType(surface.View, Control))
                Assert.IsType(Of ScrollDesigner)(designerHost.GetDesigner(sel))
                Dim x As Integer = sel.Width - sel.pnlButtons.Width \ 2
                Dim header As Integer = sel.lblHeader.Height
                Dim half As Integer = sel.pnlButtons2.Height \ 2

                ' Mono's ControlDesigner calls OnMouseEnter on the first press, after ScrollDesigner
                ' has looked at it, so this press over the header only lets the pointer in.
                Press(sel, x, header \ 2)
                Press(sel, x, header \ 2)
                Assert.Equal(0, sel.SelectedIndex)
                Press(sel, x, header + half \ 2)
                Assert.Equal(1, sel.SelectedIndex)
                Press(sel, x, header + half + half \ 2)
                Assert.Equal(0, sel.SelectedIndex)

                sel.HeaderAlignment = ScrollHeaderAlignment.Bottom
                Press(sel, x, half \ 2)
                Assert.Equal(1, sel.SelectedIndex)
            End Using
        End Using
    End Sub
End Class
