''' <summary>
''' Modal donation dialog shown by the license provider; each button or logo click opens a web page
''' in the default handler or closes the form.
''' </summary>
Public Class frmDonationVB


    Private Sub picLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLogo.Click
        Process.Start("http://www.software-vendor.example/donationhome.asp")
    End Sub

    Private Sub btnDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDonate.Click
        Process.Start("http://www.software-vendor.example/donationtarget.asp")
        ' Closing returns control to the waiting provider, which then records the date.
        Me.Close()
    End Sub

    Private Sub btnDonationDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDonationDone.Click
        Me.Close()
    End Sub
End Class
