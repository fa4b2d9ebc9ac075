Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CaptchaForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptchaTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CaptchaImage = New System.Windows.Forms.PictureBox()
        Me.ShowPasswordCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.CaptchaTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptchaImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowPasswordCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SubmitButton
        '
        Me.SubmitButton.Enabled = False
        Me.SubmitButton.Location = New System.Drawing.Point(262, 83)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(75, 28)
        Me.SubmitButton.TabIndex = 0
        Me.SubmitButton.Text = "Tamam"
        '
        'CaptchaTextBox
        '
        Me.CaptchaTextBox.EditValue = ""
        Me.CaptchaTextBox.Location = New System.Drawing.Point(10, 86)
        Me.CaptchaTextBox.Name = "CaptchaTextBox"
        Me.CaptchaTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CaptchaTextBox.Properties.Appearance.Options.UseFont = True
        Me.CaptchaTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.CaptchaTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CaptchaTextBox.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CaptchaTextBox.Properties.MaxLength = 4
        Me.CaptchaTextBox.Size = New System.Drawing.Size(166, 20)
        Me.CaptchaTextBox.TabIndex = 1
        '
        'CaptchaImage
        '
        Me.CaptchaImage.Location = New System.Drawing.Point(10, 10)
        Me.CaptchaImage.Name = "CaptchaImage"
        Me.CaptchaImage.Size = New System.Drawing.Size(350, 70)
        Me.CaptchaImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.CaptchaImage.TabIndex = 2
        Me.CaptchaImage.TabStop = False
        '
        'ShowPasswordCheck
        '
        Me.ShowPasswordCheck.Location = New System.Drawing.Point(10, 116)
        Me.ShowPasswordCheck.Name = "ShowPasswordCheck"
        Me.ShowPasswordCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ShowPasswordCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.ShowPasswordCheck.Properties.Appearance.Options.UseFont = True
        Me.ShowPasswordCheck.Properties.Appearance.Options.UseForeColor = True
        Me.ShowPasswordCheck.Properties.Appearance.Options.UseTextOptions = True
        Me.ShowPasswordCheck.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ShowPasswordCheck.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ShowPasswordCheck.Properties.Caption = "Beni Hatırla"
        Me.ShowPasswordCheck.Size = New System.Drawing.Size(113, 19)
        Me.ShowPasswordCheck.TabIndex = 3
        '
        'CaptchaForm
        '
        Me.AcceptButton = Me.SubmitButton
        Me.Appearance.Options.UseTextOptions = True
        Me.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 165)
        Me.Controls.Add(Me.ShowPasswordCheck)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.CaptchaTextBox)
        Me.Controls.Add(Me.CaptchaImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CaptchaForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Doğrulama Kodu"
        CType(Me.CaptchaTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptchaImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowPasswordCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SubmitButton As SimpleButton
    Friend WithEvents CaptchaTextBox As TextEdit
    Friend WithEvents CaptchaImage As System.Windows.Forms.PictureBox
    Friend WithEvents ShowPasswordCheck As CheckEdit
End Class
