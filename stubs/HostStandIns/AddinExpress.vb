' Stand-in for Add-in Express (AddinExpress.MSO), the framework that loads the add-in into Excel,
' which can't be had here: the members the add-in calls, plus what a host needs to play Excel:
' load a module into a host application, press a ribbon button, pick a gallery item.
Imports Microsoft.Win32

Namespace AddinExpress.MSO

    Public Class ADXAddinModule
        Inherits Component

        Public Event AddinInitialize As EventHandler

        Public Shared ReadOnly Property CurrentInstance As ADXAddinModule

        Public ReadOnly Property HostApplication As Object

        ''' <summary>Loads the module into a host application, as the host does at start-up.</summary>
        Public Sub LoadInto(host As Object)
            _CurrentInstance = Me
            _HostApplication = host
            RaiseEvent AddinInitialize(Me, EventArgs.Empty)
        End Sub

        Public Overridable Function GetContainer() As IContainer
            Return Nothing
        End Function

        ''' <summary>The host's removal of the module's controls; the stand-in host shows none.</summary>
        Public Overridable Sub UninstallControls()
        End Sub

        Public Shared Sub ADXRegister(t As Type)
            AddinRegistry.Register(t, "Addins")
        End Sub

        Public Shared Sub ADXUnregister(t As Type)
            AddinRegistry.Unregister(t, "Addins")
        End Sub
    End Class

    Public Class ADXXLLModule
        Inherits Component

        Public Shared ReadOnly Property CurrentInstance As ADXXLLModule

        Public Property AddinName As String

        Public ReadOnly Property HostApplication As Object

        Public Overridable Function GetContainer() As IContainer
            Return Nothing
        End Function

        Public Shared Sub ADXRegister(t As Type)
            AddinRegistry.Register(t, "XLLs")
        End Sub

        Public Shared Sub ADXUnregister(t As Type)
            AddinRegistry.Unregister(t, "XLLs")
        End Sub
    End Class

    ''' <summary>Records an add-in's registration under HKCU, where Excel looks for add-ins.</summary>
    Public Module AddinRegistry
        Public Const RootKey As String = "Software\Microsoft\Office\Excel\"

        Public Function KeyName(t As Type, kind As String) As String
            Dim progId = t.GetCustomAttributes(GetType(Runtime.InteropServices.ProgIdAttribute), False)
            Return RootKey & kind & "\" & If(progId.Length > 0, CType(progId(0), Runtime.InteropServices.ProgIdAttribute).Value, t.FullName)
        End Function

        Public Sub Register(t As Type, kind As String)
            ' This stub writes only FriendlyName and Path under the current user's key. Add-in
            ' Express registration also registers the module as a COM class and sets the
            ' LoadBehavior value that Excel reads to load it.
            Using key = Registry.CurrentUser.CreateSubKey(KeyName(t, kind))
                key.SetValue("FriendlyName", t.Name)
                key.SetValue("Path", t.Assembly.Location)
            End Using
        End Sub

        Public Sub Unregister(t As Type, kind As String)
            Registry.CurrentUser.DeleteSubKeyTree(KeyName(t, kind), False)
        End Sub
    End Module

    Public Class ADXXLLContainer
    End Class

    Public Enum ADXExcelError
        ExcelErrorValue = 15
        ExcelErrorRef = 23
        ExcelErrorNum = 36
        ExcelErrorNA = 42
    End Enum

    Public Class ADXExcelFunctionCategory
        Inherits Component
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property CategoryName As String
        Public ReadOnly Property FunctionDescriptors As New List(Of ADXExcelFunctionDescriptor)
    End Class

    Public Class ADXExcelFunctionDescriptor
        Inherits Component
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Description As String
        Public Property FunctionName As String
        Public Property IsThreadSafe As Boolean
        Public Property IsVolatile As Boolean
        Public ReadOnly Property ParameterDescriptors As New List(Of ADXExcelParameterDescriptor)
    End Class

    Public Class ADXExcelParameterDescriptor
        Inherits Component
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Description As String
        Public Property ParameterName As String
    End Class

    Public Interface IRibbonControl
        ReadOnly Property Id As String
    End Interface

    Public Class ADXRibbonControl
        Inherits Component
        Implements IRibbonControl
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Id As String Implements IRibbonControl.Id
        Public Property Caption As String
    End Class

    Public Class ADXRibbonContainer
        Inherits ADXRibbonControl
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public ReadOnly Property Controls As New List(Of ADXRibbonControl)
    End Class

    Public Class ADXRibbonTab
        Inherits ADXRibbonContainer
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXRibbonGroup
        Inherits ADXRibbonContainer
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXRibbonSeparator
        Inherits ADXRibbonControl
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXRibbonItem
        Inherits ADXRibbonControl
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXRibbonButton
        Inherits ADXRibbonControl
        Public Event OnClick(sender As Object, control As IRibbonControl, pressed As Boolean)
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        ''' <summary>Presses the button, as the ribbon does.</summary>
        Public Sub Press()
            RaiseEvent OnClick(Me, Me, False)
        End Sub
    End Class

    Public Class ADXRibbonGallery
        Inherits ADXRibbonControl
        Public Event OnAction(sender As Object, control As IRibbonControl, selectedId As String, selectedIndex As Integer)
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public ReadOnly Property Items As New List(Of ADXRibbonItem)
        ''' <summary>Picks an item, as the ribbon does.</summary>
        Public Sub Pick(selectedIndex As Integer)
            RaiseEvent OnAction(Me, Me, Items(selectedIndex).Id, selectedIndex)
        End Sub
    End Class

End Namespace
