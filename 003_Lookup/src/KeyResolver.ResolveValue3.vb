' Translates a string key into another string by comparing it with entries drawn from StringTable
' and returning the entry paired with the first match. Keys and results both come from
' StringTable.GetString at run time, so what actually maps to what depends on that table's
' contents. Many results are themselves keys further down the list, so feeding a result back in
' walks a chain that eventually returns to its start. A key that matches nothing yields Nothing.
' Any exception raised while resolving is passed with the key to ErrorLog.LogError and then
' rethrown to the caller.
Option Strict Off

Imports System
Imports System.Text
Partial Public NotInheritable Class KeyResolver

    ''' <summary>
    ''' Returns a String boxed as Object, or Nothing when no case matches, so callers must test for
    ''' Nothing before using the value as text. A Nothing key is compared as an empty string, as
    ''' Visual Basic does in string comparisons.
    ''' </summary>
    Private Shared Function ResolveValue3(ByVal key As String) As Object
        Dim result As Object = Nothing
        Try
            ' The cases are tried from top to bottom and each one calls StringTable.GetString only
            ' when it is reached, so a key that matches late, or not at all, costs one table
            ' lookup per case passed. If two indices return equal strings, only the earlier case
            ' can ever match, so moving cases changes the results. The comparison follows the
            ' project's Option Compare setting, which is binary and case-sensitive by default.
            Select Case key
                ' The entries from here down to the 23717 case form closed chains, assuming each
                ' index returns a distinct string. For example, 23699 gives 23535, then 23541,
                ' 23717, 23738, 23729 and 23705, and 23705 gives 23699 again, so repeatedly
                ' resolving any one of these seven keys cycles through all of them.
                Case StringTable.GetString(23699)
                    result = StringTable.GetString(23535)
                Case StringTable.GetString(23535)
                    result = StringTable.GetString(23541)
                Case StringTable.GetString(23672)
                    result = StringTable.GetString(23538)
                Case StringTable.GetString(15263)
                    result = StringTable.GetString(23669)
                Case StringTable.GetString(23520)
                    result = StringTable.GetString(23526)
                Case StringTable.GetString(23687)
                    result = StringTable.GetString(23517)
                Case StringTable.GetString(4840)
                    result = StringTable.GetString(23523)
                Case StringTable.GetString(23678)
                    result = StringTable.GetString(23511)
                Case StringTable.GetString(23514)
                    result = StringTable.GetString(23681)
                Case StringTable.GetString(23720)
                    result = StringTable.GetString(23520)
                Case StringTable.GetString(23723)
                    result = StringTable.GetString(23514)
                Case StringTable.GetString(23675)
                    result = StringTable.GetString(23690)
                Case StringTable.GetString(23669)
                    result = StringTable.GetString(23502)
                Case StringTable.GetString(23526)
                    result = StringTable.GetString(23505)
                Case StringTable.GetString(23705)
                    result = StringTable.GetString(23699)
                Case StringTable.GetString(23502)
                    result = StringTable.GetString(23702)
                Case StringTable.GetString(23681)
                    result = StringTable.GetString(23532)
                Case StringTable.GetString(23696)
                    result = StringTable.GetString(23508)
                Case StringTable.GetString(4960)
                    result = StringTable.GetString(23708)
                Case StringTable.GetString(23690)
                    result = StringTable.GetString(23529)
                Case StringTable.GetString(23666)
                    result = StringTable.GetString(23693)
                Case StringTable.GetString(23726)
                    result = StringTable.GetString(23684)
                Case StringTable.GetString(23532)
                    result = StringTable.GetString(23714)
                Case StringTable.GetString(23711)
                    result = StringTable.GetString(23675)
                Case StringTable.GetString(23505)
                    result = StringTable.GetString(23666)
                Case StringTable.GetString(23541)
                    result = StringTable.GetString(23717)
                Case StringTable.GetString(23714)
                    result = StringTable.GetString(23672)
                Case StringTable.GetString(23732)
                    result = StringTable.GetString(23696)
                Case StringTable.GetString(23511)
                    result = StringTable.GetString(23711)
                Case StringTable.GetString(23708)
                    result = StringTable.GetString(23678)
                Case StringTable.GetString(23729)
                    result = StringTable.GetString(23705)
                Case StringTable.GetString(23508)
                    result = StringTable.GetString(23687)
                Case StringTable.GetString(23735)
                    result = StringTable.GetString(4840)
                Case StringTable.GetString(23538)
                    result = StringTable.GetString(15263)
                Case StringTable.GetString(4843)
                    result = StringTable.GetString(4960)
                Case StringTable.GetString(23517)
                    result = StringTable.GetString(23726)
                Case StringTable.GetString(23684)
                    result = StringTable.GetString(23720)
                Case StringTable.GetString(23529)
                    result = StringTable.GetString(23723)
                Case StringTable.GetString(23523)
                    result = StringTable.GetString(23732)
                Case StringTable.GetString(23738)
                    result = StringTable.GetString(23729)
                Case StringTable.GetString(23693)
                    result = StringTable.GetString(23735)
                Case StringTable.GetString(23702)
                    result = StringTable.GetString(4843)
                Case StringTable.GetString(23717)
                    result = StringTable.GetString(23738)
                ' A second set of pairs starts here, using indices around 23651 to 23813 together
                ' with 7435 and 8258. These pairs also chain into a loop: 23789 gives 23741, then
                ' 23651 and 23798, and the chain runs on through every key in this set until 23813
                ' leads back to 23789.
                Case StringTable.GetString(23789)
                    result = StringTable.GetString(23741)
                Case StringTable.GetString(23756)
                    result = StringTable.GetString(23747)
                Case StringTable.GetString(23750)
                    result = StringTable.GetString(23753)
                Case StringTable.GetString(23804)
                    result = StringTable.GetString(23759)
                Case StringTable.GetString(23783)
                    result = StringTable.GetString(7435)
                Case StringTable.GetString(23753)
                    result = StringTable.GetString(23765)
                Case StringTable.GetString(23798)
                    result = StringTable.GetString(23660)
                Case StringTable.GetString(23792)
                    result = StringTable.GetString(8258)
                Case StringTable.GetString(23801)
                    result = StringTable.GetString(23750)
                Case StringTable.GetString(23771)
                    result = StringTable.GetString(23756)
                Case StringTable.GetString(23777)
                    result = StringTable.GetString(23780)
                Case StringTable.GetString(23741)
                    result = StringTable.GetString(23651)
                Case StringTable.GetString(23663)
                    result = StringTable.GetString(23786)
                Case StringTable.GetString(23780)
                    result = StringTable.GetString(23792)
                Case StringTable.GetString(23813)
                    result = StringTable.GetString(23789)
                Case StringTable.GetString(7435)
                    result = StringTable.GetString(23762)
                Case StringTable.GetString(23810)
                    result = StringTable.GetString(23744)
                Case StringTable.GetString(23774)
                    result = StringTable.GetString(23801)
                Case StringTable.GetString(8258)
                    result = StringTable.GetString(23774)
                Case StringTable.GetString(23744)
                    result = StringTable.GetString(23807)
                ' This pair uses the same index for the key and the result, so the matching key
                ' comes back unchanged instead of moving on to another entry.
                Case StringTable.GetString(23657)
                    result = StringTable.GetString(23657)
                Case StringTable.GetString(23747)
                    result = StringTable.GetString(23654)
                Case StringTable.GetString(23768)
                    result = StringTable.GetString(23783)
                Case StringTable.GetString(23762)
                    result = StringTable.GetString(23813)
                Case StringTable.GetString(23765)
                    result = StringTable.GetString(23663)
                Case StringTable.GetString(23795)
                    result = StringTable.GetString(23777)
                Case StringTable.GetString(23651)
                    result = StringTable.GetString(23798)
                Case StringTable.GetString(23807)
                    result = StringTable.GetString(23810)
                Case StringTable.GetString(23759)
                    result = StringTable.GetString(23804)
                Case StringTable.GetString(23786)
                    result = StringTable.GetString(23768)
                Case StringTable.GetString(23660)
                    result = StringTable.GetString(23771)
                Case StringTable.GetString(23654)
                    result = StringTable.GetString(23795)
                Case StringTable.GetString(23654)
                    result = StringTable.GetString(23795)
                ' This pair stands apart from both chains: its result is not itself a key in this
                ' method, so resolving that result again returns Nothing.
                Case StringTable.GetString(22888)
                    result = StringTable.GetString(2698)
            End Select
            ' The Return sits inside the Try, so an exception thrown by any GetString call,
            ' whether for a case or for a result, reaches the handler below before anything is
            ' returned.
            Return result
        Catch exx As Exception
            ' When this handler runs, result still holds Nothing. It is assigned only after a
            ' GetString call has succeeded, and nothing after that assignment can throw, so the
            ' log records the key that was being resolved and an empty result.
            ErrorLog.LogError(exx, key, result)
            ' A bare Throw rethrows the caught exception with its original stack trace, so callers
            ' see the StringTable failure rather than an error that appears to come from here.
            Throw
        End Try
    End Function

End Class
