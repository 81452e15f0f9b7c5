Imports System.ComponentModel
Imports AddinExpress.MSO
Imports Microsoft.VisualBasic.CompilerServices

Namespace Global.App.Singletons

    Friend Module SingletonHolder109
        Public Function Invoke() As IContainer
            Return New Container()
        End Function
    End Module

    Friend Module DefaultHolder094
        Public Sub Invoke(t As Type)
            ADXAddinModule.ADXRegister(t)
        End Sub
    End Module

    Friend Module HolderA134
        Public Sub Invoke(t As Type)
            ADXAddinModule.ADXUnregister(t)
        End Sub
    End Module

    Friend Module DefaultHolder031
        Public Sub Invoke(addinModule As ADXAddinModule)
            addinModule.UninstallHostControls()
        End Sub
    End Module

    Friend Module HolderA104
        Public Function Invoke(addinModule As ADXAddinModule) As Object
            Return addinModule.HostApplication
        End Function
    End Module

    Friend Module DefaultHolder1402
        Public Sub Invoke(addinModule As EvvoTo.AddinModule, name As String)
            addinModule.OpenFunctionWizard(name)
        End Sub
    End Module

    Friend Module HolderA143
        Public Sub Invoke(addinModule As EvvoTo.AddinModule, name As String)
            addinModule.ShowInactiveBox(name)
        End Sub
    End Module

    Friend Module DefaultHolder2
        Public Function CreateArray(a As Integer, b As Integer, c As Integer) As Object(,,)
            Return New Object(a, b, c) {}
        End Function
    End Module

    Friend Module HolderA018
        Public Function CreateArray(a As Integer, b As Integer, c As Integer, d As Integer) As Object(,,,)
            Return New Object(a, b, c, d) {}
        End Function
    End Module

    Friend Module HolderA053
        Public Function CreateArray(a As Integer, b As Integer, c As Integer) As Single(,,)
            Return New Single(a, b, c) {}
        End Function
    End Module

    Friend Module SingletonHolder130
        Public Function CreateArray(a As Integer, b As Integer) As Single(,)
            Return New Single(a, b) {}
        End Function
    End Module

    Friend Module SharedHolder1252
        Public Function Invoke(a As Integer, b As Integer) As Double(,)
            Return New Double(a, b) {}
        End Function
    End Module

    Friend Module SingletonHolder103
        Public Function Invoke(a As Integer, b As Integer) As Object(,)
            Return New Object(a, b) {}
        End Function
    End Module

    Friend Module ShortArrayFactory
        Public Function Create(a As Integer) As Short()
            Return New Short(a) {}
        End Function
    End Module

    Friend Module ObjectArrayFactory
        Public Function Create(a As Integer) As Object()
            Return New Object(a) {}
        End Function
    End Module

    Friend Module DefaultHolder072
        Public Function Invoke() As Boolean
            Return EvvoTo.ThisAddIn.IsAppLinked
        End Function
    End Module

    Friend Module SingletonHolder128
        Public Function Invoke(linked As Boolean) As Boolean
            Return Not linked
        End Function

        Public Function Evaluate(linked As Boolean) As Boolean
            Return Invoke(linked)
        End Function
    End Module

    Friend Module HolderA106
        Public Function Invoke(value As Object) As Double
            Return CDbl(value)
        End Function
    End Module

    Friend Module SharedHolder1162
        Public Function Invoke(value As Object) As Double
            Return CDbl(value)
        End Function
    End Module

    Friend Module DefaultHolder062
        Public Function Invoke(value As Double) As Integer
            Return CInt(value)
        End Function
    End Module

    Friend Module DefaultHolder063
        Public Function Invoke(value As Integer) As Short
            Return CShort(value)
        End Function
    End Module

    Friend Module SharedHolder04
        Public Function Invoke(value As Integer) As Short
            Return CShort(value)
        End Function
    End Module

    Friend Module DefaultHolder29
        Public Function Invoke(value As Object) As Short
            Return CShort(value)
        End Function
    End Module

    Friend Module DefaultHolder115
        Public Function Invoke(instance As Object, type As Type, memberName As String, arguments As Object(), argumentNames As String(), typeArguments As Type(), copyBack As Boolean()) As Object
            Return NewLateBinding.LateGet(instance, type, memberName, arguments, argumentNames, typeArguments, copyBack)
        End Function
    End Module

    Friend Module SingletonHolder136
        Public ReadOnly Flags As Boolean() = Nothing
    End Module

    Friend Module SingletonHolder108
        Public Function Invoke(instance As Object, arguments As Object(), argumentNames As String()) As Object
            Return NewLateBinding.LateIndexGet(instance, arguments, argumentNames)
        End Function
    End Module

    Friend Module StringArrayCache
        Public ReadOnly CachedNames As String() = Nothing
    End Module

    Friend Module SingletonHolder121
        Public Sub Invoke(table As Object(,), i As Integer, j As Integer, value As Object)
            table(i, j) = value
        End Sub
    End Module

    Friend Module DefaultHolder35
        Public Function Invoke(table As Object(,,,), a As Integer, b As Integer, c As Integer, d As Integer) As Object
            Return table(a, b, c, d)
        End Function
    End Module

    Friend Module DefaultHolder42
        Public Function Invoke(value As Object) As Object
            Return value
        End Function
    End Module

End Namespace
