''' <summary>
''' Sends each search box's text to its own search engine and shows the results in one shared
''' browser control, so each new search replaces the current page.
''' </summary>
Public Class frmMain

    'Google
    Private Sub txtGoogle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGoogle.KeyDown
        ' Only Enter in a non-empty box starts a search; other keys do nothing here.
        If e.KeyCode = Keys.Enter AndAlso txtGoogle.Text <> String.Empty Then
            ' EscapeDataString percent-encodes the text, so "a&b" becomes "a%26b" and stays inside
            ' the q parameter.
            Me.WebBrowser1.Navigate(String.Format("http://www.google.com/search?hl=sv&source=hp&q={0}&meta=&aq=f&oq=", Uri.EscapeDataString(txtGoogle.Text)))
        End If
    End Sub


    'Yahoo
    Private Sub txtYahoo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYahoo.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtYahoo.Text <> String.Empty Then
            Me.WebBrowser1.Navigate(String.Format("http://search.yahoo.com/search?p={0}&vc=&fr=yfp-t-501&toggle=1&cop=mss&ei=UTF-8", Uri.EscapeDataString(txtYahoo.Text)))
        End If
    End Sub


    'Bing
    Private Sub txtBing_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBing.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtBing.Text <> String.Empty Then
            Me.WebBrowser1.Navigate(String.Format("http://www.bing.com/search?q={0}&form=QBLH&filt=all", Uri.EscapeDataString(txtBing.Text)))
        End If
    End Sub
End Class
