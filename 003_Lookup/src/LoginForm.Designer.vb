<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm))
        Me.UsernameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UsernameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.UsernameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsernameEdit
        '
        Me.UsernameEdit.Location = New System.Drawing.Point(70, 131)
        Me.UsernameEdit.Name = "txtKulAdi"
        Me.UsernameEdit.Properties.NullText = ""
        Me.UsernameEdit.Properties.NullValuePrompt = ""
        Me.UsernameEdit.Properties.NullValuePromptShowForEmptyValue = True
        Me.UsernameEdit.Size = New System.Drawing.Size(200, 20)
        Me.UsernameEdit.TabIndex = 0
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(70, 157)
        Me.PasswordEdit.Name = "TxtSifre"
        Me.PasswordEdit.Properties.NullText = ""
        Me.PasswordEdit.Properties.NullValuePrompt = ""
        Me.PasswordEdit.Properties.NullValuePromptShowForEmptyValue = True
        Me.PasswordEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.PasswordEdit.Size = New System.Drawing.Size(200, 20)
        Me.PasswordEdit.TabIndex = 1
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Location = New System.Drawing.Point(12, 134)
        Me.UsernameLabel.Name = "LabelControl1"
        Me.UsernameLabel.Size = New System.Drawing.Size(46, 13)
        Me.UsernameLabel.TabIndex = 2
        Me.UsernameLabel.Text = "Kullanıcı:"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(12, 160)
        Me.PasswordLabel.Name = "LabelControl2"
        Me.PasswordLabel.Size = New System.Drawing.Size(36, 13)
        Me.PasswordLabel.TabIndex = 3
        Me.PasswordLabel.Text = "Şifre  :"
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(195, 190)
        Me.OkButton.Name = "BtnOK"
        Me.OkButton.Size = New System.Drawing.Size(75, 41)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "Giriş"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(12, 190)
        Me.CancelButton.Name = "Btniptal"
        Me.CancelButton.Size = New System.Drawing.Size(75, 41)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "İptal"
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.LogoPicture.Location = New System.Drawing.Point(45, 12)
        Me.LogoPicture.Name = "PictureEdit1"
        Me.LogoPicture.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.LogoPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.LogoPicture.Size = New System.Drawing.Size(200, 47)
        Me.LogoPicture.TabIndex = 6
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Location = New System.Drawing.Point(45, 65)
        Me.CaptionLabel.Name = "LabelControl3"
        Me.CaptionLabel.Size = New System.Drawing.Size(200, 17)
        Me.CaptionLabel.TabIndex = 7
        Me.CaptionLabel.Text = "ARŞİV YÖNETİM SİSTEMİ"
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(45, 92)
        Me.ServerLabel.Name = "lblbSunucu"
        Me.ServerLabel.Size = New System.Drawing.Size(200, 17)
        Me.ServerLabel.TabIndex = 8
        '
        'LoginForm
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(282, 243)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.ServerLabel)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.PasswordEdit)
        Me.Controls.Add(Me.UsernameEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dravatra Arşiv Görüntüleyici"
        CType(Me.UsernameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UsernameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsernameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerLabel As DevExpress.XtraEditors.LabelControl

End Class
