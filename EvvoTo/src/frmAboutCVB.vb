''' <summary>
''' Shows the model version, data year and license description from CommonModule when the form
''' loads, and closes when Button1 is clicked.
''' </summary>
Public Class frmAboutCVB
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub AboutCVBForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VersionTextBox.Text = CommonModule.ModelVersion
        DataTextBox.Text = CStr(CommonModule.DataYear)
        ' Only a true SingleLicense flag adds the MG-CALC wording; anything else shows the base
        ' license name.
        If CommonModule.SingleLicense = True Then
            LicenseTextBox.Text = "MG-CAL Core Valuation Basis with MG-CALC"
        Else
            LicenseTextBox.Text = "MG-CAL Core Valuation Basis"
        End If
    End Sub
End Class
