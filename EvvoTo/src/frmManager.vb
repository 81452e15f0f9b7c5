Public Class frmManager
    ''' <summary>
    ''' Shared, so the flag outlives each form instance; the unlicensed branch of Load never resets
    ''' it, so it keeps its last value (True at start).
    ''' </summary>
    Private Shared frmEmailFilled As Boolean = True
    Private Shared frmLicenseAccepted As Boolean = True
    ''' <summary>
    ''' Setting EmailTextBox.Text and LicenseCheckBox.Checked raises TextChanged and CheckedChanged,
    ''' which may enable AuthenticateButton, so each branch disables it last.
    ''' </summary>
    Private Sub frmManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If isLicensed Then
            EmailTextBox.Text = CVBUserEmailAddress
            EmailTextBox.Enabled = False
            frmEmailFilled = True
            LicenseButton.Enabled = False
            LicenseCheckBox.Checked = True
            LicenseCheckBox.Enabled = False
            frmLicenseAccepted = True
            AuthenticateButton.Enabled = False
        Else
            LicenseButton.Enabled = True
            LicenseCheckBox.Checked = False
            LicenseCheckBox.Enabled = True
            frmLicenseAccepted = False
            EditButton.Enabled = False
            AuthenticateButton.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same steps as TextChanged: Authenticate is enabled only when the address passes checkEmail
    ''' and the license box is ticked.
    ''' </summary>
    Private Sub EmailTextBox_Leave(sender As Object, e As EventArgs) Handles EmailTextBox.Leave
        CVBUserEmailAddress = EmailTextBox.Text
        If CommonModule.checkEmail(EmailTextBox.Text) Then
            frmEmailFilled = True
        Else
            frmEmailFilled = False
        End If
        If frmEmailFilled And frmLicenseAccepted Then
            AuthenticateButton.Enabled = True
        Else
            AuthenticateButton.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs on every keystroke, so CVBUserEmailAddress mirrors the box even while the address is
    ''' invalid.
    ''' </summary>
    Private Sub EmailTextBox_TextChanged(sender As Object, e As EventArgs) Handles EmailTextBox.TextChanged
        CVBUserEmailAddress = EmailTextBox.Text
        If CommonModule.checkEmail(EmailTextBox.Text) Then
            frmEmailFilled = True
        Else
            frmEmailFilled = False
        End If
        If frmEmailFilled And frmLicenseAccepted Then
            AuthenticateButton.Enabled = True
        Else
            AuthenticateButton.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Shown modally, so the manager waits until the license form closes.
    ''' </summary>
    Private Sub LicenseButton_Click(sender As Object, e As EventArgs) Handles LicenseButton.Click
        Dim frm As New frmLicense
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' NeedLicense is set and the form hidden before CVBGetLicense runs; the follow-up calls,
    ''' registry update and message run only if isLicensed is True afterwards.
    ''' </summary>
    Private Sub AuthenticateButton_Click(sender As Object, e As EventArgs) Handles AuthenticateButton.Click
        NeedLicense = True
        Me.Hide()
        CVBGetLicense()
        If isLicensed Then
            CVBIsLicensed()
            CVBLoadFactors()
            Utility.UpdateUserInRegistry(CVBUserEmailAddress)
            Dim CVBTitle As String = "CVB Add-in"
            System.Windows.Forms.MessageBox.Show("License authenticated successfully.", CVBTitle, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Hide keeps the instance and its control states instead of disposing it.
    ''' </summary>
    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Unlocks a licensed form for re-entry; AuthenticateButton is enabled without consulting the
    ''' two flags.
    ''' </summary>
    Private Sub EditButton_Click(sender As Object, e As EventArgs) Handles EditButton.Click
        EmailTextBox.Enabled = True
        LicenseButton.Enabled = True
        LicenseCheckBox.Enabled = True
        EditButton.Enabled = False
        AuthenticateButton.Enabled = True
    End Sub
    ''' <summary>
    ''' Only the checkbox is read here; the email flag keeps its value from the last text change or
    ''' focus loss.
    ''' </summary>
    Private Sub LicenseCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles LicenseCheckBox.CheckedChanged
        If LicenseCheckBox.Checked Then
            AuthenticateButton.Enabled = True
            frmLicenseAccepted = True
        Else
            AuthenticateButton.Enabled = False
            frmLicenseAccepted = False
        End If
    End Sub
End Class
