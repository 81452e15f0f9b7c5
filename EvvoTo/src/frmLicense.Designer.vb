<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicense))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Header2TextBox = New System.Windows.Forms.TextBox()
        Me.HeaderTextBox = New System.Windows.Forms.TextBox()
        Me.ReadCarefullyTextBox = New System.Windows.Forms.TextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.LicenseRichTextBox = New System.Windows.Forms.RichTextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1356, 1360)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(1364)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Padding = New System.Windows.Forms.Padding(1368)
        Me.PictureBox1.Size = New System.Drawing.Size(1372, 1376)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'Header2TextBox
        '
        Me.Header2TextBox.Location = New System.Drawing.Point(1388, 1392)
        Me.Header2TextBox.Name = "Header2TextBox"
        Me.Header2TextBox.ReadOnly = True
        Me.Header2TextBox.Size = New System.Drawing.Size(1400, 1404)
        Me.Header2TextBox.TabIndex = 13
        Me.Header2TextBox.TabStop = False
        Me.Header2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HeaderTextBox
        '
        Me.HeaderTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.HeaderTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HeaderTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.HeaderTextBox.Location = New System.Drawing.Point(1432, 1436)
        Me.HeaderTextBox.Name = "HeaderTextBox"
        Me.HeaderTextBox.ReadOnly = True
        Me.HeaderTextBox.Size = New System.Drawing.Size(1444, 1448)
        Me.HeaderTextBox.TabIndex = 12
        Me.HeaderTextBox.TabStop = False
        Me.HeaderTextBox.Text = "Licensing of EvvoTo"
        Me.HeaderTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReadCarefullyTextBox
        '
        Me.ReadCarefullyTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ReadCarefullyTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReadCarefullyTextBox.Location = New System.Drawing.Point(1468, 1472)
        Me.ReadCarefullyTextBox.Multiline = True
        Me.ReadCarefullyTextBox.Name = "ReadCarefullyTextBox"
        Me.ReadCarefullyTextBox.ReadOnly = True
        Me.ReadCarefullyTextBox.Size = New System.Drawing.Size(1484, 1488)
        Me.ReadCarefullyTextBox.TabIndex = 15
        Me.ReadCarefullyTextBox.TabStop = False
        Me.ReadCarefullyTextBox.Text = "By clicking on the accept button, you agree to the following:"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CloseButton.Location = New System.Drawing.Point(1504, 1508)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(1512, 1516)
        Me.CloseButton.TabIndex = 17
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'LicenseRichTextBox
        '
        Me.LicenseRichTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.LicenseRichTextBox.Location = New System.Drawing.Point(1528, 1532)
        Me.LicenseRichTextBox.Name = "LicenseRichTextBox"
        Me.LicenseRichTextBox.ReadOnly = True
        Me.LicenseRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.LicenseRichTextBox.Size = New System.Drawing.Size(1544, 1548)
        Me.LicenseRichTextBox.TabIndex = 14
        Me.LicenseRichTextBox.TabStop = False
        Me.LicenseRichTextBox.Text = ""
        '
        'frmLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(1560.0!, 1564.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1572, 1576)
        Me.ControlBox = False
        Me.Controls.Add(Me.LicenseRichTextBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ReadCarefullyTextBox)
        Me.Controls.Add(Me.Header2TextBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.HeaderTextBox)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicense"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvvoTo"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Header2TextBox As TextBox
    Friend WithEvents HeaderTextBox As TextBox
    Friend WithEvents ReadCarefullyTextBox As TextBox
    Friend WithEvents CloseButton As Button
    Friend WithEvents LicenseRichTextBox As RichTextBox
End Class
