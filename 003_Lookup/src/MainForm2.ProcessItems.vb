' Click handler that walks the report grid rows, switching to editing at the first qualifying row
' whose path cell names an existing file and flagging qualifying rows whose file is missing.
Partial Public NotInheritable Class MainForm2

	Inherits DevExpress.XtraEditors.XtraForm

	Private Sub ProcessItems(ByVal sender As Object, ByVal e As System.EventArgs) Handles _sendScanButton.Click, _sendScanMenuItem.Click

		' Declared before the Try so the catch block can report the row that failed.
		Dim row As Integer

		Try
			Dim first As Integer = EmbeddedData.ReadInt32(5780)
			Dim last As Integer = _reportGridView.RowCount - EmbeddedData.ReadInt32(5784)
			row = first
			Do While row <= last
				_reportGridView.Columns(StringTable.GetString(8786)).Visible = EmbeddedData.ReadInt32(5788) <> 0

				' Every part must hold, and And evaluates all of them without short-circuiting.
				If CBool(Operators.CompareObjectEqual(_reportGridView.GetRowCellValue(row, StringTable.GetString(7286)), EmbeddedData.ReadInt32(5792) <> 0, EmbeddedData.ReadInt32(5796) <> 0) And If(Operators.CompareString(CStr(_reportGridView.GetRowCellValue(row, StringTable.GetString(8060))), "", EmbeddedData.ReadInt32(5800) <> 0) = EmbeddedData.ReadInt32(5804), 1, 0) = EmbeddedData.ReadInt32(5808) And If(Operators.CompareString(CStr(_reportGridView.GetRowCellValue(row, StringTable.GetString(8350))), "", EmbeddedData.ReadInt32(5812) <> 0) = EmbeddedData.ReadInt32(5816), 1, 0) = EmbeddedData.ReadInt32(5820) And Operators.CompareString(CStr(_reportGridView.GetRowCellValue(row, StringTable.GetString(8475))), "", EmbeddedData.ReadInt32(5824) <> 0) = EmbeddedData.ReadInt32(5828)) Then
					If IO.File.Exists(CStr(_reportGridView.GetRowCellValue(row, StringTable.GetString(8350)))) Then
						Me._sendDateLabel.Text = ""
						_currentItem = CType(EmbeddedData.ReadInt32(5832), ViewMode.Editing)
						Me.ApplyEditState()
						' Only the first qualifying row with an existing file is handled, and
						' later rows are not visited.
						Exit Do
					End If
					' When the file is missing, the row is flagged with the path plus a suffix,
					' and the scan goes on.
					Me.MarkRowErrors(CStr(_reportGridView.GetRowCellValue(row, StringTable.GetString(8350)) & StringTable.GetString(15173)), EmbeddedData.ReadInt32(5836) <> 0, "", "", row)
				End If

				row += EmbeddedData.ReadInt32(5840)
			Loop

		Catch ex As Exception
			' Logs the error with the current row, then rethrows so callers still see the failure.
			ErrorLog.Report(ex, Me, sender, e, row)
			Throw
		End Try
	End Sub

End Class
