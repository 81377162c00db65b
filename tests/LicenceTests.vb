Imports System.ComponentModel
Imports Microsoft.Win32

Public Class LicenceTests
    Private Const StoreKey As String = "Software\RENRAVEL\Licenses\Donation\RENRAVEL.Components.ScrollSelector"

    ''' <summary>
    ''' Runs make while a Timer watches for the donation dialog and closes each one through its
    ''' "I have already donated!" button. Returns how many it closed.
    ''' </summary>
    Private Shared Function DialogsWhile(ByVal make As Action) As Integer
        Dim closed As Integer = 0
        Using watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms
                        If TypeOf f Is frmDonationVB AndAlso f.Visible Then
                            closed += 1
                            CType(f, frmDonationVB).btnDonationDone.PerformClick()
                            Exit For
                        End If
                    Next
                End Sub
            watch.Start()
            make()
        End Using
        Return closed
    End Function

    <Fact>
    Sub AtRunTimeTheLicenceIsGivenWithNoDialog()
        Dim sel As ScrollSelector = Nothing
        Assert.Equal(0, DialogsWhile(Sub() sel = New ScrollSelector))
        Using sel
            Assert.Equal("Runtime Key", LicenseManager.Validate(GetType(ScrollSelector), sel).LicenseKey)
        End Using
    End Sub

    ''' <summary>
    ''' Mono reads its registry under the HOME the process started with, so the test removes the
    ''' stored date before it starts and the key it made when it ends.
    ''' </summary>
    <Fact>
    Sub AtDesignTimeTheDialogShowsOnceThenTheDateIsStored()
        Dim runtime As LicenseContext = LicenseManager.CurrentContext
        Registry.CurrentUser.DeleteSubKeyTree(StoreKey, False)
        LicenseManager.CurrentContext = New Design.DesigntimeLicenseContext
        Try
            Assert.Equal(1, DialogsWhile(Sub() Call New ScrollSelector().Dispose()))
            Assert.NotEqual("", Registry.CurrentUser.OpenSubKey(StoreKey).GetValue("LicenseDate", ""))
            Assert.Equal(0, DialogsWhile(Sub() Call New ScrollSelector().Dispose()))
        Finally
            LicenseManager.CurrentContext = runtime
            Registry.CurrentUser.DeleteSubKeyTree(StoreKey, False)
        End Try
    End Sub
End Class
