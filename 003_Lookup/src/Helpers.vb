Imports System.IO
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic.CompilerServices
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

' The call proxies: each class stands for the one .NET or Visual Basic member its call sites
' show. Where the call sites use several method names, they are all the same member.

Friend NotInheritable Class Clock
    Public Shared Function Invoke(ByVal a As String, ByVal b As String, ByVal textCompare As Boolean) As Integer
        Return Operators.CompareString(a, b, textCompare)
    End Function
    Public Shared Function Compare(ByVal a As String, ByVal b As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(a, b, textCompare)
    End Function
    Public Shared Function CompareString(ByVal a As String, ByVal b As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(a, b, textCompare)
    End Function
    Public Shared Function CompareStrings(ByVal a As String, ByVal b As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(a, b, textCompare)
    End Function
    Public Shared Function CompareValues(ByVal a As String, ByVal b As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(a, b, textCompare)
    End Function
    Public Shared Function Evaluate(ByVal a As String, ByVal b As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(a, b, textCompare)
    End Function
    Public Shared Function Run(ByVal a As String, ByVal b As String, ByVal textCompare As Boolean) As Integer
        Return Invoke(a, b, textCompare)
    End Function
End Class

Friend NotInheritable Class StringSlicer
    Public Shared Function Invoke(ByVal text As String, ByVal start As Integer, ByVal length As Integer) As String
        Return Mid(text, start, length)
    End Function
End Class

Friend NotInheritable Class Chunker
    Public Shared Function Invoke(ByVal a As String, ByVal b As String) As String
        Return String.Concat(a, b)
    End Function
End Class

Friend NotInheritable Class ResourceFormatter
    Public Shared Function Invoke(ByVal a As String, ByVal b As String, ByVal c As String) As String
        Return String.Concat(a, b, c)
    End Function
End Class

Friend NotInheritable Class Icon2
    Public Shared Function Invoke(ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String) As String
        Return String.Concat(a, b, c, d)
    End Function
End Class

Friend NotInheritable Class Scanner
    Public Shared Function Invoke(ByVal parts As String()) As String
        Return String.Concat(parts)
    End Function
End Class

Friend NotInheritable Class ArrayFactory
    Public Shared Function Create(ByVal length As Integer) As String()
        Return New String(length - 1) {}
    End Function
End Class

Friend NotInheritable Class FloatParser
    Public Shared Function Invoke(ByVal text As String) As Single
        Return Conversions.ToSingle(text)
    End Function
End Class

Friend NotInheritable Class FloatTruncator
    Public Shared Function Invoke(ByVal value As Single) As Double
        Return Math.Round(CDbl(value))
    End Function
End Class

Friend NotInheritable Class Marker
    Public Shared Function Invoke(ByVal text As String) As Integer
        Return Len(text)
    End Function
End Class

Friend NotInheritable Class Emptiness
    Public Shared Function Invoke(ByVal value As Object) As String
        Return Conversions.ToString(value)
    End Function
    Public Shared Function Evaluate(ByVal value As Object) As String
        Return Invoke(value)
    End Function
    Public Shared Function Run(ByVal value As Object) As String
        Return Invoke(value)
    End Function
End Class

Friend NotInheritable Class Scheduler
    Public Shared Function Invoke(ByVal value As Object) As String
        Return Conversions.ToString(value)
    End Function
    Public Shared Function Run(ByVal value As Object) As String
        Return Invoke(value)
    End Function
End Class

Friend NotInheritable Class SingletonHolder01
    Public Shared Function Invoke(ByVal a As Object, ByVal b As Object) As Object
        Return Operators.ConcatenateObject(a, b)
    End Function
    Public Shared Function Evaluate(ByVal a As Object, ByVal b As Object) As Object
        Return Invoke(a, b)
    End Function
End Class

Friend NotInheritable Class ValueBox
    Public Shared Function Box(ByVal value As Object) As Object
        Return RuntimeHelpers.GetObjectValue(value)
    End Function
    Public Shared Function Wrap(ByVal value As Object) As Object
        Return Box(value)
    End Function
    Public Shared Function Run(ByVal value As Object) As Object
        Return Box(value)
    End Function
End Class

' The error report of a Catch that rethrows: the exception and the values the method held.
Friend NotInheritable Class ErrorLog
    Public Shared Sub Log(ByVal ex As Exception, ByVal ParamArray values As Object())
        Trace.WriteLine(ex.ToString())
    End Sub
    Public Shared Sub LogError(ByVal ex As Exception, ByVal ParamArray values As Object())
        Log(ex, values)
    End Sub
    Public Shared Sub LogException(ByVal ex As Exception, ByVal ParamArray values As Object())
        Log(ex, values)
    End Sub
    Public Shared Sub Report(ByVal ex As Exception, ByVal ParamArray values As Object())
        Log(ex, values)
    End Sub
    Public Shared Sub Write(ByVal ex As Exception, ByVal ParamArray values As Object())
        Log(ex, values)
    End Sub
    Public Shared Sub hata_kaydet(ByVal ex As Exception, ByVal ParamArray values As Object())
        Log(ex, values)
    End Sub
End Class

Friend NotInheritable Class Dialogs
    Public Shared Function Invoke(ByVal prompt As Object, ByVal buttons As MsgBoxStyle, ByVal title As Object) As MsgBoxResult
        Return MsgBox(prompt, buttons, title)
    End Function
End Class

Friend NotInheritable Class ValueHolder
    Public Shared ReadOnly Value As Object = Nothing
End Class

Friend NotInheritable Class FeatureFlags
    Public Shared Function Invoke() As Boolean
        Return Debugger.IsAttached
    End Function
    Public Shared Function GetValue() As Boolean
        Return Invoke()
    End Function
End Class

Friend NotInheritable Class Queue
    Public Shared Function Run(ByVal a As Object, ByVal b As Object, ByVal textCompare As Boolean) As Object
        Return Operators.CompareObjectEqual(a, b, textCompare)
    End Function
    Public Shared Function Evaluate(ByVal a As Object, ByVal b As Object, ByVal textCompare As Boolean) As Object
        Return Run(a, b, textCompare)
    End Function
End Class

Friend NotInheritable Class ObjectComparer
    Public Shared Function Run(ByVal a As Object, ByVal b As Object, ByVal textCompare As Boolean) As Boolean
        Return Operators.ConditionalCompareObjectEqual(a, b, textCompare)
    End Function
End Class

Friend NotInheritable Class SingletonHolder99
    Public Shared Function Run(ByVal a As Object, ByVal b As Object) As Object
        Return Operators.AndObject(a, b)
    End Function
    Public Shared Function Evaluate(ByVal a As Object, ByVal b As Object) As Object
        Return Run(a, b)
    End Function
End Class

Friend NotInheritable Class ConditionEvaluator
    Public Shared Function Run(ByVal value As Object) As Boolean
        Return Conversions.ToBoolean(value)
    End Function
    Public Shared Function Evaluate(ByVal value As Object) As Boolean
        Return Run(value)
    End Function
End Class

Friend NotInheritable Class Chooser
    Public Shared Function Run(ByVal expression As Boolean, ByVal truePart As Object, ByVal falsePart As Object) As Object
        Return IIf(expression, truePart, falsePart)
    End Function
End Class

Friend NotInheritable Class Logger
    Public Shared Function Invoke(ByVal text As String) As String
        Return Trim(text)
    End Function
End Class

Friend NotInheritable Class Flattener
    Public Shared Function Run(ByVal value As Integer) As String
        Return CStr(value)
    End Function
End Class

Friend NotInheritable Class Toolbar
    Public Shared Function Run() As DateTime
        Return Now
    End Function
End Class

Friend NotInheritable Class AccessPolicy
    Public Shared Function Invoke(ByVal path As String) As Boolean
        Return File.Exists(path)
    End Function
    Public Shared Function Evaluate(ByVal path As String) As Boolean
        Return Invoke(path)
    End Function
End Class

Friend NotInheritable Class Aligner2
    Public Shared Sub Invoke(ByVal path As String)
        File.Delete(path)
    End Sub
End Class

Friend NotInheritable Class Batch
    Public Shared Function Invoke(ByVal view As GridView) As Integer
        Return view.RowCount
    End Function
End Class

Friend NotInheritable Class Image
    Public Shared Function Invoke(ByVal view As GridView, ByVal rowHandle As Integer, ByVal fieldName As String) As Object
        Return view.GetRowCellValue(rowHandle, fieldName)
    End Function
End Class

Friend NotInheritable Class CellWriter
    Public Shared Sub Invoke(ByVal view As GridView, ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
        view.SetRowCellValue(rowHandle, fieldName, value)
    End Sub
End Class

Friend NotInheritable Class Sanitizer
    Public Shared Function Invoke(ByVal view As GridView) As GridColumnCollection
        Return view.Columns
    End Function
End Class

Friend NotInheritable Class Formatter
    Public Shared Function Invoke(ByVal columns As GridColumnCollection, ByVal fieldName As String) As GridColumn
        Return columns(fieldName)
    End Function
End Class

Friend NotInheritable Class Validator
    Public Shared Sub Invoke(ByVal column As GridColumn, ByVal visible As Boolean)
        column.Visible = visible
    End Sub
End Class

Friend NotInheritable Class Window
    Public Shared Sub Invoke(ByVal column As GridColumn, ByVal visibleIndex As Integer)
        column.VisibleIndex = visibleIndex
    End Sub
End Class

Friend NotInheritable Class PathJoiner
    Public Shared Function Run(ByVal row As DataRow, ByVal columnName As String) As Object
        Return row(columnName)
    End Function
End Class

Friend NotInheritable Class ConfigStore
    Public Shared Sub Run(ByVal row As DataRow, ByVal columnName As String, ByVal value As Object)
        row(columnName) = value
    End Sub
End Class

Friend NotInheritable Class Notifier
    Public Shared Sub Invoke(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub
End Class

Friend NotInheritable Class Pen
    Public Shared Sub Run(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub
End Class

Friend NotInheritable Class Sink
    Public Shared Function Run(ByVal control As Control) As String
        Return control.Text
    End Function
End Class

Friend NotInheritable Class ConfigWriter
    Public Shared Sub Run(ByVal control As Control, ByVal visible As Boolean)
        control.Visible = visible
    End Sub
End Class

Friend NotInheritable Class FormActivator
    Public Shared Sub Run(ByVal control As Control)
        control.Show()
    End Sub
End Class

Friend NotInheritable Class FormCloser
    Public Shared Sub Run(ByVal control As Control)
        control.Hide()
    End Sub
End Class

Friend NotInheritable Class DialogRunner
    Public Shared Sub Run(ByVal form As Form)
        form.ShowDialog()
    End Sub
End Class

Friend NotInheritable Class DocumentAccessor
    Public Shared Function Invoke(ByVal browser As WebBrowser) As HtmlDocument
        Return browser.Document
    End Function
End Class

Friend NotInheritable Class Viewer
    Public Shared Function Invoke(ByVal document As HtmlDocument, ByVal id As String) As HtmlElement
        Return document.GetElementById(id)
    End Function
End Class

Friend NotInheritable Class SingletonHolder75
    Public Shared Sub Invoke(ByVal element As HtmlElement, ByVal attributeName As String, ByVal value As String)
        element.SetAttribute(attributeName, value)
    End Sub
End Class

Friend NotInheritable Class SingletonHolder21
    Public Shared Function Invoke(ByVal document As HtmlDocument) As HtmlElementCollection
        Return document.Forms
    End Function
End Class

Friend NotInheritable Class Recorder
    Public Shared Function Invoke(ByVal forms As HtmlElementCollection, ByVal name As String) As HtmlElement
        Return forms(name)
    End Function
End Class

Friend NotInheritable Class SingletonHolder61
    Public Shared Function Invoke(ByVal element As HtmlElement, ByVal methodName As String) As Object
        Return element.InvokeMember(methodName)
    End Function
End Class
