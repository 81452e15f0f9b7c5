Friend Module ThisAddIn
    ''' <summary>Whether the XLL module is connected to its host application.</summary>
    Public ReadOnly Property IsAppLinked As Boolean
        Get
            Return XLLModule.CurrentInstance IsNot Nothing AndAlso XLLModule.CurrentInstance.HostApplication IsNot Nothing
        End Get
    End Property
End Module
