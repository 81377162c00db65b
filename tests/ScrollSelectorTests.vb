''' <summary>
''' Checks ScrollSelector through its public members and inner controls: where the shown panel sits
''' against the header and button strip, scrolling with and without WrapAround, slide timing,
''' changes to the panel collection, button sizing and refused settings. Most tests build a selector
''' with NewSelector and place it on a shown Form through Host, which the Using block disposes at
''' the end. A scroll that slides is awaited with PumpUntil, which pumps messages so the slide's
''' Timer can tick. VisiblePanels reports the visible panels as a string of their indices.
''' </summary>
Public Class ScrollSelectorTests
    <Fact>
    Sub ShowsOnlyTheSelectedPanelBesideTheButtonsAndUnderTheHeader()
        Dim sel As ScrollSelector = NewSelector(3)
        sel.SelectedIndex = 1
        Using Host(sel)
            Dim header As Integer = sel.lblHeader.Height
            Assert.Equal("1", VisiblePanels(sel))
            ' With the header on top, the panel starts at x 0 right under the header, takes the
            ' width left beside the button strip and fills the height below the header.
            Assert.Equal(New Rectangle(0, header, sel.Width - sel.pnlButtons.Width, sel.Height - header), sel.Panels(1).Bounds)
            Assert.Equal("Panel 1", sel.lblHeader.Text)

            ' Moving the header to the bottom puts the panel at the selector's top edge.
            sel.HeaderAlignment = ScrollHeaderAlignment.Bottom
            Assert.Equal(0, sel.Panels(1).Top)

            ' Once HeaderText is set, the header keeps that text and no longer follows the
            ' selected panel's Text.
            sel.HeaderText = "Fixed"
            sel.SelectedIndex = 2
            Assert.Equal("Fixed", sel.lblHeader.Text)
        End Using
    End Sub

    <Fact>
    Sub ScrollsToTheNeighboursAndStopsAtTheEnds()
        Dim sel As ScrollSelector = NewSelector(3)
        Using Host(sel)
            ' At index 0, btnUp's tooltip is the next panel's ButtonToolTip, and btnDown has none
            ' because no panel lies below.
            Assert.Equal("Tip 1", sel.ToolTip1.GetToolTip(sel.btnUp))
            Assert.Equal("", sel.ToolTip1.GetToolTip(sel.btnDown))
            ' Scrolling down from the first panel leaves index 0 shown.
            sel.ScrollDown()
            Assert.Equal("0", VisiblePanels(sel))

            ' ScrollUp slides to the next panel over time, so the test pumps until the index
            ' changes.
            sel.ScrollUp()
            Assert.True(PumpUntil(Function() sel.SelectedIndex = 1))
            sel.btnUp.PerformClick()
            Assert.True(PumpUntil(Function() sel.SelectedIndex = 2))
            Assert.Equal("2", VisiblePanels(sel))
            ' When the slide ends, the panel rests under the header, and btnDown's tooltip comes
            ' from panel 1.
            Assert.Equal(sel.lblHeader.Height, sel.Panels(2).Top)
            Assert.Equal("Tip 1", sel.ToolTip1.GetToolTip(sel.btnDown))
            ' At the last panel, ScrollUp changes nothing.
            sel.ScrollUp()
            Assert.Equal("2", VisiblePanels(sel))

            sel.btnDown.PerformClick()
            Assert.True(PumpUntil(Function() sel.SelectedIndex = 1))
            Assert.Equal("1", VisiblePanels(sel))
        End Using
    End Sub

    <Fact>
    Sub WrapAroundWrapsAtTheEnds()
        Dim sel As ScrollSelector = NewSelector(3)
        Using Host(sel)
            ' With WrapAround, btnDown at index 0 points to the last panel, ScrollDown goes from 0
            ' to 2, and from 2 btnUp points back to panel 0.
            sel.WrapAround = True
            Assert.Equal("Tip 2", sel.ToolTip1.GetToolTip(sel.btnDown))
            sel.ScrollDown()
            Assert.True(PumpUntil(Function() sel.SelectedIndex = 2))
            Assert.Equal("Tip 0", sel.ToolTip1.GetToolTip(sel.btnUp))
            sel.ScrollUp()
            Assert.True(PumpUntil(Function() sel.SelectedIndex = 0))
            Assert.Equal("0", VisiblePanels(sel))
        End Using
    End Sub

    <Fact>
    Sub AnimationIntervalZeroSwitchesAtOnce()
        Dim sel As ScrollSelector = NewSelector(2)
        Using Host(sel)
            ' An interval of 0 skips the slide, so the index and visibility have already changed
            ' when ScrollUp returns, with no pumping.
            sel.AnimationInterval = 0
            sel.ScrollUp()
            Assert.Equal(1, sel.SelectedIndex)
            Assert.Equal("1", VisiblePanels(sel))
        End Using
    End Sub

    <Fact>
    Sub AddRemoveAndReplaceLayTheSelectorOutAgainAndTheIndexIsClamped()
        Dim sel As ScrollSelector = NewSelector(2)
        Using Host(sel)
            ' SelectedIndex is clamped to the range 0 to Count - 1: with 2 panels, 10 becomes 1
            ' and -1 becomes 0.
            sel.SelectedIndex = 10
            Assert.Equal(1, sel.SelectedIndex)
            sel.SelectedIndex = -1
            Assert.Equal(0, sel.SelectedIndex)

            Dim added As New ScrollPanel With {.Text = "Added"}
            sel.Panels.Add(added)
            Assert.Same(sel, added.Parent)
            sel.SelectedIndex = 2
            Assert.Equal("Added", sel.lblHeader.Text)

            ' Remove takes an index and throws for any index outside the list, here 3 and -1 with
            ' three panels.
            Assert.Throws(Of IndexOutOfRangeException)(Sub() sel.Panels.Remove(3))
            Assert.Throws(Of IndexOutOfRangeException)(Sub() sel.Panels.Remove(-1))
            Dim removed As ScrollPanel = sel.Panels(0)
            ' Removing panel 0 unparents it and moves the index from 2 to 1, so "Added" stays
            ' selected; it is now the last of two panels, so btnUp is disabled.
            sel.Panels.Remove(0)
            Assert.Null(removed.Parent)
            Assert.Equal(1, sel.SelectedIndex)
            Assert.Equal("Added", sel.lblHeader.Text)
            Assert.False(sel.btnUp.Enabled)

            ' Assigning Panels shows no dialog; a Timer closes any that opens and counts it.
            Dim fresh As New ScrollPanelCollection
            fresh.Add(New ScrollPanel With {.Text = "Fresh"})
            Dim dialogs As Integer = 0
            Using watch As New Timer With {.Interval = 50}
                AddHandler watch.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms
                            If f IsNot sel.ParentForm AndAlso f.Visible Then dialogs += 1 : f.Close() : Exit For
                        Next
                    End Sub
                watch.Start()
                sel.Panels = fresh
            End Using
            Assert.Equal(0, dialogs)
            ' Assigning a new collection unparents the old panels and parents the new ones, and
            ' the first new panel supplies the header.
            Assert.Null(added.Parent)
            Assert.Same(sel, fresh(0).Parent)
            Assert.Equal("Fresh", sel.lblHeader.Text)
        End Using
    End Sub

    <Fact>
    Sub ButtonHeightClampsToHalfTheRoomAndZeroFillsTheStrip()
        Dim sel As ScrollSelector = NewSelector(1)
        Using Host(sel)
            ' A ButtonHeight of 20 makes each button 20 pixels high and the strip 40, one height
            ' for each button.
            sel.ButtonHeight = 20
            Assert.Equal(40, sel.pnlButtons2.Height)
            Assert.Equal(20, sel.btnUp.Height)

            ' A height too big for the room is clamped to half of the selector's height less the
            ' header.
            sel.ButtonHeight = 40
            Assert.Equal((sel.Height - sel.lblHeader.Height) \ 2, sel.ButtonHeight)
            Assert.Equal(2 * sel.ButtonHeight, sel.pnlButtons2.Height)

            ' A height of 0 docks the strip to fill the button panel instead of giving it a fixed
            ' height.
            sel.ButtonHeight = 0
            Assert.Equal(DockStyle.Fill, sel.pnlButtons2.Dock)
            Assert.Equal(sel.pnlButtons.Height, sel.pnlButtons2.Height)
        End Using
    End Sub

    <Fact>
    Sub RefusesBadAnimationSettingsAndKeepsPanelsUnanchored()
        Using sel As New ScrollSelector
            ' A step of 0 or a negative interval throws, even on a selector that is not shown.
            Assert.Throws(Of IndexOutOfRangeException)(Sub() sel.AnimationStep = 0)
            Assert.Throws(Of IndexOutOfRangeException)(Sub() sel.AnimationInterval = -1)
        End Using
        Dim panel As New ScrollPanel
        ' ScrollPanel discards both settings and keeps None.
        panel.Anchor = AnchorStyles.Top
        panel.Dock = DockStyle.Fill
        Assert.Equal(AnchorStyles.None, panel.Anchor)
        Assert.Equal(DockStyle.None, panel.Dock)
    End Sub
End Class
