' A design-time designer for ScrollSelector that lets a left click on the selector's up/down
' buttons scroll it inside the form designer. OnMouseEnter and OnMouseLeave keep m_MouseOver
' current, and WndProc reacts to clicks only while that flag is set.
Imports System.Windows.Forms.Design
Public Class ScrollDesigner
    Inherits ParentControlDesigner
#Region "Interaction"
    Private Const WM_LBUTTONUP As Integer = &H202
    Private Const WM_PAINT As Integer = &HF
    Private Const WM_LBUTTONDOWN As Integer = &H201
    Private Const WM_MOUSEMOVE As Integer = &H200
    Private Const WM_MOVING As Integer = &H216
    ''' <summary>
    ''' Set by OnMouseEnter and cleared by OnMouseLeave; it decides whether WndProc inspects
    ''' messages at all.
    ''' </summary>
    Private m_MouseOver As Boolean = False
    Protected Overrides Sub OnMouseEnter()
        Me.m_MouseOver = True
        MyBase.OnMouseEnter()
    End Sub
    Protected Overrides Sub OnMouseLeave()
        Me.m_MouseOver = False
        MyBase.OnMouseLeave()
    End Sub
    Protected Overrides Sub WndProc(ByRef m As Message)
        If Me.m_MouseOver = False Then
            'The editor is not active, so allow normal handling.
        Else
            Select Case m.Msg
                Case WM_LBUTTONDOWN
                    Dim MousePos As Point = Cursor.Position
                    ' The designed control is treated as a ScrollSelector here.
                    Dim Sel As ScrollSelector = Me.Control
                    Dim UpClick, DnClick As Boolean
                    UpClick = False
                    DnClick = False
                    With Me.Control.PointToClient(MousePos)
                        ' Only clicks in the button strip along the right edge count: X must lie
                        ' between Width minus pnlButtons.Width and Width.
                        If .X > Sel.Width - Sel.pnlButtons.Width And .X < Sel.Width Then
                            If Sel.HeaderAlignment = ScrollHeaderAlignment.Bottom Or Sel.lblHeader.Visible = False Then
                                UpClick = (.Y < Sel.pnlButtons2.Height \ 2)
                                DnClick = (.Y < Sel.pnlButtons2.Height And Not UpClick)
                            Else
                                ' With a visible header at the top, the buttons start below it.
                                ' For example, with a header height of 20 and a pnlButtons2 height
                                ' of 40, Y=25 scrolls up, Y=50 scrolls down and Y=70 does neither.
                                If .Y > Sel.lblHeader.Height Then
                                    UpClick = (.Y < Sel.pnlButtons2.Height \ 2 + Sel.lblHeader.Height)
                                    DnClick = (.Y < Sel.pnlButtons2.Height + Sel.lblHeader.Height And Not UpClick)
                                End If
                            End If
                        End If
                    End With
                    If UpClick Then Sel.ScrollUp()
                    If DnClick Then Sel.ScrollDown()
            End Select
        End If
        ' Every message still reaches the base designer, so normal selection handling continues
        ' after a scroll.
        MyBase.WndProc(m)
    End Sub
#End Region
End Class
