' The states of MainForm2's web flow; they are assigned from ExportHelper.MessageKind.
Public NotInheritable Class ViewMode
    Public Enum Editing As Integer
        Warning = ExportHelper.MessageKind.Warning
        Question = ExportHelper.MessageKind.Question
        Critical = ExportHelper.MessageKind.Critical
        Information = ExportHelper.MessageKind.Information
        None = ExportHelper.MessageKind.None
    End Enum
End Class
