Partial Public NotInheritable Class MainForm2

	Inherits DevExpress.XtraEditors.XtraForm

	Private Sub ProcessItems(ByVal b As Object, ByVal c As System.EventArgs) Handles _sendScanButton.Click, _sendScanMenuItem.Click

		' Declared outside the Try so the handler can report which row was being processed when
		' the failure occurred.
		Dim d As Integer

		Try
			Dim first As Integer = EmbeddedData.ReadInt32(5780)
			Dim last As Integer = Batch.Invoke(_reportGridView) - EmbeddedData.ReadInt32(5784)
			d = first
			' Both bounds are inclusive, so the row at index last is also checked.
			Do While d <= last
				Validator.Invoke(Formatter.Invoke(Sanitizer.Invoke(_reportGridView), StringTable.GetString(8786)), EmbeddedData.ReadInt32(5788) <> 0)

				If ConditionEvaluator.Evaluate(SingletonHolder99.Evaluate(SingletonHolder99.Evaluate(SingletonHolder99.Evaluate(Queue.Evaluate(Image.Invoke(_reportGridView, d, StringTable.GetString(7286)), EmbeddedData.ReadInt32(5792) <> 0, EmbeddedData.ReadInt32(5796) <> 0), If(Clock.Evaluate(Scheduler.Invoke(Image.Invoke(_reportGridView, d, StringTable.GetString(8060))), "", EmbeddedData.ReadInt32(5800) <> 0) = EmbeddedData.ReadInt32(5804), 1, 0) = EmbeddedData.ReadInt32(5808)), If(Clock.Evaluate(Scheduler.Invoke(Image.Invoke(_reportGridView, d, StringTable.GetString(8350))), "", EmbeddedData.ReadInt32(5812) <> 0) = EmbeddedData.ReadInt32(5816), 1, 0) = EmbeddedData.ReadInt32(5820)), Clock.Evaluate(Scheduler.Invoke(Image.Invoke(_reportGridView, d, StringTable.GetString(8475))), "", EmbeddedData.ReadInt32(5824) <> 0) = EmbeddedData.ReadInt32(5828))) Then
					If AccessPolicy.Evaluate(Emptiness.Evaluate(Image.Invoke(_reportGridView, d, StringTable.GetString(8350)))) Then
						Notifier.Invoke(Me._sendDateLabel, "")
						_currentItem = CType(EmbeddedData.ReadInt32(5832), ViewMode.Editing)
						Me.ApplyEditState()
						' Processing stops at the first row that switches the form into editing,
						' so later rows are neither checked nor marked.
						Exit Do
					End If
					Me.MarkRowErrors(Emptiness.Evaluate(SingletonHolder01.Evaluate(Image.Invoke(_reportGridView, d, StringTable.GetString(8350)), StringTable.GetString(15173))), EmbeddedData.ReadInt32(5836) <> 0, "", "", d)
				End If

				d += EmbeddedData.ReadInt32(5840)
			Loop

		Catch ex As Exception
			ErrorLog.Report(ex, Me, b, c, d)
			' A bare Throw keeps the original stack trace for callers.
			Throw
		End Try
	End Sub

End Class
