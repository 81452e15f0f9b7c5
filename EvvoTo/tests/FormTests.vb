''' <summary>
''' Drives the add-in's WinForms dialogs in-process. Each test creates a form, shows it, sets its
''' controls or presses its buttons with PerformClick, and checks enabled state, visibility and the
''' module-level flags. AddinTestBase's constructor resets those flags first, so a test sets any
''' flag it needs before creating the form. Modal boxes a form opens are answered by an Answerer,
''' whose Seen list records each one.
''' </summary>
Public Class FormTests
    Inherits AddinTestBase

    <Fact>
    Public Sub Manager_AuthenticateNeedsAValidAddressAndTheAgreement()
        Using frm As New frmManager()
            frm.Show()
            ' With the address box still empty the button starts disabled; the steps below show it
            ' needs both an accepted address and the ticked agreement.
            Assert.False(frm.AuthenticateButton.Enabled)
            frm.EmailTextBox.Text = "user@example.com"
            Assert.False(frm.AuthenticateButton.Enabled) ' agreement not accepted yet
            frm.LicenseCheckBox.Checked = True
            Assert.True(frm.AuthenticateButton.Enabled)
            ' An address with no dot after the @ is rejected, and the button turns off again even
            ' though the agreement stays ticked.
            frm.EmailTextBox.Text = "user@example"
            Assert.False(frm.AuthenticateButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Manager_Licensed_EditReenablesTheFields()
        ' These are set after the base constructor has cleared them and before the form exists, so
        ' the form opens in its licensed state.
        isLicensed = True : CVBUserEmailAddress = "user@example.com"
        Using frm As New frmManager()
            frm.Show()
            Assert.Equal("user@example.com", frm.EmailTextBox.Text)
            ' Or on Booleans evaluates every operand, so this holds only when all four controls
            ' are disabled.
            Assert.False(frm.EmailTextBox.Enabled Or frm.LicenseCheckBox.Enabled Or frm.LicenseButton.Enabled Or frm.AuthenticateButton.Enabled)
            frm.EditButton.PerformClick()
            Assert.True(frm.EmailTextBox.Enabled And frm.LicenseCheckBox.Enabled And frm.LicenseButton.Enabled And frm.AuthenticateButton.Enabled)
            Assert.False(frm.EditButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Manager_Exit_HidesIt()
        Using frm As New frmManager()
            frm.Show()
            frm.ExitButton.PerformClick()
            Assert.False(frm.Visible)
            Assert.False(frm.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Manager_AuthenticateWithoutLicence_LeavesFeaturesOff()
        Using frm As New frmManager(), box As New Answerer(DialogResult.OK)
            frm.Show()
            frm.EmailTextBox.Text = "user@example.com"
            frm.LicenseCheckBox.Checked = True
            frm.AuthenticateButton.PerformClick()
            Assert.True(NeedLicense)
            Assert.False(frm.Visible)
            ' An empty Seen shows the press opened no modal box, so the OK answer was never used.
            Assert.Empty(box.Seen)
            Assert.False(isLicensed Or LDFPatternActive Or UnpaidActive Or CorrelationActive)
        End Using
    End Sub

    <Fact>
    Public Sub Manual_SaveNeedsAValidAddressAndTheAgreement()
        Using frm As New frmManual()
            frm.Show()
            frm.EmailTextBox.Text = "user@"
            Assert.False(frm.SaveButton.Enabled)
            frm.EmailTextBox.Text = "user@example.com"
            Assert.True(frm.SaveButton.Enabled) ' the agreement is accepted by default
            frm.LicenseCheckBox.Checked = False
            Assert.False(frm.SaveButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Manual_SavePdf_WritesTheManualToANewFile()
        ' The N format gives 32 hex digits without hyphens, so each run writes to a fresh name.
        Dim target = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
        ' The save dialog gets FileName and is confirmed. Any other box gets Cancel, because with
        ' one answer Math.Min(Seen.Count, 1) - 1 is always 0.
        Using frm As New frmManual(), box As New Answerer(DialogResult.Cancel) With {.FileName = target}
            frm.Show()
            frm.EmailTextBox.Text = "user@example.com"
            frm.SaveButton.PerformClick()
            Assert.Equal("MessageBoxForm||Click OK to return to Spreadsheet", box.Seen.Last())
        End Using
        ' This is read after End Using has disposed the form and the Answerer, and is compared
        ' byte for byte with the embedded manual.
        Assert.Equal(My.Resources.CVB_User_Manual_r5, File.ReadAllBytes(target))
        File.Delete(target)
    End Sub

    <Fact>
    Public Sub Manual_ViewLicense_OpensTheLicence()
        Using frm As New frmManual(), box As New Answerer(DialogResult.Cancel)
            frm.Show()
            frm.LicenseButton.PerformClick()
            Assert.StartsWith("frmLicense|", Assert.Single(box.Seen))
        End Using
    End Sub

    <Theory>
    <InlineData(True, "MG-CAL Core Valuation Basis with MG-CALC")>
    <InlineData(False, "MG-CAL Core Valuation Basis")>
    Public Sub About_Load_ShowsVersionYearAndLicence(singleLicence As Boolean, licenceText As String)
        ' Set before the form is created; the base constructor leaves it False for every other
        ' test.
        SingleLicense = singleLicence
        Using frm As New frmAboutCVB()
            frm.Show()
            Assert.Equal(ModelVersion, frm.VersionTextBox.Text)
            Assert.Equal(CStr(DataYear), frm.DataTextBox.Text)
            Assert.Equal(licenceText, frm.LicenseTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Licence_Close_ClosesIt()
        Using frm As New frmLicense()
            frm.Show()
            frm.CloseButton.PerformClick()
            Assert.False(frm.Visible)
        End Using
    End Sub
End Class
