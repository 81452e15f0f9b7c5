#Region " XLL Library generated code "
Imports AddinExpress.XL
Partial Public Class XLLModule
    Inherits AddinExpress.MSO.ADXXLLModule

End Class
#End Region
