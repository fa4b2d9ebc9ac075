Imports System.IO
Imports DevExpress.XtraPdfViewer


Public NotInheritable Class PdfViewerForm

    Private _bcode As String

    Public Sub New(ByVal bcode As String)

        ' This call is required by the designer.

        InitializeComponent()

        Me.Text = bcode
        _bcode = bcode

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Arsiv(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        If File.Exists(_bcode) Then

            PdfViewerControl.LoadDocument(_bcode)
            PdfViewerControl.ZoomMode = PdfZoomMode.FitToPage

        Else

            MsgBox(_bcode & vbCr & "PDF_arsiv_yok", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "")

        End If


    End Sub

End Class
