' A child panel for the scroll control and a collection that holds these panels. Each ScrollPanel
' stays pinned with no anchoring or docking, and it hides its layout properties from the property
' grid. ButtonToolTip stores the text that the parent shows on its up/down buttons. The collection
' raises PanelCountChanged after each Add or Remove so the owner can react to a change in the
' number of panels.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.ComponentModel.Design
<Serializable(), Designer("System.Windows.Forms.Design.ParentControlDesigner, System.Design", GetType(IDesigner)), ToolboxBitmap(GetType(Panel)), DefaultProperty("Value")> Public Class ScrollPanel
    Inherits Control
#Region "Declarations/Constructors"
    Public Sub New()
        ' Anchor and Dock start as None, and the overriding setters below keep them that way.
        MyBase.Anchor = AnchorStyles.None
        MyBase.Dock = DockStyle.None
    End Sub
#End Region
#Region "RENRAVEL Properties"
    Private m_ButtonToolTip As String = ""
    <Category("Appearance"), Localizable(True), Bindable(True), DefaultValue(""), Description("The text shown in the parent control's up/down when this panel is 'next-in-line'.")> Public Property ButtonToolTip() As String
        Get
            Return Me.m_ButtonToolTip
        End Get
        Set(ByVal Value As String)
            Me.m_ButtonToolTip = Value
        End Set
    End Property
#End Region
#Region "Hidden References"
    <Browsable(False)> Public Overloads Property Anchor() As AnchorStyles
        Get
            Return MyBase.Anchor
        End Get
        Set(ByVal Value As AnchorStyles)
            ' The assigned value is discarded, so Anchor can never be set to anything but None.
            MyBase.Anchor = AnchorStyles.None
        End Set
    End Property
    <Browsable(False)> Public Overloads Property Dock() As DockStyle
        Get
            Return MyBase.Dock
        End Get
        Set(ByVal Value As DockStyle)
            ' Like Anchor, any assigned Dock is replaced with None.
            MyBase.Dock = DockStyle.None
        End Set
    End Property
    ''' <summary>
    ''' Size and Visible pass straight through to the base; Browsable(False) only hides them from
    ''' the property grid.
    ''' </summary>
    <Browsable(False)> Public Overloads Property Size() As Size
        Get
            Return MyBase.Size
        End Get
        Set(ByVal Value As Size)
            MyBase.Size = Value
        End Set
    End Property
    <Browsable(False)> Public Overloads Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Visible = Value
        End Set
    End Property
#End Region
End Class
Public Class ScrollPanelCollection
    Inherits CollectionBase
    Public Event PanelCountChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Sub Add(ByVal item As ScrollPanel)
        List.Add(item)
        RaiseEvent PanelCountChanged(Me, New System.EventArgs)
    End Sub
    Public Sub Remove(ByVal index As Integer)
        ' Out-of-range indexes are rejected before the list changes, so the event is not raised
        ' for a failed removal.
        If index > Count - 1 OrElse index < 0 Then Throw New System.IndexOutOfRangeException
        List.RemoveAt(index)
        RaiseEvent PanelCountChanged(Me, New System.EventArgs)
    End Sub
    Default Public Property Item(ByVal i As Integer) As ScrollPanel
        Get
            Return CType(List(i), ScrollPanel)
        End Get
        Set(ByVal Value As ScrollPanel)
            ' Replacing an item leaves the count unchanged, so no PanelCountChanged is raised.
            List(i) = Value
        End Set
    End Property
End Class
