''' <summary>
''' Shows the captcha from a browser page that is already loaded, then fills that page's login
''' fields with the saved credentials and the typed code. The constructor keeps the browser for the
''' click handler, and the form returns OK only after the fields are filled.
''' </summary>
Public NotInheritable Class CaptchaForm

#Region "Fields"

    Dim _activeBrowser As WebBrowser

#End Region

#Region "Constructors"

    Public Sub New(ByVal browser As WebBrowser)

        ' Bu çağrı, form tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç işlemlerinizi gerçekleştirin.
        _activeBrowser = browser
        ExportHelper.ShowCaptchaPage(_activeBrowser, CaptchaImage)

    End Sub

#End Region

#Region "Methods"

    Private Sub SubmitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubmitButton.Click

        Dim doc As HtmlDocument
        Dim dt As DataTable
        Dim password As String
        Dim userName As String

        'doğrulama kodu boş veya eksik ise uyarı veriliyor
        If CaptchaTextBox.Text = "" Or CaptchaTextBox.Text.Length < 4 Then
            MsgBox("Lütfen doğrulama kodunu(Captcha) kontrol edin veya internet bağlantınızın aktif olduğundan emin olun.", vbCritical)
        Else
            doc = _activeBrowser.Document
            ' Fields are filled only when the current page URL starts with
            ' ExportHelper.HeaderText; otherwise the click does nothing and the form stays open.
            If doc.Url.ToString() Like ExportHelper.HeaderText & "*" Then
                'giriş bilgileri ve doğrulama kodu sayfadaki alanlara yazılıyor
                dt = Program.LoadDataTable("LoginSettings")
                ' Only the first row of the LoginSettings table is read.
                userName = CStr(dt.Rows(0)("UserName"))
                password = CStr(KeyResolver.ConvertValue(CStr(dt.Rows(0)("Password")), 1.0!))
                doc.GetElementById("username").SetAttribute("value", userName)
                doc.GetElementById("password").SetAttribute("value", password)
                doc.GetElementById("captcha").SetAttribute("value", CaptchaTextBox.Text)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub ShowPasswordCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowPasswordCheck.CheckedChanged

        ' Submit stays usable only while this box is checked.
        SubmitButton.Enabled = ShowPasswordCheck.Checked

    End Sub

#End Region

End Class
