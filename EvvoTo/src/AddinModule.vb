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
        ' The base constructor runs, then the field initializers create the three forms, then
        ' InitializeComponent assigns each WithEvents field, and that assignment is what attaches
        ' the Handles clauses such as the two button click handlers. GetContainer creates a
        ' container only while components is Nothing, so after construction it returns the one
        ' made here.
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
                    ' The ribbon controls and both image lists were created with this container
                    ' passed to them, which is how this single call reaches them.
                    components.Dispose()
                End If
            End If
        Finally
            ' The base module is disposed last, after the controls it hosted.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Add-in Express Add-in Module Designer
    'It can be modified using the Add-in Express Add-in Module Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.EvvoToRibbonTab = New AddinExpress.MSO.ADXRibbonTab(Me.components)
        Me.CoreFunctionsGroup = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.LDFPatternsButton = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.SupportFunctionsGroup = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.ImageList32 = New System.Windows.Forms.ImageList(Me.components)
        Me.UnpaidButton = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.CorrelationButton = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.ImageList16 = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpGroup = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.AdxRibbonSeparator1 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.AdxRibbonSeparator2 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.AbbrFunctionList = New AddinExpress.MSO.ADXRibbonGallery(Me.components)
        Me.LOBAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LDFPercentAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LDFDataAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.UnpaidAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrDataAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrTypeAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrWgtAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrValueAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrAbbrListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonSeparator3 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.NameFunctionList = New AddinExpress.MSO.ADXRibbonGallery(Me.components)
        Me.AdxRibbonSeparator4 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.CodeFunctionList = New AddinExpress.MSO.ADXRibbonGallery(Me.components)
        Me.AdxRibbonSeparator5 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.IndAvgButton = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.HelpFunctions = New AddinExpress.MSO.ADXRibbonGallery(Me.components)
        Me.LOBNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LDFPercentNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LDFDataNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.UnpaidNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrDataNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrTypeNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrWgtNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrValueNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrNameListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LOBCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LDFPercentCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LDFDataCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.UnpaidCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrDataCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrTypeCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrWgtCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrValueCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CorrCodeListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.CustomerSupportListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.UserDocumentsListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AboutCVBListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.LicenseAgreementListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AuthenticationListItem = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        '
        'EvvoToRibbonTab
        '
        Me.EvvoToRibbonTab.Caption = "EvvoTo"
        Me.EvvoToRibbonTab.Controls.Add(Me.CoreFunctionsGroup)
        Me.EvvoToRibbonTab.Controls.Add(Me.SupportFunctionsGroup)
        Me.EvvoToRibbonTab.Controls.Add(Me.HelpGroup)
        '
        'CoreFunctionsGroup
        '
        Me.CoreFunctionsGroup.Caption = "Core Functions"
        Me.CoreFunctionsGroup.Controls.Add(Me.LDFPatternsButton)
        Me.CoreFunctionsGroup.Controls.Add(Me.AdxRibbonSeparator1)
        Me.CoreFunctionsGroup.Controls.Add(Me.UnpaidButton)
        Me.CoreFunctionsGroup.Controls.Add(Me.AdxRibbonSeparator2)
        Me.CoreFunctionsGroup.Controls.Add(Me.CorrelationButton)
        '
        'LDFPatternsButton
        '
        Me.LDFPatternsButton.Caption = "LDF Patterns"
        '
        'UnpaidButton
        '
        Me.UnpaidButton.Caption = "Unpaid"
        '
        'CorrelationButton
        '
        Me.CorrelationButton.Caption = "Correlation"
        '
        'SupportFunctionsGroup
        '
        Me.SupportFunctionsGroup.Caption = "Support Functions"
        Me.SupportFunctionsGroup.Controls.Add(Me.AbbrFunctionList)
        Me.SupportFunctionsGroup.Controls.Add(Me.AdxRibbonSeparator3)
        Me.SupportFunctionsGroup.Controls.Add(Me.NameFunctionList)
        Me.SupportFunctionsGroup.Controls.Add(Me.AdxRibbonSeparator4)
        Me.SupportFunctionsGroup.Controls.Add(Me.CodeFunctionList)
        Me.SupportFunctionsGroup.Controls.Add(Me.AdxRibbonSeparator5)
        Me.SupportFunctionsGroup.Controls.Add(Me.IndAvgButton)
        '
        'AbbrFunctionList
        '
        Me.AbbrFunctionList.Caption = "Abbr Function List"
        Me.AbbrFunctionList.Items.Add(Me.LOBAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.LDFPercentAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.LDFDataAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.UnpaidAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.CorrDataAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.CorrTypeAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.CorrWgtAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.CorrValueAbbrListItem)
        Me.AbbrFunctionList.Items.Add(Me.CorrAbbrListItem)
        Me.LOBAbbrListItem.Caption = "LOB Abbr"
        Me.LDFPercentAbbrListItem.Caption = "LDF Percent Abbr"
        Me.LDFDataAbbrListItem.Caption = "LDF Data Abbr"
        Me.UnpaidAbbrListItem.Caption = "Unpaid Abbr"
        Me.CorrDataAbbrListItem.Caption = "Corr Data Abbr"
        Me.CorrTypeAbbrListItem.Caption = "Corr Type Abbr"
        Me.CorrWgtAbbrListItem.Caption = "Corr Wgt Abbr"
        Me.CorrValueAbbrListItem.Caption = "Corr Value Abbr"
        Me.CorrAbbrListItem.Caption = "Corr Abbr"
        '
        'NameFunctionList
        '
        Me.NameFunctionList.Caption = "Name Function List"
        Me.NameFunctionList.Items.Add(Me.LOBNameListItem)
        Me.NameFunctionList.Items.Add(Me.LDFPercentNameListItem)
        Me.NameFunctionList.Items.Add(Me.LDFDataNameListItem)
        Me.NameFunctionList.Items.Add(Me.UnpaidNameListItem)
        Me.NameFunctionList.Items.Add(Me.CorrDataNameListItem)
        Me.NameFunctionList.Items.Add(Me.CorrTypeNameListItem)
        Me.NameFunctionList.Items.Add(Me.CorrWgtNameListItem)
        Me.NameFunctionList.Items.Add(Me.CorrValueNameListItem)
        Me.NameFunctionList.Items.Add(Me.CorrNameListItem)
        Me.LOBNameListItem.Caption = "LOB Name"
        Me.LDFPercentNameListItem.Caption = "LDF Percent Name"
        Me.LDFDataNameListItem.Caption = "LDF Data Name"
        Me.UnpaidNameListItem.Caption = "Unpaid Name"
        Me.CorrDataNameListItem.Caption = "Corr Data Name"
        Me.CorrTypeNameListItem.Caption = "Corr Type Name"
        Me.CorrWgtNameListItem.Caption = "Corr Wgt Name"
        Me.CorrValueNameListItem.Caption = "Corr Value Name"
        Me.CorrNameListItem.Caption = "Corr Name"
        '
        'CodeFunctionList
        '
        Me.CodeFunctionList.Caption = "Code Function List"
        Me.CodeFunctionList.Items.Add(Me.LOBCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.LDFPercentCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.LDFDataCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.UnpaidCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.CorrDataCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.CorrTypeCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.CorrWgtCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.CorrValueCodeListItem)
        Me.CodeFunctionList.Items.Add(Me.CorrCodeListItem)
        Me.LOBCodeListItem.Caption = "LOB Code"
        Me.LDFPercentCodeListItem.Caption = "LDF Percent Code"
        Me.LDFDataCodeListItem.Caption = "LDF Data Code"
        Me.UnpaidCodeListItem.Caption = "Unpaid Code"
        Me.CorrDataCodeListItem.Caption = "Corr Data Code"
        Me.CorrTypeCodeListItem.Caption = "Corr Type Code"
        Me.CorrWgtCodeListItem.Caption = "Corr Wgt Code"
        Me.CorrValueCodeListItem.Caption = "Corr Value Code"
        Me.CorrCodeListItem.Caption = "Corr Code"
        '
        'IndAvgButton
        '
        Me.IndAvgButton.Caption = "Ind Avg"
        '
        'HelpGroup
        '
        Me.HelpGroup.Caption = "Help"
        Me.HelpGroup.Controls.Add(Me.HelpFunctions)
        '
        'HelpFunctions
        '
        Me.HelpFunctions.Caption = "Help Functions"
        Me.HelpFunctions.Items.Add(Me.CustomerSupportListItem)
        Me.HelpFunctions.Items.Add(Me.UserDocumentsListItem)
        Me.HelpFunctions.Items.Add(Me.AboutCVBListItem)
        Me.HelpFunctions.Items.Add(Me.LicenseAgreementListItem)
        Me.HelpFunctions.Items.Add(Me.AuthenticationListItem)
        Me.CustomerSupportListItem.Caption = "Customer Support"
        Me.UserDocumentsListItem.Caption = "User Documents"
        Me.AboutCVBListItem.Caption = "About CVB"
        Me.LicenseAgreementListItem.Caption = "License Agreement"
        Me.AuthenticationListItem.Caption = "Authentication"
        '
        'ImageList16
        '
        Me.ImageList16.ImageSize = New System.Drawing.Size(16, 16)
        '
        'ImageList32
        '
        Me.ImageList32.ImageSize = New System.Drawing.Size(32, 32)
    End Sub

    ' The Help gallery's About CVB, License Agreement and Authentication items.
    Private ReadOnly AboutCVBForm As New frmAboutCVB
    ''' <summary>
    ''' ReadOnly means each field keeps the one form created here for the module's lifetime.
    ''' </summary>
    Private ReadOnly LicenseAgreementForm As New frmLicense
    ''' <summary>
    ''' The Authentication item is paired with a frmManager instance.
    ''' </summary>
    Private ReadOnly AuthenticationForm As New frmManager

    ''' <summary>
    ''' Checks the licence when the host loads the add-in, in the order CVBIsLicensed's comment
    ''' sets: the login check, the licence, the feature flags, then the factors.
    ''' </summary>
    Private Sub AddinModule_AddinInitialize(sender As Object, e As EventArgs) Handles MyBase.AddinInitialize
        ' Licence work runs on the AddinInitialize event rather than in New, so constructing the
        ' module builds only the ribbon controls; the console host prints the licence flag only
        ' after loading.
        CVBCheckLicense()
        CVBGetLicense()
        CVBIsLicensed()
        CVBLoadFactors()
    End Sub

    ''' <summary>
    ''' Friend WithEvents fields are compiled as properties in VB, which is why the console host can
    ''' find any control here by its field name through non-public property reflection.
    ''' </summary>
    Friend WithEvents CoreFunctionsGroup As AddinExpress.MSO.ADXRibbonGroup

    ''' <summary>
    ''' Clicks reach LDFPatternsButton_OnClick through its Handles clause; the button is first in
    ''' Core Functions, before AdxRibbonSeparator1.
    ''' </summary>
    Friend WithEvents LDFPatternsButton As AddinExpress.MSO.ADXRibbonButton

    Friend WithEvents SupportFunctionsGroup As AddinExpress.MSO.ADXRibbonGroup

    ''' <summary>
    ''' Set to 32 by 32 pixels in InitializeComponent; ImageList16 is the 16 by 16 counterpart.
    ''' </summary>
    Friend WithEvents ImageList32 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' UnpaidButton_OnClick handles this button, which sits between the two separators.
    ''' </summary>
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

    ''' <summary>
    ''' The nine items of each function gallery are added in the same order, LOB first and Corr
    ''' last, so a given index names the same function in all three.
    ''' </summary>
    Friend WithEvents LOBAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFPercentAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LDFDataAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents UnpaidAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrDataAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrTypeAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrWgtAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrValueAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents CorrAbbrListItem As AddinExpress.MSO.ADXRibbonItem

    ''' <summary>
    ''' AdxRibbonSeparator3 to 5 separate the three galleries and IndAvgButton within Support
    ''' Functions.
    ''' </summary>
    Friend WithEvents AdxRibbonSeparator3 As AddinExpress.MSO.ADXRibbonSeparator

    Friend WithEvents NameFunctionList As AddinExpress.MSO.ADXRibbonGallery

    Friend WithEvents AdxRibbonSeparator4 As AddinExpress.MSO.ADXRibbonSeparator

    Friend WithEvents CodeFunctionList As AddinExpress.MSO.ADXRibbonGallery

    Friend WithEvents AdxRibbonSeparator5 As AddinExpress.MSO.ADXRibbonSeparator

    ''' <summary>
    ''' IndAvgButton is the last control in Support Functions, after AdxRibbonSeparator5.
    ''' </summary>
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

    ''' <summary>
    ''' Help items are added in this order: Customer Support, User Documents, About CVB, License
    ''' Agreement, Authentication.
    ''' </summary>
    Friend WithEvents CustomerSupportListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents UserDocumentsListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents AboutCVBListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents LicenseAgreementListItem As AddinExpress.MSO.ADXRibbonItem

    Friend WithEvents AuthenticationListItem As AddinExpress.MSO.ADXRibbonItem
End Class
