<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Encode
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
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.txtWordFile = New System.Windows.Forms.TextBox()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.btnSelectHide = New System.Windows.Forms.Button()
        Me.txtHideFile = New System.Windows.Forms.TextBox()
        Me.lblHide = New System.Windows.Forms.Label()
        Me.chkDebug = New System.Windows.Forms.CheckBox()
        Me.radColor = New System.Windows.Forms.RadioButton()
        Me.btnEncrypt = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkPassword = New System.Windows.Forms.CheckBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.chkCompressed = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(392, 127)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(76, 24)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(376, 9)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(97, 25)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'txtWordFile
        '
        Me.txtWordFile.Location = New System.Drawing.Point(86, 9)
        Me.txtWordFile.Name = "txtWordFile"
        Me.txtWordFile.ReadOnly = True
        Me.txtWordFile.Size = New System.Drawing.Size(284, 20)
        Me.txtWordFile.TabIndex = 2
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(5, 9)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(78, 13)
        Me.lblFile.TabIndex = 3
        Me.lblFile.Text = "Word File:"
        '
        'btnSelectHide
        '
        Me.btnSelectHide.Location = New System.Drawing.Point(376, 36)
        Me.btnSelectHide.Name = "btnSelectHide"
        Me.btnSelectHide.Size = New System.Drawing.Size(97, 25)
        Me.btnSelectHide.TabIndex = 34
        Me.btnSelectHide.Text = "Select"
        Me.btnSelectHide.UseVisualStyleBackColor = True
        '
        'txtHideFile
        '
        Me.txtHideFile.Location = New System.Drawing.Point(86, 36)
        Me.txtHideFile.Name = "txtHideFile"
        Me.txtHideFile.ReadOnly = True
        Me.txtHideFile.Size = New System.Drawing.Size(284, 20)
        Me.txtHideFile.TabIndex = 35
        '
        'lblHide
        '
        Me.lblHide.AutoSize = True
        Me.lblHide.Location = New System.Drawing.Point(5, 36)
        Me.lblHide.Name = "lblHide"
        Me.lblHide.Size = New System.Drawing.Size(66, 13)
        Me.lblHide.TabIndex = 36
        Me.lblHide.Text = "File to Hide:"
        '
        'chkDebug
        '
        Me.chkDebug.AutoSize = True
        Me.chkDebug.Location = New System.Drawing.Point(316, 111)
        Me.chkDebug.Name = "chkDebug"
        Me.chkDebug.Size = New System.Drawing.Size(58, 17)
        Me.chkDebug.TabIndex = 4
        Me.chkDebug.Text = "Debug"
        Me.chkDebug.UseVisualStyleBackColor = True
        '
        'radColor
        '
        Me.radColor.AutoSize = True
        Me.radColor.Checked = True
        Me.radColor.Location = New System.Drawing.Point(114, 106)
        Me.radColor.Name = "radColor"
        Me.radColor.Size = New System.Drawing.Size(49, 17)
        Me.radColor.TabIndex = 5
        Me.radColor.TabStop = True
        Me.radColor.Text = "Color"
        Me.radColor.UseVisualStyleBackColor = True
        '
        'btnEncrypt
        '
        Me.btnEncrypt.Location = New System.Drawing.Point(392, 97)
        Me.btnEncrypt.Name = "btnEncrypt"
        Me.btnEncrypt.Size = New System.Drawing.Size(76, 24)
        Me.btnEncrypt.TabIndex = 7
        Me.btnEncrypt.Text = "Encrypt"
        Me.btnEncrypt.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Steganography Type:"
        '
        'chkPassword
        '
        Me.chkPassword.AutoSize = True
        Me.chkPassword.Location = New System.Drawing.Point(5, 65)
        Me.chkPassword.Name = "chkPassword"
        Me.chkPassword.Size = New System.Drawing.Size(121, 17)
        Me.chkPassword.TabIndex = 12
        Me.chkPassword.Text = "Password Protected"
        Me.chkPassword.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(132, 65)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(233, 20)
        Me.txtPassword.TabIndex = 13
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkCompressed
        '
        Me.chkCompressed.AutoSize = True
        Me.chkCompressed.Location = New System.Drawing.Point(5, 88)
        Me.chkCompressed.Name = "chkCompressed"
        Me.chkCompressed.Size = New System.Drawing.Size(72, 17)
        Me.chkCompressed.TabIndex = 33
        Me.chkCompressed.Text = "Compress"
        Me.chkCompressed.UseVisualStyleBackColor = True
        '
        'Encode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 158)
        Me.Controls.Add(Me.lblHide)
        Me.Controls.Add(Me.txtHideFile)
        Me.Controls.Add(Me.btnSelectHide)
        Me.Controls.Add(Me.chkCompressed)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.chkPassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnEncrypt)
        Me.Controls.Add(Me.radColor)
        Me.Controls.Add(Me.chkDebug)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.txtWordFile)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnClose)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Encode"
        Me.Text = "Font Encrypter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents txtWordFile As System.Windows.Forms.TextBox
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents chkDebug As System.Windows.Forms.CheckBox
    Friend WithEvents radColor As System.Windows.Forms.RadioButton
    Friend WithEvents btnEncrypt As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkPassword As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkCompressed As System.Windows.Forms.CheckBox
    Friend WithEvents btnSelectHide As System.Windows.Forms.Button
    Friend WithEvents txtHideFile As System.Windows.Forms.TextBox
    Friend WithEvents lblHide As System.Windows.Forms.Label
End Class
