Imports System.ComponentModel

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Private WithEvents EvvoToRibbonTab As AddinExpress.MSO.ADXRibbonTab
    Public Overrides Function GetContainer() As IContainer
        ' The container is created only on the first call while components is Nothing. Later calls
        ' return that same instance.
        If components Is Nothing Then
            components = New Container()
        End If

        Return components
    End Function

    '''<summary>
    ''' Registers the Add-In with the Component Services
    '''</summary>
    <System.Runtime.InteropServices.ComRegisterFunctionAttribute()> _
    Public Shared Sub AddinRegister(ByVal t As Type)
        ' Called during COM registration with the type being registered.
        AddinExpress.MSO.ADXAddinModule.ADXRegister(t)
    End Sub

    '''<summary>
    ''' Unregisters the Add-In with the Component Services
    '''</summary>
    <System.Runtime.InteropServices.ComUnregisterFunctionAttribute()> _
    Public Shared Sub AddinUnregister(ByVal t As Type)
        ' Called during COM unregistration with the same type argument as registration.
        AddinExpress.MSO.ADXAddinModule.ADXUnregister(t)
    End Sub

    '''<summary>
    ''' Uninstalls Ribbon Tabs, Ribbon Groups, Ribbon Menus, Toolbars,
    ''' Toolbar Controls, Context Menus, etc and their controls provided by the Add-In
    ''' when the Add-In is unloaded
    '''</summary>
    Public Overrides Sub UninstallControls()
        MyBase.UninstallControls()
    End Sub

    Public Shadows Shared ReadOnly Property CurrentInstance() As AddinModule
        Get
            ' CType of Nothing yields Nothing, but a base instance of another type throws
            ' InvalidCastException. Shadows hides the base member only when accessed through
            ' AddinModule.
            Return CType(AddinExpress.MSO.ADXAddinModule.CurrentInstance, AddinModule)
        End Get
    End Property

    Public ReadOnly Property ExcelApp() As Excel._Application
        Get
            ' HostApplication is read on every call; the result is not cached. CType throws if
            ' the host is not an Excel._Application.
            Return CType(HostApplication, Excel._Application)
        End Get
    End Property

        
    ''' <summary>
    ''' The pressed argument is ignored; the LDFPatternActive flag alone picks the branch. When it
    ''' is set, only OpenFunctionWizard runs and ShowInactiveBox is skipped, so a click never triggers
    ''' both calls.
    ''' </summary>
    Private Sub LDFPatternsButton_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles LDFPatternsButton.OnClick
        If LDFPatternActive Then
            ' Both branches pass the same string key, so the two calls refer to one pane. Changing
            ' one key without the other splits them.
            OpenFunctionWizard(StringPool.ReadString(14476))
            Exit Sub
        End If
        ShowInactiveBox(StringPool.ReadString(14476))
    End Sub

    ''' <summary>
    ''' Same pattern as the pattern button, driven by UnpaidActive and a separate string key. Keep
    ''' the two handlers consistent when editing either.
    ''' </summary>
    Private Sub UnpaidButton_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles UnpaidButton.OnClick
        If UnpaidActive Then
            OpenFunctionWizard(StringPool.ReadString(14505))
            Exit Sub
        End If
        ShowInactiveBox(StringPool.ReadString(14505))

    End Sub

End Class
