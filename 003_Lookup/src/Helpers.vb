Imports System.Runtime.CompilerServices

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
