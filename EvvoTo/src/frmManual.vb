' Lets the user save an embedded PDF manual once an email accepted by CommonModule.checkEmail is
' entered and the license checkbox is ticked. Two shared flags hold those conditions, and the
' email and checkbox handlers recompute SaveButton.Enabled from both. Saving writes the resource
' bytes to a chosen file, and the form then closes.
Imports System.ComponentModel
Public Class frmManual

    ''' <summary>
    ''' Shared, so both flags keep their values across instances of this form within one process.
    ''' </summary>
    Private Shared frmEmailFilled As Boolean = False
    Private Shared frmLicenseAccepted As Boolean = False

    Private Sub frmManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SaveButton.Enabled = CommonModule.checkEmail(EmailTextBox.Text)
        EmailTextBox.Enabled = True
        LicenseButton.Enabled = True
        ' The license counts as accepted on load, so until the checkbox changes, only the email
        ' decides whether saving is allowed.
        frmLicenseAccepted = True
        ExitButton.Enabled = True
    End Sub

    Private Sub EmailTextBox_Leave(sender As Object, e As EventArgs) Handles EmailTextBox.Leave
        ' The address is published even when invalid; only the Save button depends on validity.
        CommonModule.CVBUserEmailAddress = EmailTextBox.Text
        If CommonModule.checkEmail(EmailTextBox.Text) Then
            frmEmailFilled = True ' Email address filled in correctly
        Else
            frmEmailFilled = False ' Not properly filled
        End If
        If frmEmailFilled And frmLicenseAccepted Then
            SaveButton.Enabled = True
        Else
            SaveButton.Enabled = False
        End If
    End Sub

    Private Sub EmailTextBox_TextChanged(sender As Object, e As EventArgs) Handles EmailTextBox.TextChanged
        ' Repeats the Leave logic on every keystroke, so the button tracks the text live.
        CommonModule.CVBUserEmailAddress = EmailTextBox.Text
        If CommonModule.checkEmail(EmailTextBox.Text) Then
            frmEmailFilled = True ' Email address filled in correctly
        Else
            frmEmailFilled = False ' Not properly filled
        End If
        If frmEmailFilled And frmLicenseAccepted Then
            SaveButton.Enabled = True
        Else
            SaveButton.Enabled = False
        End If
    End Sub

    Private Sub LicenseButton_Click(sender As Object, e As EventArgs) Handles LicenseButton.Click
        CommonModule.showLicGUI()
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub LicenseCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles LicenseCheckBox.CheckedChanged
        If LicenseCheckBox.Checked Then
            ' Ticking the box enables saving only if the email has already passed the check.
            SaveButton.Enabled = frmEmailFilled
            frmLicenseAccepted = True
        Else
            SaveButton.Enabled = False
            frmLicenseAccepted = False
        End If
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            Dim dlg As New SaveFileDialog
            dlg.CheckFileExists = False
            dlg.Filter = "PDF Files (*.pdf)|*.pdf"
            dlg.CheckPathExists = True
            dlg.FileName = "CVB_User_Manual"
            If dlg.ShowDialog = DialogResult.OK Then
                ' OpenFile creates or overwrites the chosen file, and Using closes the stream even
                ' if Write throws.
                Using s = dlg.OpenFile
                    Dim bytes As Byte() = My.Resources.CVB_User_Manual_r5
                    s.Write(bytes, 0, bytes.Length)
                End Using
                MessageBox.Show("Click OK to return to Spreadsheet")
            End If
        Catch ex As Exception
            MessageBox.Show("Error saving PDF: " & ex.Message)
        End Try
        ' Runs after success, error or a cancelled dialog, so the form always closes.
        Me.Close()
    End Sub

    Private Shared Function GetLicenseManager() As LicenseManager.ILicenseManager
        Return LicenseManager.Factory.CreateLicenseManager("EvvoTo_Front_End")
    End Function

    Private Shared Function GetStore() As LicenseManager.ICertificateStorage
        ' The store folder is an EvvoTo subfolder of the user's roaming application data folder.
        Return LicenseManager.Factory.CreateFileStore(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\EvvoTo")
    End Function

End Class
