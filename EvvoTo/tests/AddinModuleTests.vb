Imports AddinExpress.MSO
Imports Microsoft.Win32

Public Class AddinModuleTests
    Inherits AddinTestBase

    ''' <summary>Presses a ribbon button, or picks a gallery's item, as the ribbon does.</summary>
    Private Shared Sub Use(addin As AddinModule, control As String, index As Integer)
        ' Looks up a non-public instance property of AddinModule by the given name, so the
        ' theories can name ribbon controls as strings; a misspelt name makes GetProperty return
        ' Nothing and the GetValue call throw.
        Dim c = GetType(AddinModule).GetProperty(control, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(addin)
        ' Anything that is not a button is cast to a gallery, and the index only matters for
        ' galleries; buttons ignore it.
        If TypeOf c Is ADXRibbonButton Then DirectCast(c, ADXRibbonButton).Press() Else DirectCast(c, ADXRibbonGallery).Pick(index)
    End Sub

    <Fact>
    Public Sub Start_FreshInstallation_AsksForTheLoginAndLeavesFeaturesOff()
        ' Removing the check file makes the start look like a fresh installation.
        File.Delete(CheckFile)
        ' The flags start as True so the final assertion proves that startup switches them off.
        LDFPatternActive = True : UnpaidActive = True : CorrelationActive = True
        Using box As New Answerer(DialogResult.Yes)
            LoadAddin(New Excel.Range())
            ' Assert.Single also demands that exactly one dialog was shown; each seen entry reads
            ' form, title and text joined by bars.
            Assert.StartsWith("MessageBoxForm|CVB License Check|", Assert.Single(box.Seen))
        End Using
        Assert.False(UserDataSaved Or File.Exists(CheckFile)) ' Yes without a licence saves nothing
        Assert.False(isLicensed Or LDFPatternActive Or UnpaidActive Or CorrelationActive Or ALLActive)
    End Sub

    <Fact>
    Public Sub Register_WritesTheAddinKey_UnregisterRemovesIt()
        ' The key path comes from the add-in type and the "Addins" branch, and is read under the
        ' current user's hive.
        Dim key = AddinRegistry.KeyName(GetType(AddinModule), "Addins")
        AddinModule.AddinRegister(GetType(AddinModule))
        Using k = Registry.CurrentUser.OpenSubKey(key)
            Assert.Equal("AddinModule", k?.GetValue("FriendlyName"))
        End Using
        AddinModule.AddinUnregister(GetType(AddinModule))
        ' OpenSubKey returns Nothing once the key is gone.
        Assert.Null(Registry.CurrentUser.OpenSubKey(key))
    End Sub

    ''' <summary>
    ''' Each row gives the control, the gallery index (0 for buttons, where it is unused) and the
    ''' name expected in the message.
    ''' </summary>
    <Theory>
    <InlineData("CorrelationButton", 0, "Correlation")>
    <InlineData("IndAvgButton", 0, "INDAVG")>
    <InlineData("AbbrFunctionList", 1, "BWLDF")>
    <InlineData("NameFunctionList", 3, "ESTIMATEDUNPAIDLOSS")>
    <InlineData("CodeFunctionList", 4, "30000")>
    <InlineData("HelpFunctions", 1, "Help")>
    Public Sub Function_WithoutLicence_ShowsTheInactiveBox(control As String, index As Integer, name As String)
        Dim addin = LoadAddin(New Excel.Range())
        Using box As New Answerer(DialogResult.OK)
            Use(addin, control, index)
            Assert.StartsWith($"MessageBoxForm|{name} Function Inactive|{name} function is inactive", Assert.Single(box.Seen))
        End Using
    End Sub

    <Theory>
    <InlineData("CorrelationButton", 0, "Correlation", "CorrelationActive")>
    <InlineData("IndAvgButton", 0, "INDAVG", "isLicensed")>
    <InlineData("AbbrFunctionList", 1, "BWLDF", "LDFPatternActive")>
    <InlineData("NameFunctionList", 3, "ESTIMATEDUNPAIDLOSS", "UnpaidActive")>
    <InlineData("CodeFunctionList", 4, "30000", "CorrelationActive")>
    Public Sub Function_BehindItsLicence_OpensTheWizardWithTheFormula(control As String, index As Integer, name As String, flag As String)
        Dim cell As New Excel.Range()
        Dim addin = LoadAddin(cell)
        ' The flag column names a public shared field of CommonModule, which is set through
        ' reflection to license just the function behind that control.
        GetType(CommonModule).GetField(flag).SetValue(Nothing, True)
        Using box As New Answerer(DialogResult.OK)
            ' The dialog and the formula assertions below still hold, so the exception comes after
            ' the wizard has run.
            Assert.Throws(Of ArgumentException)(Sub() Use(addin, control, index)) ' Mono: FinalReleaseComObject
            Assert.Equal($"MessageBoxForm|xlDialogFunctionWizard|={name}()", Assert.Single(box.Seen))
        End Using
        Assert.Equal($"={name}()", cell.Formula)
    End Sub

    <Fact>
    Public Sub Function_WizardCancelled_ClearsTheFormula()
        Dim cell As New Excel.Range()
        Dim addin = LoadAddin(cell)
        CorrelationActive = True
        Using box As New Answerer(DialogResult.Cancel)
            Assert.Throws(Of ArgumentException)(Sub() addin.CorrelationButton.Press())
            Assert.Single(box.Seen)
        End Using
        ' A cancelled wizard must leave the cell with an empty formula rather than the one it was
        ' given.
        Assert.Equal("", cell.Formula)
    End Sub

    <Fact>
    Public Sub Function_SelectionNotARange_SaysSo()
        ' Passing a string instead of a Range makes the selection something other than a range.
        Dim addin = LoadAddin("A1")
        CorrelationActive = True
        Using box As New Answerer(DialogResult.OK)
            addin.CorrelationButton.Press()
            ' The box has an empty title, hence nothing between the first two bars.
            Assert.Equal("MessageBoxForm||Selection() is not a range. Correlation Function Wizard", Assert.Single(box.Seen))
        End Using
    End Sub

    <Fact>
    Public Sub Help_Pdf_IsFoundFromAnyFolder()
        Dim addin = LoadAddin(New Excel.Range())
        Dim folder = Directory.GetCurrentDirectory()
        ' The working directory is process-wide, so it is moved to the temp folder to break any
        ' relative lookup and is put back in the Finally.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Try
            ' Record.Exception gives Nothing when nothing is thrown, and TryCast gives Nothing for
            ' other exception types, so both cases pass.
            Dim ex = TryCast(Record.Exception(Sub() addin.HelpFunctions.Pick(0)), ComponentModel.Win32Exception)
            Assert.NotEqual(2, ex?.NativeErrorCode) ' 2: file not found (Mono, with no viewer, refuses the found file with 5)
        Finally
            Directory.SetCurrentDirectory(folder)
        End Try
    End Sub

    <Theory>
    <InlineData(2, "frmAboutCVB")>
    <InlineData(3, "frmLicense")>
    <InlineData(4, "frmManager")>
    Public Sub Help_Item_OpensItsForm(index As Integer, form As String)
        Dim addin = LoadAddin(New Excel.Range())
        ' Cancel closes whichever form opens; the entry must start with that form's name.
        Using box As New Answerer(DialogResult.Cancel)
            addin.HelpFunctions.Pick(index)
            Assert.StartsWith(form & "|", Assert.Single(box.Seen))
        End Using
    End Sub
End Class
