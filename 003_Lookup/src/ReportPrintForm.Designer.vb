<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        Catch
            Throw
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CopyCountInput = New System.Windows.Forms.NumericUpDown()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportSelector = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GridLinesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryReportSelector = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ShowChartCaptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintAllCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.CopyCountInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLinesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryReportSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowChartCaptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1308), EmbeddedData.ReadInt32(1312))
        Me.HeaderLabel.Name = StringTable.SR(4045)
        Me.HeaderLabel.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1316), EmbeddedData.ReadInt32(1320))
        Me.HeaderLabel.TabIndex = EmbeddedData.ReadInt32(1324)
        Me.HeaderLabel.Text = StringTable.SR(4072)
        '
        'CopyCountInput
        '
        Me.CopyCountInput.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1328), EmbeddedData.ReadInt32(1332))
        Me.CopyCountInput.Maximum = New Decimal(New Integer() {EmbeddedData.ReadInt32(1344), EmbeddedData.ReadInt32(1352), EmbeddedData.ReadInt32(1360), EmbeddedData.ReadInt32(1368)})
        Me.CopyCountInput.Name = StringTable.SR(4095)
        Me.CopyCountInput.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1372), EmbeddedData.ReadInt32(1376))
        Me.CopyCountInput.TabIndex = EmbeddedData.ReadInt32(1380)
        Me.CopyCountInput.Value = New Decimal(New Integer() {EmbeddedData.ReadInt32(1392), EmbeddedData.ReadInt32(1400), EmbeddedData.ReadInt32(1408), EmbeddedData.ReadInt32(1416)})
        '
        'OkButton
        '
        Me.OkButton.DialogResult = CType(EmbeddedData.ReadInt32(1420), System.Windows.Forms.DialogResult)
        Me.OkButton.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1424), EmbeddedData.ReadInt32(1428))
        Me.OkButton.Name = StringTable.SR(2783)
        Me.OkButton.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1432), EmbeddedData.ReadInt32(1436))
        Me.OkButton.TabIndex = EmbeddedData.ReadInt32(1440)
        Me.OkButton.Text = StringTable.SR(4124)
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = CType(EmbeddedData.ReadInt32(1444), System.Windows.Forms.DialogResult)
        Me.CancelButton.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1448), EmbeddedData.ReadInt32(1452))
        Me.CancelButton.Name = StringTable.SR(4137)
        Me.CancelButton.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1456), EmbeddedData.ReadInt32(1460))
        Me.CancelButton.TabIndex = EmbeddedData.ReadInt32(1464)
        Me.CancelButton.Text = StringTable.SR(4164)
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.TextOptions.WordWrap = CType(EmbeddedData.ReadInt32(1468), DevExpress.Utils.WordWrap)
        Me.DescriptionLabel.AutoSizeMode = CType(EmbeddedData.ReadInt32(1472), DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.DescriptionLabel.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1476), EmbeddedData.ReadInt32(1480))
        Me.DescriptionLabel.Name = StringTable.SR(4175)
        Me.DescriptionLabel.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1484), EmbeddedData.ReadInt32(1488))
        Me.DescriptionLabel.TabIndex = EmbeddedData.ReadInt32(1492)
        Me.DescriptionLabel.Text = StringTable.SR(4202)
        '
        'FooterLabel
        '
        Me.FooterLabel.Appearance.TextOptions.HAlignment = CType(EmbeddedData.ReadInt32(1496), DevExpress.Utils.HorzAlignment)
        Me.FooterLabel.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1500), EmbeddedData.ReadInt32(1504))
        Me.FooterLabel.Name = StringTable.SR(4281)
        Me.FooterLabel.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1508), EmbeddedData.ReadInt32(1512))
        Me.FooterLabel.TabIndex = EmbeddedData.ReadInt32(1516)
        Me.FooterLabel.Text = StringTable.SR(4308)
        '
        'ReportSelector
        '
        Me.ReportSelector.EditValue = StringTable.SR(4351)
        Me.ReportSelector.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1520), EmbeddedData.ReadInt32(1524))
        Me.ReportSelector.Name = StringTable.SR(4360)
        Me.ReportSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(EmbeddedData.ReadInt32(1536), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ReportSelector.Properties.Items.AddRange(New Object() {StringTable.SR(4387), StringTable.SR(4404), StringTable.SR(4351), StringTable.SR(4415), StringTable.SR(4428)})
        Me.ReportSelector.Properties.TextEditStyle = CType(EmbeddedData.ReadInt32(1564), DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.ReportSelector.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1568), EmbeddedData.ReadInt32(1572))
        Me.ReportSelector.TabIndex = EmbeddedData.ReadInt32(1576)
        '
        'GridLinesCheck
        '
        Me.GridLinesCheck.EditValue = EmbeddedData.ReadInt32(1580) <> 0
        Me.GridLinesCheck.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1584), EmbeddedData.ReadInt32(1588))
        Me.GridLinesCheck.Name = StringTable.SR(4447)
        Me.GridLinesCheck.Properties.Caption = StringTable.SR(4472)
        Me.GridLinesCheck.Properties.GlyphAlignment = CType(EmbeddedData.ReadInt32(1592), DevExpress.Utils.HorzAlignment)
        Me.GridLinesCheck.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1596), EmbeddedData.ReadInt32(1600))
        Me.GridLinesCheck.TabIndex = EmbeddedData.ReadInt32(1604)
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.Appearance.TextOptions.HAlignment = CType(EmbeddedData.ReadInt32(1608), DevExpress.Utils.HorzAlignment)
        Me.SecondaryLabel.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1612), EmbeddedData.ReadInt32(1616))
        Me.SecondaryLabel.Name = StringTable.SR(4499)
        Me.SecondaryLabel.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1620), EmbeddedData.ReadInt32(1624))
        Me.SecondaryLabel.TabIndex = EmbeddedData.ReadInt32(1628)
        Me.SecondaryLabel.Text = StringTable.SR(4526)
        '
        'SecondaryReportSelector
        '
        Me.SecondaryReportSelector.EditValue = StringTable.SR(4535)
        Me.SecondaryReportSelector.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1632), EmbeddedData.ReadInt32(1636))
        Me.SecondaryReportSelector.Name = StringTable.SR(4548)
        Me.SecondaryReportSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(EmbeddedData.ReadInt32(1648), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.SecondaryReportSelector.Properties.Items.AddRange(New Object() {StringTable.SR(4535), StringTable.SR(4575)})
        Me.SecondaryReportSelector.Properties.TextEditStyle = CType(EmbeddedData.ReadInt32(1664), DevExpress.XtraEditors.Controls.TextEditStyles)
        Me.SecondaryReportSelector.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1668), EmbeddedData.ReadInt32(1672))
        Me.SecondaryReportSelector.TabIndex = EmbeddedData.ReadInt32(1676)
        '
        'ShowChartCaptionCheck
        '
        Me.ShowChartCaptionCheck.EditValue = EmbeddedData.ReadInt32(1680) <> 0
        Me.ShowChartCaptionCheck.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1684), EmbeddedData.ReadInt32(1688))
        Me.ShowChartCaptionCheck.Name = StringTable.SR(4598)
        Me.ShowChartCaptionCheck.Properties.Caption = StringTable.SR(4641)
        Me.ShowChartCaptionCheck.Properties.GlyphAlignment = CType(EmbeddedData.ReadInt32(1692), DevExpress.Utils.HorzAlignment)
        Me.ShowChartCaptionCheck.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1696), EmbeddedData.ReadInt32(1700))
        Me.ShowChartCaptionCheck.TabIndex = EmbeddedData.ReadInt32(1704)
        '
        'PrintAllCheck
        '
        Me.PrintAllCheck.EditValue = EmbeddedData.ReadInt32(1708) <> 0
        Me.PrintAllCheck.Location = New System.Drawing.Point(EmbeddedData.ReadInt32(1712), EmbeddedData.ReadInt32(1716))
        Me.PrintAllCheck.Name = StringTable.SR(2882)
        Me.PrintAllCheck.Properties.Caption = StringTable.SR(4720)
        Me.PrintAllCheck.Size = New System.Drawing.Size(EmbeddedData.ReadInt32(1720), EmbeddedData.ReadInt32(1724))
        Me.PrintAllCheck.TabIndex = EmbeddedData.ReadInt32(1728)
        '
        'ReportPrintForm
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(EmbeddedData.ReadSingle(1732), EmbeddedData.ReadSingle(1736))
        Me.AutoScaleMode = CType(EmbeddedData.ReadInt32(1740), System.Windows.Forms.AutoScaleMode)
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(EmbeddedData.ReadInt32(1744), EmbeddedData.ReadInt32(1748))
        Me.Controls.Add(Me.PrintAllCheck)
        Me.Controls.Add(Me.ShowChartCaptionCheck)
        Me.Controls.Add(Me.GridLinesCheck)
        Me.Controls.Add(Me.SecondaryReportSelector)
        Me.Controls.Add(Me.ReportSelector)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CopyCountInput)
        Me.Controls.Add(Me.SecondaryLabel)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.FormBorderStyle = CType(EmbeddedData.ReadInt32(1752), System.Windows.Forms.FormBorderStyle)
        Me.MaximizeBox = EmbeddedData.ReadInt32(1756) <> 0
        Me.MinimizeBox = EmbeddedData.ReadInt32(1760) <> 0
        Me.Name = StringTable.SR(4747)
        Me.StartPosition = CType(EmbeddedData.ReadInt32(1764), System.Windows.Forms.FormStartPosition)
        Me.Text = StringTable.SR(4124)
        CType(Me.CopyCountInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLinesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryReportSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowChartCaptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(EmbeddedData.ReadInt32(1768) <> 0)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CopyCountInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportSelector As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridLinesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryReportSelector As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ShowChartCaptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCheck As DevExpress.XtraEditors.CheckEdit
End Class
