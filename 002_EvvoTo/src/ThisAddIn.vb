Friend Module ThisAddIn
    ''' <summary>Whether the XLL module is connected to its host application.</summary>
    Public ReadOnly Property IsAppLinked As Boolean
        Get
            Return XLLModule.CurrentInstance IsNot Nothing AndAlso XLLModule.CurrentInstance.HostApplication IsNot Nothing
        End Get
    End Property
End Module

Public Module Utility
    ''' <summary>Records the licensed user's email address under HKCU\Software\Solrotec\CVB.</summary>
    Public Sub UpdateUserInRegistry(emailAddress As String)
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Solrotec\CVB")
            key.SetValue("UserEmail", emailAddress)
        End Using
    End Sub
End Module
