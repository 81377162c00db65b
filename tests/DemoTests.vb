''' <summary>
''' Shows the demo's main form and checks it opens on the selector's second panel, with only that
''' panel's text box visible.
''' </summary>
Public Class DemoTests
    <Fact>
    Sub StartsOnTheYahooPanel()
        Using f As New DemoApplication.frmMain
            f.Show()
            Application.DoEvents()
            Assert.Equal(1, f.ScrollSelector1.SelectedIndex)
            Assert.Equal("Search Yahoo", f.ScrollSelector1.lblHeader.Text)
            Assert.True(f.txtYahoo.Visible)
            Assert.False(f.txtGoogle.Visible Or f.txtBing.Visible)
        End Using
    End Sub
End Class
