''' <summary>
''' A form that closes itself when its CloseButton is clicked.
''' </summary>
Public Class frmLicense

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
