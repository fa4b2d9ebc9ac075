' Maps an input string to another string from StringTable through a fixed ordered chain of 77
' tests and returns Nothing when none succeeds. Each test hands Clock.Compare the input, a key
' string from StringTable and a Boolean made from an EmbeddedData integer, then checks the result
' against a second EmbeddedData integer. The first test that passes chooses the result. Keys and
' results come from the same pool of table indexes, so many results also appear as keys in other
' branches. Any exception is handed to ErrorLog.Report together with the input and the current
' result, then rethrown.
Partial Public NotInheritable Class KeyResolver

    ''' <summary>
    ''' The Object return type always carries either a string from StringTable.GetString or Nothing,
    ''' since those are the only values ever put in result. Because the tests run one after another,
    ''' a match at the nth branch costs n calls to Clock.Compare. A complete miss costs 77 Compare
    ''' calls, 154 ReadInt32 calls and 77 GetString calls before the function returns Nothing.
    ''' </summary>
    Private Shared Function Resolve6(ByVal b As String) As Object
        ' Nothing is what the caller gets when every branch fails. No Else clause assigns a
        ' fallback value.
        Dim result As Object = Nothing
        ' The Try covers the table reads as well as the comparisons, so a failure in StringTable,
        ' EmbeddedData or Clock reaches the same reporting path.
        Try
            ' Every branch has the same shape: GetString supplies the key, ReadInt32 at an offset
            ' gives an integer that becomes the Boolean third argument (True for any nonzero
            ' value), and ReadInt32 four bytes later gives the value Compare must return. This
            ' first branch reads offsets 11792 and 11796. Each later branch moves both offsets
            ' forward by 8, so the 77th branch reads 12400 and 12404.
            If Clock.Compare(b, StringTable.GetString(23669), EmbeddedData.ReadInt32(11792) <> 0) = EmbeddedData.ReadInt32(11796) Then
                result = StringTable.GetString(23535)
            ElseIf Clock.Compare(b, StringTable.GetString(23678), EmbeddedData.ReadInt32(11800) <> 0) = EmbeddedData.ReadInt32(11804) Then
                result = StringTable.GetString(23541)
            ElseIf Clock.Compare(b, StringTable.GetString(23711), EmbeddedData.ReadInt32(11808) <> 0) = EmbeddedData.ReadInt32(11812) Then
                result = StringTable.GetString(23538)
            ElseIf Clock.Compare(b, StringTable.GetString(23526), EmbeddedData.ReadInt32(11816) <> 0) = EmbeddedData.ReadInt32(11820) Then
                result = StringTable.GetString(23669)
            ElseIf Clock.Compare(b, StringTable.GetString(4840), EmbeddedData.ReadInt32(11824) <> 0) = EmbeddedData.ReadInt32(11828) Then
                result = StringTable.GetString(23526)
            ElseIf Clock.Compare(b, StringTable.GetString(23687), EmbeddedData.ReadInt32(11832) <> 0) = EmbeddedData.ReadInt32(11836) Then
                result = StringTable.GetString(23517)
            ElseIf Clock.Compare(b, StringTable.GetString(23538), EmbeddedData.ReadInt32(11840) <> 0) = EmbeddedData.ReadInt32(11844) Then
                result = StringTable.GetString(23523)
            ElseIf Clock.Compare(b, StringTable.GetString(23502), EmbeddedData.ReadInt32(11848) <> 0) = EmbeddedData.ReadInt32(11852) Then
                result = StringTable.GetString(23511)
            ElseIf Clock.Compare(b, StringTable.GetString(23720), EmbeddedData.ReadInt32(11856) <> 0) = EmbeddedData.ReadInt32(11860) Then
                result = StringTable.GetString(23681)
            ElseIf Clock.Compare(b, StringTable.GetString(23702), EmbeddedData.ReadInt32(11864) <> 0) = EmbeddedData.ReadInt32(11868) Then
                result = StringTable.GetString(23520)
            ElseIf Clock.Compare(b, StringTable.GetString(15263), EmbeddedData.ReadInt32(11872) <> 0) = EmbeddedData.ReadInt32(11876) Then
                result = StringTable.GetString(23514)
            ElseIf Clock.Compare(b, StringTable.GetString(23517), EmbeddedData.ReadInt32(11880) <> 0) = EmbeddedData.ReadInt32(11884) Then
                result = StringTable.GetString(23690)
            ElseIf Clock.Compare(b, StringTable.GetString(23705), EmbeddedData.ReadInt32(11888) <> 0) = EmbeddedData.ReadInt32(11892) Then
                result = StringTable.GetString(23502)
            ElseIf Clock.Compare(b, StringTable.GetString(23684), EmbeddedData.ReadInt32(11896) <> 0) = EmbeddedData.ReadInt32(11900) Then
                result = StringTable.GetString(23505)
            ElseIf Clock.Compare(b, StringTable.GetString(23723), EmbeddedData.ReadInt32(11904) <> 0) = EmbeddedData.ReadInt32(11908) Then
                result = StringTable.GetString(23699)
            ElseIf Clock.Compare(b, StringTable.GetString(23523), EmbeddedData.ReadInt32(11912) <> 0) = EmbeddedData.ReadInt32(11916) Then
                result = StringTable.GetString(23702)
            ElseIf Clock.Compare(b, StringTable.GetString(23696), EmbeddedData.ReadInt32(11920) <> 0) = EmbeddedData.ReadInt32(11924) Then
                result = StringTable.GetString(23532)
            ElseIf Clock.Compare(b, StringTable.GetString(23505), EmbeddedData.ReadInt32(11928) <> 0) = EmbeddedData.ReadInt32(11932) Then
                result = StringTable.GetString(23508)
            ElseIf Clock.Compare(b, StringTable.GetString(4960), EmbeddedData.ReadInt32(11936) <> 0) = EmbeddedData.ReadInt32(11940) Then
                result = StringTable.GetString(23708)
            ElseIf Clock.Compare(b, StringTable.GetString(23511), EmbeddedData.ReadInt32(11944) <> 0) = EmbeddedData.ReadInt32(11948) Then
                result = StringTable.GetString(23529)
            ElseIf Clock.Compare(b, StringTable.GetString(23672), EmbeddedData.ReadInt32(11952) <> 0) = EmbeddedData.ReadInt32(11956) Then
                result = StringTable.GetString(23693)
            ElseIf Clock.Compare(b, StringTable.GetString(23532), EmbeddedData.ReadInt32(11960) <> 0) = EmbeddedData.ReadInt32(11964) Then
                result = StringTable.GetString(23684)
            ElseIf Clock.Compare(b, StringTable.GetString(23732), EmbeddedData.ReadInt32(11968) <> 0) = EmbeddedData.ReadInt32(11972) Then
                result = StringTable.GetString(23714)
            ElseIf Clock.Compare(b, StringTable.GetString(23520), EmbeddedData.ReadInt32(11976) <> 0) = EmbeddedData.ReadInt32(11980) Then
                result = StringTable.GetString(23675)
            ElseIf Clock.Compare(b, StringTable.GetString(23726), EmbeddedData.ReadInt32(11984) <> 0) = EmbeddedData.ReadInt32(11988) Then
                result = StringTable.GetString(23666)
            ElseIf Clock.Compare(b, StringTable.GetString(23699), EmbeddedData.ReadInt32(11992) <> 0) = EmbeddedData.ReadInt32(11996) Then
                result = StringTable.GetString(23717)
            ElseIf Clock.Compare(b, StringTable.GetString(23717), EmbeddedData.ReadInt32(12000) <> 0) = EmbeddedData.ReadInt32(12004) Then
                result = StringTable.GetString(23672)
            ElseIf Clock.Compare(b, StringTable.GetString(23690), EmbeddedData.ReadInt32(12008) <> 0) = EmbeddedData.ReadInt32(12012) Then
                result = StringTable.GetString(23696)
            ElseIf Clock.Compare(b, StringTable.GetString(23693), EmbeddedData.ReadInt32(12016) <> 0) = EmbeddedData.ReadInt32(12020) Then
                result = StringTable.GetString(23711)
            ElseIf Clock.Compare(b, StringTable.GetString(23681), EmbeddedData.ReadInt32(12024) <> 0) = EmbeddedData.ReadInt32(12028) Then
                result = StringTable.GetString(23678)
            ElseIf Clock.Compare(b, StringTable.GetString(23508), EmbeddedData.ReadInt32(12032) <> 0) = EmbeddedData.ReadInt32(12036) Then
                result = StringTable.GetString(23705)
            ElseIf Clock.Compare(b, StringTable.GetString(23514), EmbeddedData.ReadInt32(12040) <> 0) = EmbeddedData.ReadInt32(12044) Then
                result = StringTable.GetString(23687)
            ElseIf Clock.Compare(b, StringTable.GetString(23714), EmbeddedData.ReadInt32(12048) <> 0) = EmbeddedData.ReadInt32(12052) Then
                result = StringTable.GetString(4840)
            ElseIf Clock.Compare(b, StringTable.GetString(23666), EmbeddedData.ReadInt32(12056) <> 0) = EmbeddedData.ReadInt32(12060) Then
                result = StringTable.GetString(15263)
            ElseIf Clock.Compare(b, StringTable.GetString(23541), EmbeddedData.ReadInt32(12064) <> 0) = EmbeddedData.ReadInt32(12068) Then
                result = StringTable.GetString(4960)
            ElseIf Clock.Compare(b, StringTable.GetString(23675), EmbeddedData.ReadInt32(12072) <> 0) = EmbeddedData.ReadInt32(12076) Then
                result = StringTable.GetString(23726)
            ElseIf Clock.Compare(b, StringTable.GetString(23708), EmbeddedData.ReadInt32(12080) <> 0) = EmbeddedData.ReadInt32(12084) Then
                result = StringTable.GetString(23720)
            ElseIf Clock.Compare(b, StringTable.GetString(23535), EmbeddedData.ReadInt32(12088) <> 0) = EmbeddedData.ReadInt32(12092) Then
                result = StringTable.GetString(23723)
            ElseIf Clock.Compare(b, StringTable.GetString(23729), EmbeddedData.ReadInt32(12096) <> 0) = EmbeddedData.ReadInt32(12100) Then
                result = StringTable.GetString(23732)
            ElseIf Clock.Compare(b, StringTable.GetString(23529), EmbeddedData.ReadInt32(12104) <> 0) = EmbeddedData.ReadInt32(12108) Then
                result = StringTable.GetString(23729)
            ElseIf Clock.Compare(b, StringTable.GetString(23735), EmbeddedData.ReadInt32(12112) <> 0) = EmbeddedData.ReadInt32(12116) Then
                result = StringTable.GetString(23735)
            ElseIf Clock.Compare(b, StringTable.GetString(23738), EmbeddedData.ReadInt32(12120) <> 0) = EmbeddedData.ReadInt32(12124) Then
                result = StringTable.GetString(4843)
            ElseIf Clock.Compare(b, StringTable.GetString(4843), EmbeddedData.ReadInt32(12128) <> 0) = EmbeddedData.ReadInt32(12132) Then
                result = StringTable.GetString(23738)
            ElseIf Clock.Compare(b, StringTable.GetString(23651), EmbeddedData.ReadInt32(12136) <> 0) = EmbeddedData.ReadInt32(12140) Then
                result = StringTable.GetString(23741)
            ElseIf Clock.Compare(b, StringTable.GetString(23660), EmbeddedData.ReadInt32(12144) <> 0) = EmbeddedData.ReadInt32(12148) Then
                result = StringTable.GetString(23747)
            ElseIf Clock.Compare(b, StringTable.GetString(8258), EmbeddedData.ReadInt32(12152) <> 0) = EmbeddedData.ReadInt32(12156) Then
                result = StringTable.GetString(23753)
            ElseIf Clock.Compare(b, StringTable.GetString(23747), EmbeddedData.ReadInt32(12160) <> 0) = EmbeddedData.ReadInt32(12164) Then
                result = StringTable.GetString(23759)
            ElseIf Clock.Compare(b, StringTable.GetString(23777), EmbeddedData.ReadInt32(12168) <> 0) = EmbeddedData.ReadInt32(12172) Then
                result = StringTable.GetString(7435)
            ElseIf Clock.Compare(b, StringTable.GetString(23780), EmbeddedData.ReadInt32(12176) <> 0) = EmbeddedData.ReadInt32(12180) Then
                result = StringTable.GetString(23765)
            ElseIf Clock.Compare(b, StringTable.GetString(23753), EmbeddedData.ReadInt32(12184) <> 0) = EmbeddedData.ReadInt32(12188) Then
                result = StringTable.GetString(23660)
            ElseIf Clock.Compare(b, StringTable.GetString(23807), EmbeddedData.ReadInt32(12192) <> 0) = EmbeddedData.ReadInt32(12196) Then
                result = StringTable.GetString(8258)
            ElseIf Clock.Compare(b, StringTable.GetString(23813), EmbeddedData.ReadInt32(12200) <> 0) = EmbeddedData.ReadInt32(12204) Then
                result = StringTable.GetString(23750)
            ElseIf Clock.Compare(b, StringTable.GetString(23762), EmbeddedData.ReadInt32(12208) <> 0) = EmbeddedData.ReadInt32(12212) Then
                result = StringTable.GetString(23756)
            ElseIf Clock.Compare(b, StringTable.GetString(23765), EmbeddedData.ReadInt32(12216) <> 0) = EmbeddedData.ReadInt32(12220) Then
                result = StringTable.GetString(23780)
            ElseIf Clock.Compare(b, StringTable.GetString(23795), EmbeddedData.ReadInt32(12224) <> 0) = EmbeddedData.ReadInt32(12228) Then
                result = StringTable.GetString(23651)
            ElseIf Clock.Compare(b, StringTable.GetString(23654), EmbeddedData.ReadInt32(12232) <> 0) = EmbeddedData.ReadInt32(12236) Then
                result = StringTable.GetString(23786)
            ElseIf Clock.Compare(b, StringTable.GetString(23810), EmbeddedData.ReadInt32(12240) <> 0) = EmbeddedData.ReadInt32(12244) Then
                result = StringTable.GetString(23792)
            ElseIf Clock.Compare(b, StringTable.GetString(23741), EmbeddedData.ReadInt32(12248) <> 0) = EmbeddedData.ReadInt32(12252) Then
                result = StringTable.GetString(23789)
            ElseIf Clock.Compare(b, StringTable.GetString(23804), EmbeddedData.ReadInt32(12256) <> 0) = EmbeddedData.ReadInt32(12260) Then
                result = StringTable.GetString(23762)
            ElseIf Clock.Compare(b, StringTable.GetString(23786), EmbeddedData.ReadInt32(12264) <> 0) = EmbeddedData.ReadInt32(12268) Then
                result = StringTable.GetString(23744)
            ElseIf Clock.Compare(b, StringTable.GetString(23750), EmbeddedData.ReadInt32(12272) <> 0) = EmbeddedData.ReadInt32(12276) Then
                result = StringTable.GetString(23801)
            ElseIf Clock.Compare(b, StringTable.GetString(23801), EmbeddedData.ReadInt32(12280) <> 0) = EmbeddedData.ReadInt32(12284) Then
                result = StringTable.GetString(23774)
            ElseIf Clock.Compare(b, StringTable.GetString(7435), EmbeddedData.ReadInt32(12288) <> 0) = EmbeddedData.ReadInt32(12292) Then
                result = StringTable.GetString(23807)
            ElseIf Clock.Compare(b, StringTable.GetString(23774), EmbeddedData.ReadInt32(12296) <> 0) = EmbeddedData.ReadInt32(12300) Then
                result = StringTable.GetString(23657)
            ElseIf Clock.Compare(b, StringTable.GetString(23663), EmbeddedData.ReadInt32(12304) <> 0) = EmbeddedData.ReadInt32(12308) Then
                result = StringTable.GetString(23654)
            ElseIf Clock.Compare(b, StringTable.GetString(23783), EmbeddedData.ReadInt32(12312) <> 0) = EmbeddedData.ReadInt32(12316) Then
                result = StringTable.GetString(23783)
            ElseIf Clock.Compare(b, StringTable.GetString(23768), EmbeddedData.ReadInt32(12320) <> 0) = EmbeddedData.ReadInt32(12324) Then
                result = StringTable.GetString(23813)
            ElseIf Clock.Compare(b, StringTable.GetString(23759), EmbeddedData.ReadInt32(12328) <> 0) = EmbeddedData.ReadInt32(12332) Then
                result = StringTable.GetString(23663)
            ElseIf Clock.Compare(b, StringTable.GetString(23771), EmbeddedData.ReadInt32(12336) <> 0) = EmbeddedData.ReadInt32(12340) Then
                result = StringTable.GetString(23777)
            ElseIf Clock.Compare(b, StringTable.GetString(23744), EmbeddedData.ReadInt32(12344) <> 0) = EmbeddedData.ReadInt32(12348) Then
                result = StringTable.GetString(23798)
            ElseIf Clock.Compare(b, StringTable.GetString(23789), EmbeddedData.ReadInt32(12352) <> 0) = EmbeddedData.ReadInt32(12356) Then
                result = StringTable.GetString(23810)
            ElseIf Clock.Compare(b, StringTable.GetString(23798), EmbeddedData.ReadInt32(12360) <> 0) = EmbeddedData.ReadInt32(12364) Then
                result = StringTable.GetString(23804)
            ElseIf Clock.Compare(b, StringTable.GetString(23792), EmbeddedData.ReadInt32(12368) <> 0) = EmbeddedData.ReadInt32(12372) Then
                result = StringTable.GetString(23768)
            ElseIf Clock.Compare(b, StringTable.GetString(23756), EmbeddedData.ReadInt32(12376) <> 0) = EmbeddedData.ReadInt32(12380) Then
                result = StringTable.GetString(23771)
            ElseIf Clock.Compare(b, StringTable.GetString(23657), EmbeddedData.ReadInt32(12384) <> 0) = EmbeddedData.ReadInt32(12388) Then
                result = StringTable.GetString(23795)
            ElseIf Clock.Compare(b, StringTable.GetString(23654), EmbeddedData.ReadInt32(12392) <> 0) = EmbeddedData.ReadInt32(12396) Then
                result = StringTable.GetString(23795)
            ElseIf Clock.Compare(b, StringTable.GetString(22888), EmbeddedData.ReadInt32(12400) <> 0) = EmbeddedData.ReadInt32(12404) Then
                result = StringTable.GetString(2698)
            End If
            ' The return sits inside the Try, so the catch handles only failures that occur during
            ' lookup and assignment.
            Return result
        Catch ex As Exception
            ' The input and the value of result at the moment of failure go to the log together
            ' with the exception. Result is assigned only after GetString returns, so a failure in
            ' any test or read finds it still Nothing.
            ErrorLog.Report(ex, b, result)
            ' A bare Throw rethrows the same exception with its stack trace intact, so callers see
            ' the original failure point rather than this handler.
            Throw
        End Try
    End Function

End Class
