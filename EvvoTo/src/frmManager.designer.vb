<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManager))
        Me.LicenseManagerLabel = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.AuthenticateButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.EditButton = New System.Windows.Forms.Button()
        Me.LicenseCheckBox = New System.Windows.Forms.CheckBox()
        Me.LicenseButton = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LicenseManagerLabel
        '
        Me.LicenseManagerLabel.AutoSize = True
        Me.LicenseManagerLabel.Font = New System.Drawing.Font("Times New Roman", 15.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenseManagerLabel.Location = New System.Drawing.Point(515, 42)
        Me.LicenseManagerLabel.Name = "LicenseManagerLabel"
        Me.LicenseManagerLabel.Size = New System.Drawing.Size(159, 22)
        Me.LicenseManagerLabel.TabIndex = 2
        Me.LicenseManagerLabel.Text = "License Manager"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Size = New System.Drawing.Size(470, 106)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Location = New System.Drawing.Point(34, 187)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(82, 18)
        Me.EmailLabel.TabIndex = 4
        Me.EmailLabel.Text = "Email Id:"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(122, 184)
        Me.EmailTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(260, 24)
        Me.EmailTextBox.TabIndex = 5
        '
        'AuthenticateButton
        '
        Me.AuthenticateButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AuthenticateButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AuthenticateButton.Location = New System.Drawing.Point(427, 125)
        Me.AuthenticateButton.Name = "AuthenticateButton"
        Me.AuthenticateButton.Size = New System.Drawing.Size(188, 25)
        Me.AuthenticateButton.TabIndex = 6
        Me.AuthenticateButton.Text = "Authenticate"
        Me.AuthenticateButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Location = New System.Drawing.Point(427, 246)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(120, 25)
        Me.ExitButton.TabIndex = 7
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'EditButton
        '
        Me.EditButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EditButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EditButton.Location = New System.Drawing.Point(302, 246)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(120, 25)
        Me.EditButton.TabIndex = 8
        Me.EditButton.Text = "Edit"
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'LicenseCheckBox
        '
        Me.LicenseCheckBox.AutoSize = True
        Me.LicenseCheckBox.Location = New System.Drawing.Point(122, 219)
        Me.LicenseCheckBox.Name = "LicenseCheckBox"
        Me.LicenseCheckBox.Size = New System.Drawing.Size(370, 22)
        Me.LicenseCheckBox.TabIndex = 9
        Me.LicenseCheckBox.Text = "I accept the terms as stated in the License Agreement"
        Me.LicenseCheckBox.UseVisualStyleBackColor = True
        '
        'LicenseButton
        '
        Me.LicenseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LicenseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LicenseButton.Location = New System.Drawing.Point(31, 247)
        Me.LicenseButton.Name = "LicenseButton"
        Me.LicenseButton.Size = New System.Drawing.Size(120, 25)
        Me.LicenseButton.TabIndex = 10
        Me.LicenseButton.Text = "License"
        Me.LicenseButton.UseVisualStyleBackColor = True
        '
        'frmManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.LicenseButton)
        Me.Controls.Add(Me.LicenseCheckBox)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.AuthenticateButton)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LicenseManagerLabel)
        Me.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmManager"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CVB"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LicenseManagerLabel As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents EmailLabel As Label
    Friend WithEvents EmailTextBox As TextBox
    Friend WithEvents AuthenticateButton As Button
    Friend WithEvents ExitButton As Button
    Friend WithEvents EditButton As Button
    Friend WithEvents LicenseCheckBox As CheckBox
    Friend WithEvents LicenseButton As Button
End Class
