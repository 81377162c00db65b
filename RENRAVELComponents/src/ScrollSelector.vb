' Shows one panel at a time from a ScrollPanelCollection, with up and down buttons that slide the
' next or previous panel into view on a timer. UpdatePanels brings the control in line with its
' state: it syncs Controls with the collection, clamps the selected index, sizes and places each
' panel, shows only the selected one, and sets the header text, button states and tooltips.
' Property setters, the collection's count event, and the layout, paint and size events all call
' it. A click goes through ChangePanel, which sets m_Animating so UpdatePanels does nothing during
' the slide. The timer then moves both panels, commits the new index and calls UpdatePanels once
' more.
Option Explicit On

Imports System.ComponentModel
Imports System.ComponentModel.Design

''' <summary>
''' The LicenseProvider attribute is what the LicenseManager.Validate call in the constructor checks
''' against.
''' </summary>
<Serializable()> <Licenseprovider(GetType(RENRAVELDonationLicenseProviderVB))> <ToolboxBitmap(GetType(System.Windows.Forms.DomainUpDown))> <Designer(GetType(ScrollDesigner))> _
Public Class ScrollSelector
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Declared WithEvents so that assigning a new collection through Panels moves the
    ''' PanelCountChanged handler from the old collection to the new one.
    ''' </summary>
    Private WithEvents m_Panels As New ScrollPanelCollection

    Private m_SelectedPanelIndex As Integer = 0
    Private m_WrapAround As Boolean = False

    Private WithEvents tmrAnimate As New System.Windows.Forms.Timer

    ''' <summary>
    ''' These four fields carry one slide from ChangePanel to tmrAnimate_Tick and are only
    ''' meaningful while m_Animating is True.
    ''' </summary>
    Private m_OldPanel As ScrollPanel = Nothing
    Private m_NewPanel As ScrollPanel = Nothing
    Private m_NewPanelIndex As Integer = 0
    Private m_DirectionUp As Boolean = False

    Private m_AnimationInterval As Integer = 5
    Private m_AnimationStep As Integer = 2
    ''' <summary>
    ''' While True, UpdatePanels returns at once, so Paint and Layout events cannot reset the Top of
    ''' panels in the middle of a slide.
    ''' </summary>
    Private m_Animating As Boolean = False

    ''' <summary>
    ''' Zero means automatic: the button panel fills the whole height beside the panels.
    ''' </summary>
    Private m_ButtonHeight As Integer = 0

    ''' <summary>
    ''' "[Header]" works as a marker: while HeaderText still holds it, the header shows the selected
    ''' panel's Text at run time.
    ''' </summary>
    Private m_HeaderText As String = "[Header]"
    Private m_HeaderAlign As ScrollHeaderAlignment = ScrollHeaderAlignment.Top

    Public Sub New()
        MyBase.New()
        ' Runs before any child control is created, so a failed license check throws before the
        ' control is built.
        LicenseManager.Validate(GetType(ScrollSelector), Me)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        tmrAnimate.Enabled = False
        ' The timer starts disabled and runs only between ChangePanel and the tick that finishes
        ' the slide.
        tmrAnimate.Interval = m_AnimationInterval
    End Sub

    <Category("Panels"), Description("The collection of ScrollPanels."), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> Public Property Panels() As ScrollPanelCollection
        Get
            Return m_Panels
        End Get
        Set(ByVal Value As ScrollPanelCollection)
            ' UpdatePanels removes the old collection's panels from Controls and adds the new
            ' ones.
            m_Panels = Value

            Me.UpdatePanels()
        End Set
    End Property

    <Description("The width of the up/down buttons."), DefaultValue(32), Bindable(True), Category("Appearance")> Public Property ButtonWidth() As Integer
        Get
            Return pnlButtons.Width
        End Get
        Set(ByVal Value As Integer)
            ' Panels are sized to Me.Width minus this width, so changing it narrows or widens
            ' every panel on the next UpdatePanels.
            pnlButtons.Width = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(0), System.ComponentModel.Bindable(True), System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The height of the up/down buttons. 0 = Auto.")> Public Property ButtonHeight() As Integer
        Get
            Return m_ButtonHeight
        End Get
        Set(ByVal Value As Integer)
            m_ButtonHeight = Value

            ' The button pair may use only the height left beside the header. For example, a
            ' control 100 high with a 20 header gives 80, so a value of 50 is cut to 40.
            Dim availableHeight As Integer = Me.Height
            If lblHeader.Visible Then availableHeight -= lblHeader.Height
            If (2 * m_ButtonHeight) > availableHeight Then m_ButtonHeight = availableHeight \ 2

            If m_ButtonHeight = 0 Then
                ' Each button then takes half of the whole strip, through pnlButtons2_SizeChanged.
                pnlButtons2.Dock = DockStyle.Fill
            Else
                pnlButtons2.Dock = DockStyle.Top
                pnlButtons2.Height = 2 * m_ButtonHeight
            End If
        End Set
    End Property

    <Description("Determines if the panels should be able to wrap around or not."), DefaultValue(False), Bindable(True), Category("Behavior")> Public Property WrapAround() As Boolean
        Get
            Return m_WrapAround
        End Get
        Set(ByVal Value As Boolean)
            m_WrapAround = Value
            UpdatePanels()
        End Set
    End Property

    <Description("The 'speed'/interval for the animation. 0 = instantaneous change."), Bindable(True), DefaultValue(5), Category("Behavior")> Public Property AnimationInterval() As Integer
        Get
            Return m_AnimationInterval
        End Get
        Set(ByVal Value As Integer)

            ' A negative value throws, and 0 switches panels with no animation.
            If Value < 0 Then Throw New IndexOutOfRangeException

            ' The Timer takes no interval of 0; ChangePanel then switches without it.
            m_AnimationInterval = Value
            If Value > 0 Then tmrAnimate.Interval = Value
        End Set
    End Property

    <Description("The number of pixels a panel is moved for every animation. The lower value, the smoother animation."), Bindable(True), DefaultValue(2), Category("Behavior")> Public Property AnimationStep() As Integer
        Get
            Return m_AnimationStep
        End Get
        Set(ByVal Value As Integer)

            ' The step must be positive: a step of 0 would leave the new panel where it is, and
            ' the tick would never reach its stop condition.
            If Value <= 0 Then Throw New IndexOutOfRangeException

            m_AnimationStep = Value
        End Set
    End Property

    <Description("The index of the selected panel."), Bindable(True), DefaultValue(0), Category("Appearance")> Public Property SelectedIndex() As Integer
        Get
            Return m_SelectedPanelIndex
        End Get
        Set(ByVal Value As Integer)
            ' UpdatePanels clamps an out-of-range value to the first or last panel. During a slide
            ' it returns early, and the tick then replaces the value with the slide's target
            ' index.
            m_SelectedPanelIndex = Value
            UpdatePanels()
        End Set
    End Property

    <Browsable(False)> Public ReadOnly Property SelectedPanel() As ScrollPanel
        Get
            If m_Panels.Count > 0 Then
                Return m_Panels(m_SelectedPanelIndex)
            Else
                ' With no panels, callers get a new, unattached placeholder rather than Nothing.
                Dim panel As New ScrollPanel
                panel.Name = "No panels exist at the current time"
                Return panel
            End If
        End Get
    End Property

    <Description("The text shown in the header."), DefaultValue("[Header]"), Bindable(True), Category("Appearance"), Localizable(True)> Public Property HeaderText() As String
        Get
            Return m_HeaderText
        End Get
        Set(ByVal Value As String)
            m_HeaderText = Value
            ' At run time UpdatePanels replaces this text with the selected panel's Text while the
            ' marker value "[Header]" is still set.
            lblHeader.Text = m_HeaderText
        End Set
    End Property

    <Description("The header font."), Bindable(True), Category("Appearance"), DefaultValue(GetType(Font), "Microsoft Sans Serif; 10pt")> Public Property HeaderFont() As Font
        Get
            Return lblHeader.Font
        End Get
        Set(ByVal Value As Font)
            lblHeader.Font = Value
        End Set
    End Property

    <Description("The header forecolor."), Bindable(True), Category("Appearance"), DefaultValue(GetType(Color), "Black")> Public Property HeaderForeColor() As Color
        Get
            Return lblHeader.ForeColor
        End Get
        Set(ByVal Value As Color)
            lblHeader.ForeColor = Value
        End Set
    End Property

    <Description("The header backcolor."), Bindable(True), Category("Appearance"), DefaultValue(GetType(Color), "DarkGray")> Public Property HeaderBackColor() As Color
        Get
            Return lblHeader.BackColor
        End Get
        Set(ByVal Value As Color)
            lblHeader.BackColor = Value
        End Set
    End Property

    <DefaultValue(GetType(ScrollHeaderAlignment), "Top"), Bindable(True), Category("Appearance"), Description("The header alignment.")> Public Property HeaderAlignment() As ScrollHeaderAlignment
        Get
            Return m_HeaderAlign
        End Get
        Set(ByVal Value As ScrollHeaderAlignment)
            m_HeaderAlign = Value
            If m_HeaderAlign = ScrollHeaderAlignment.Bottom Then
                lblHeader.Dock = DockStyle.Bottom
            Else
                lblHeader.Dock = DockStyle.Top
            End If
            ' Panels move under a top header or to 0 when the header is at the bottom, so their
            ' Top has to be recomputed.
            Me.UpdatePanels()
        End Set
    End Property

    <Description("The header height."), Bindable(True), DefaultValue(20), Category("Appearance")> Public Property HeaderHeight() As String
        Get
            Return CStr(lblHeader.Height)
        End Get
        Set(ByVal Value As String)
            ' The height is exposed as a string and converted with CInt, which throws on text that
            ' isn't a number.
            lblHeader.Height = CInt(Value)
            UpdatePanels()
        End Set
    End Property

    <Category("Appearance"), Description("Determines if the header is visible or not."), DefaultValue(True), Bindable(True)> Public Property HeaderVisible() As Boolean
        Get
            Return lblHeader.Visible
        End Get
        Set(ByVal Value As Boolean)
            lblHeader.Visible = Value
            UpdatePanels()
        End Set
    End Property

    Private Sub pnlButtons2_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlButtons2.SizeChanged
        ' Each button takes half the strip; with an odd height the extra pixel is left unused.
        btnUp.Height = pnlButtons2.Height \ 2
        btnDown.Height = pnlButtons2.Height \ 2
    End Sub

    Private Sub m_Panels_PanelCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_Panels.PanelCountChanged
        UpdatePanels()
    End Sub

    Private Sub ScrollSelector_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        UpdatePanels()
    End Sub

    Private Sub ScrollSelector_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        UpdatePanels()
    End Sub

    Private Sub ScrollSelector_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        UpdatePanels()
    End Sub

    Private Sub lblHeader_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHeader.SizeChanged
        If lblHeader.Width < Me.Width Then
            ' Keeps the header at least as wide as the control.
            lblHeader.Width = Me.Width
            lblHeader.Invalidate()
        End If
        UpdatePanels()
    End Sub

    Public Sub ScrollUp()
        ' The check on Enabled means calls are ignored during a slide and at either end when
        ' WrapAround is off.
        If btnUp.Enabled Then
            Call btnUp_Click(Me, New EventArgs)
        End If
    End Sub

    Public Sub ScrollDown()
        If btnDown.Enabled Then
            Call btnDown_Click(Me, New EventArgs)
        End If
    End Sub

    Private Sub UpdatePanels()

        ' Without this guard, Paint and Layout during a slide would put the moving panels back in
        ' place and hide the incoming one.
        If m_Animating Then Exit Sub

        ' Panels that were removed, or belong to a replaced collection, leave this control's
        ' Controls.
        For Each cont As Control In New ArrayList(Me.Controls)
            If TypeOf cont Is ScrollPanel AndAlso Not CType(m_Panels, IList).Contains(cont) Then Me.Controls.Remove(cont)
        Next

        ' An empty collection resets the index and disables both buttons, so ScrollUp and
        ' ScrollDown do nothing.
        If m_Panels.Count = 0 Then
            m_SelectedPanelIndex = 0

            btnUp.Enabled = False
            btnDown.Enabled = False

            Exit Sub
        End If

        If m_SelectedPanelIndex < 0 Then m_SelectedPanelIndex = 0
        If m_SelectedPanelIndex > m_Panels.Count - 1 Then m_SelectedPanelIndex = m_Panels.Count - 1

        Dim panelIndex As Integer

        For panelIndex = 0 To m_Panels.Count - 1
            With m_Panels(panelIndex)

                If Not .Parent Is Me Then
                    Me.Controls.Add(m_Panels(panelIndex))
                End If

                If lblHeader.Visible Then
                    ' Every panel gets the full height minus a visible header, in whichever
                    ' position the header sits.
                    .Height = Me.Height - lblHeader.Height
                Else
                    .Height = Me.Height
                End If

                If lblHeader.Visible And m_HeaderAlign = ScrollHeaderAlignment.Top Then
                    .Top = lblHeader.Height
                Else
                    .Top = 0
                End If

                ' The right strip is left free for the button panel.
                .Width = Me.Width - pnlButtons.Width
                .Left = 0
                .Visible = (panelIndex = m_SelectedPanelIndex)

                If Not Me.DesignMode Then
                    ' The header text and button states depend only on the selected index, so each
                    ' pass sets the same values.
                    If m_HeaderText = "[Header]" Then
                        lblHeader.Text = m_Panels(m_SelectedPanelIndex).Text
                    Else
                        lblHeader.Text = m_HeaderText
                    End If
                End If

                ' Up moves to a higher index. At the last panel it is enabled only with
                ' WrapAround, and its tooltip then comes from panel 0.
                btnUp.Enabled = (m_SelectedPanelIndex < m_Panels.Count - 1) Or m_WrapAround
                If btnUp.Enabled Then
                    Try
                        If m_SelectedPanelIndex < m_Panels.Count - 1 Then
                            ToolTip1.SetToolTip(btnUp, m_Panels(m_SelectedPanelIndex + 1).ButtonToolTip)
                        Else
                            ToolTip1.SetToolTip(btnUp, m_Panels(0).ButtonToolTip)
                        End If
                    Catch ex As Exception
                    End Try
                Else
                    ToolTip1.SetToolTip(btnUp, "")
                End If

                ' Down mirrors Up: at index 0 with WrapAround, its tooltip comes from the last
                ' panel.
                btnDown.Enabled = (m_SelectedPanelIndex > 0) Or m_WrapAround
                If btnDown.Enabled Then
                    Try
                        If m_SelectedPanelIndex > 0 Then
                            ToolTip1.SetToolTip(btnDown, m_Panels(m_SelectedPanelIndex - 1).ButtonToolTip)
                        Else
                            ToolTip1.SetToolTip(btnDown, m_Panels(m_Panels.Count - 1).ButtonToolTip)
                        End If
                    Catch ex As Exception
                    End Try
                Else
                    ToolTip1.SetToolTip(btnDown, "")
                End If

            End With
        Next

    End Sub

    ''' <summary>
    ''' Starts sliding from the panel at oldPanelIndex to the one at newPanelIndex. The timer moves
    ''' both panels until the new one settles.
    ''' </summary>
    Private Sub ChangePanel(ByVal oldPanelIndex As Integer, ByVal newPanelIndex As Integer, ByVal up As Boolean)

        ' An interval of 0 commits the index at once and skips the timer.
        If m_AnimationInterval = 0 Then
            m_SelectedPanelIndex = newPanelIndex
            Me.UpdatePanels()
            Exit Sub
        End If

        ' This is set first so every UpdatePanels call during the slide returns early. The tick
        ' clears it.
        m_Animating = True

        ' Disabled buttons stop a second slide from starting while one is running; UpdatePanels
        ' enables them again at the end.
        btnUp.Enabled = False
        btnDown.Enabled = False

        m_NewPanelIndex = newPanelIndex
        m_NewPanel = m_Panels(newPanelIndex)

        ' With no anchor or dock, the layout engine leaves Top to the timer.
        m_NewPanel.Anchor = AnchorStyles.None
        m_NewPanel.Dock = DockStyle.None

        m_OldPanel = m_Panels(oldPanelIndex)

        m_OldPanel.Anchor = AnchorStyles.None
        m_OldPanel.Dock = DockStyle.None

        m_DirectionUp = up

        ' Going up, the new panel starts just below the old one, for example old Top 20 and Height
        ' 80 give 100. Going down, it starts just above, at 20 - 80 = -60.
        If up Then
            m_NewPanel.Top = m_OldPanel.Top + m_OldPanel.Height
        Else
            m_NewPanel.Top = m_OldPanel.Top - m_NewPanel.Height
        End If

        ' UpdatePanels had hidden every panel but the selected one, so the incoming panel must be
        ' shown for the slide.
        m_NewPanel.Visible = True

        tmrAnimate.Enabled = True

    End Sub

    Private Sub tmrAnimate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAnimate.Tick

        Dim removeTimer As Boolean = False

        ' The timer is stopped while the tick runs so ticks cannot pile up, and it is restarted at
        ' the end only if the slide is not done.
        tmrAnimate.Enabled = False

        Dim panel As ScrollPanel
        Dim cont As Control

        ' The top UpdatePanels gives a panel: below a visible top header, else 0.
        Dim restTop As Integer = 0
        If lblHeader.Visible And m_HeaderAlign = ScrollHeaderAlignment.Top Then restTop = lblHeader.Height

        If m_DirectionUp Then
            ' Both panels move together, so the old panel leaves as the new one enters.
            m_OldPanel.Top -= m_AnimationStep
            m_NewPanel.Top -= m_AnimationStep

            ' Movement stops once the new panel reaches restTop, clamped so an overshooting step
            ' lands exactly there. With a header of 20, a panel of 63 and a step of 2, the new
            ' panel starts at 83 and stops on tick 32, when 19 is clamped to 20.
            If m_NewPanel.Top <= restTop Then
                m_NewPanel.Top = restTop
                removeTimer = True
            End If
        Else
            m_OldPanel.Top += m_AnimationStep
            m_NewPanel.Top += m_AnimationStep

            ' Going down, the check mirrors the up case. With no header, a panel of 63 and a step
            ' of 2, the new panel starts at -63, reaches -1 on tick 31, and on tick 32 moves to 1,
            ' which is clamped to 0.
            If m_NewPanel.Top >= restTop Then
                m_NewPanel.Top = restTop
                removeTimer = True
            End If
        End If

        If removeTimer Then
            ' The flag is cleared before UpdatePanels so that it runs, hides the old panel, puts
            ' it back at restTop and enables the buttons again.
            m_Animating = False
            m_SelectedPanelIndex = m_NewPanelIndex
            Me.UpdatePanels()
        End If

        ' Visible panels and their direct child controls are repainted at each step so the moving
        ' content is redrawn.
        For Each panel In m_Panels
            If panel.Visible Then
                panel.Invalidate()
                If panel.Controls.Count > 0 Then
                    For Each cont In panel.Controls
                        cont.Invalidate()
                    Next
                End If
            End If
        Next

        If removeTimer Then
            ' The final repaint also raises Paint, which runs UpdatePanels once more with the
            ' settled state.
            Me.Invalidate()
        Else
            tmrAnimate.Enabled = True
        End If

    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click

        ' The up direction means the new panel enters from below. Wrapping from the last panel to
        ' 0 uses the same direction.
        If m_SelectedPanelIndex < m_Panels.Count - 1 Then
            ChangePanel(m_SelectedPanelIndex, m_SelectedPanelIndex + 1, True)
        ElseIf m_WrapAround Then
            ChangePanel(m_SelectedPanelIndex, 0, True)
        End If

    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click

        If m_SelectedPanelIndex > 0 Then
            ChangePanel(m_SelectedPanelIndex, m_SelectedPanelIndex - 1, False)
        ElseIf m_WrapAround Then
            ' This branch runs only when the index is 0, so the slide goes from panel 0 to the
            ' last panel, entering from above.
            ChangePanel(0, m_Panels.Count - 1, False)
        End If

    End Sub

End Class
