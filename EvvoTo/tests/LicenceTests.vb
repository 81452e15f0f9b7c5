''' <summary>
''' Exercises the shared module's licence check. It covers reading the saved login from the check
''' file, the prompt when that file names another Windows user, copying isLicensed into each feature
''' flag, and the forms offered when fetching a licence fails.
''' </summary>
Public Class LicenceTests
    Inherits AddinTestBase

    <Fact>
    Public Sub CheckFile_SavedLogin_IsReadBackWithoutAsking()
        File.Delete(CheckFile)
        SaveLicenseData("someone.else")
        SaveLicenseData(Login) ' overwrites: the check reads the first line only
        ' Cleared so the later assert shows the check itself set it from the file.
        UserDataSaved = False
        Using box As New Answerer(DialogResult.Yes)
            CVBCheckLicense()
            Assert.Empty(box.Seen)
        End Using
        Assert.True(UserDataSaved)
        Assert.Equal(Login, CVBUserEmailAddress)
    End Sub

    <Fact>
    Public Sub CheckLogin_Mismatch_AsksAndNoRewritesTheCheckFile()
        File.WriteAllText(CheckFile, "someone.else" & Environment.NewLine)
        Using box As New Answerer(DialogResult.No)
            CVBCheckLicense()
            Assert.StartsWith("MessageBoxForm|CVB License Check|Software is tied to Windows User ID: someone.else, not " & Login & ".", Assert.Single(box.Seen))
            ' After the No answer, the file's first line is the current login, so the second check
            ' raises no box.
            Assert.Equal(Login, File.ReadAllLines(CheckFile)(0))
            CVBCheckLicense() ' the next check matches
            Assert.Single(box.Seen)
        End Using
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub IsLicensed_CopiesTheLicenceToEveryFeature(licensed As Boolean)
        isLicensed = licensed
        LDFPatternActive = Not licensed : UnpaidActive = Not licensed : CorrelationActive = Not licensed : ALLActive = Not licensed
        CVBIsLicensed()
        Assert.Equal({licensed, licensed, licensed, licensed}, {LDFPatternActive, UnpaidActive, CorrelationActive, ALLActive})
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, "frmManager")>
    <InlineData(DialogResult.No, "frmManual")>
    Public Sub GetLicense_FetchFails_OffersTheManualForms(answer As DialogResult, form As String)
        NeedLicense = True : NeverLicensed = True : CVBUserEmailAddress = "user@example.com"
        ' The first box gets answer and every later box Cancel. Math.Min(Seen.Count, 2) - 1 gives
        ' index 0 for the first box and 1 for every box after it.
        Using box As New Answerer(answer, DialogResult.Cancel)
            CVBGetLicense()
            Assert.Equal(2, box.Seen.Count)
            Assert.StartsWith("MessageBoxForm|Cannot get CVB license|Failed to get CVB Basic license.", box.Seen(0))
            Assert.StartsWith(form & "|", box.Seen(1))
        End Using
        Assert.False(isLicensed)
    End Sub
End Class
