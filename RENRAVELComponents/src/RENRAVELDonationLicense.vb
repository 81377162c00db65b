' Supplies a license provider that, at design time, shows a donation dialog the first time each
' type is licensed and records that moment in the current user's registry. At runtime it skips the
' registry and the dialog and returns a license with a fixed key. The license class only carries
' the key string it was built with.
Imports Microsoft.Win32
Public Class RENRAVELDonationLicenseVB
    Inherits System.ComponentModel.License
    Private Key As String
    Public Sub New(ByVal Key As String)
        Me.Key = Key
    End Sub
    Public Overrides Sub Dispose()
    End Sub

    Public Overrides ReadOnly Property LicenseKey() As String
        Get
            Return Key
        End Get
    End Property
End Class
Public Class RENRAVELDonationLicenseProviderVB
    Inherits System.ComponentModel.LicenseProvider
    Public Overrides Function GetLicense(ByVal context As System.ComponentModel.LicenseContext, ByVal type As System.Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As System.ComponentModel.License
        Dim LicDate As String = String.Empty
        If context.UsageMode = System.ComponentModel.LicenseUsageMode.Runtime Then
            Return New RENRAVELDonationLicenseVB("Runtime Key")
        End If
        ' The subkey path ends with the type's full name, so each licensed type keeps its own
        ' stored date.
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\RENRAVEL\Licenses\Donation\" & type.ToString)
        If key IsNot Nothing Then
            LicDate = CStr(key.GetValue("LicenseDate", ""))
        End If
        Dim curDate As String = DateTime.Now.ToString()
        ' An empty date covers both a missing subkey and a missing value; ShowDialog blocks until
        ' the user closes the form.
        If LicDate = String.Empty Then
            Dim f As New frmDonationVB
            f.ShowDialog()
            If key Is Nothing Then
                key = Registry.CurrentUser.CreateSubKey("Software\RENRAVEL\Licenses\Donation\" & type.ToString)
            End If
            Try
                key.SetValue("LicenseDate", curDate.ToString)
            Catch ex As Exception
            End Try
        End If
        Try
            key = Nothing
        Catch ex As Exception

        End Try
        ' The returned key is always the current time, not the stored date.
        Return New RENRAVELDonationLicenseVB(curDate)
    End Function
End Class
