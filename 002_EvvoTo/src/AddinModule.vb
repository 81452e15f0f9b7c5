''' <summary>
'''   Add-in Express Add-in Module
''' </summary>
<System.Runtime.InteropServices.GuidAttribute("29452BC5-CE20-4605-B5A1-252067C38B53"), _
 System.Runtime.InteropServices.ProgIdAttribute("EvvoTo.AddinModule")> _
Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    ''' <summary>
    ''' The WithEvents ribbon fields below are Nothing until InitializeComponent assigns them,
    ''' so no handler can rely on them before construction ends.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Add-in Express Add-in Module Designer.
        InitializeComponent()
        'Please add any initialization code to the AddinInitialize event handler
    End Sub

    'Required by the Add-in Express Add-in Module Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base module is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False this runs from finalization, so managed components are
            ' left alone and only the base class cleans up.
            If disposing Then
                ' components stays Nothing unless InitializeComponent created the container,
                ' so it is checked before use.
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents CoreFunctionsGroup As AddinExpress.MSO.ADXRibbonGroup

    Friend WithEvents LDFPatternsButton As AddinExpress.MSO.ADXRibbonButton

    Friend WithEvents SupportFunctionsGroup As AddinExpress.MSO.ADXRibbonGroup

    Friend WithEvents ImageList32 As System.Windows.Forms.ImageList

    Friend WithEvents UnpaidButton As AddinExpress.MSO.ADXRibbonButton

    Friend WithEvents CorrelationButton As AddinExpress.MSO.ADXRibbonButton

    Friend WithEvents ImageList16 As System.Windows.Forms.ImageList

    Friend WithEvents HelpGroup As AddinExpress.MSO.ADXRibbonGroup

    Friend WithEvents AdxRibbonSeparator1 As AddinExpress.MSO.ADXRibbonSeparator

    Friend WithEvents AdxRibbonSeparator2 As AddinExpress.MSO.ADXRibbonSeparator

    ''' <summary>
    ''' The abbreviation, name and code galleries list the same functions in parallel, so a
    ''' function added to or removed from one should be changed in all three.
    ''' </summary>
    Friend WithEvents AbbrFunctionList As AddinExpress.MSO.ADXRibbonGallery

    Friend WithEvents LOBAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFPercentAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFDataAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents UnpaidAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrDataAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrTypeAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrWgtAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrValueAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents AdxRibbonSeparator3 As AddinExpress.MSO.ADXRibbonSeparator

    Friend WithEvents NameFunctionList As AddinExpress.MSO.ADXRibbonGallery

    Friend WithEvents AdxRibbonSeparator4 As AddinExpress.MSO.ADXRibbonSeparator

    Friend WithEvents CodeFunctionList As AddinExpress.MSO.ADXRibbonGallery

    Friend WithEvents AdxRibbonSeparator5 As AddinExpress.MSO.ADXRibbonSeparator

    Friend WithEvents IndAvgButton As AddinExpress.MSO.ADXRibbonButton

    ''' <summary>
    ''' Holds the support, user documents, about, licence and sign-in items rather than
    ''' worksheet functions.
    ''' </summary>
    Friend WithEvents HelpFunctions As AddinExpress.MSO.ADXRibbonGallery

    Friend WithEvents LOBNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFPercentNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFDataNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents UnpaidNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrDataNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrTypeNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrWgtNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrValueNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrNameListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LOBCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFPercentCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFDataCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents UnpaidCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrDataCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrTypeCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrWgtCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrValueCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrCodeListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CustomerSupportListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents UserDocumentsListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents AboutCVBListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LicenseAgreementListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents AuthenticationListItem As AddinExpress.MSO.ADXRibbonItem
End Class
