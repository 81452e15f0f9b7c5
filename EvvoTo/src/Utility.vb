Public Module Utility
    ''' <summary>Records the licensed user's email address under HKCU\Software\Solrotec\CVB.</summary>
    Public Sub UpdateUserInRegistry(emailAddress As String)
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Solrotec\CVB")
            key.SetValue("UserEmail", emailAddress)
        End Using
    End Sub
End Module
