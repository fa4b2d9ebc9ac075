Imports DevExpress.XtraPdfViewer

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PdfViewerForm

    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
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
        Me.components = New System.ComponentModel.Container()

        Me.PdfViewerControl = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.SuspendLayout()
        Me.PdfViewerControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PdfViewerControl.Location = New System.Drawing.Point(0, 0)
        Me.PdfViewerControl.Name = "PdfViewer1"
        Me.PdfViewerControl.Size = New System.Drawing.Size(934, 639)
        Me.PdfViewerControl.TabIndex = 0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 639)
        Me.Controls.Add(Me.PdfViewerControl)
        Me.Name = "PdfView"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PdfViewerControl As PdfViewer

End Class
