Partial Public NotInheritable Class KeyResolver
    ''' <summary>
    ''' Maps a key to its paired table string by testing the pairs in a fixed order, and the
    ''' first match wins. An input that matches no pair gives Nothing rather than an error, so
    ''' callers of this Object-typed result must handle Nothing as well as a matched value.
    ''' </summary>
    Private Shared Function Resolve7(key As String) As Object
        ' result starts as Nothing and keeps that value unless a branch assigns it, which is how a
        ' key with no matching pair comes back as Nothing. Declaring it before the Try also lets
        ' the Catch pass it to ErrorLog.Report.
        Dim result As Object = Nothing
        Try
            ' value is the string every branch compares, while key itself is what the Catch hands
            ' to the error log. Nothing here checks for a Nothing or empty key. Such a key goes
            ' straight into the first Clock.Compare call, and how that call handles it decides the
            ' outcome; any exception it raises goes to the Catch.
            Dim value As String = key

            ' Every branch has the same shape: one table string, a Boolean flag made from a
            ' stored integer being non-zero, and a second stored integer that the comparison
            ' result must equal. The stored integers sit four bytes apart, two per branch, so
            ' these 77 branches read offsets 9944 through 10556. A new branch needs its own
            ' pair of offsets rather than one already used here.
            If Clock.Compare(value, StringTable.GetString(23532), EmbeddedData.ReadInt32(9944) <> 0) = EmbeddedData.ReadInt32(9948) Then
                ' For a branch to be taken, Clock.Compare must return exactly the integer stored
                ' at the branch's second offset, given value, the table string and the flag. So a
                ' key equal to the table string does not by itself select the branch. The result
                ' string is looked up only after the test passes, so exactly one result lookup
                ' runs for a match and none for a miss.
                result = StringTable.GetString(23535)
            ElseIf Clock.Compare(value, StringTable.GetString(23538), EmbeddedData.ReadInt32(9952) <> 0) = EmbeddedData.ReadInt32(9956) Then
                ' Counting from 0 at the top, branch k reads its flag at 9944 + 8k and its
                ' expected value at 9948 + 8k. This is branch 1, so 9944 + 8 = 9952 and 9948 + 8 =
                ' 9956. The same arithmetic finds the stored integers for any branch when they
                ' have to be checked or changed.
                result = StringTable.GetString(23541)
            ElseIf Clock.Compare(value, StringTable.GetString(23696), EmbeddedData.ReadInt32(9960) <> 0) = EmbeddedData.ReadInt32(9964) Then
                ' Table string 23538 is both the key tested in the branch above and the result
                ' returned here. Many table strings in this method play both roles in different
                ' branches. A result is returned as it is, and nothing in this method feeds it
                ' back in as a new key.
                result = StringTable.GetString(23538)
            ElseIf Clock.Compare(value, StringTable.GetString(23535), EmbeddedData.ReadInt32(9968) <> 0) = EmbeddedData.ReadInt32(9972) Then
                result = StringTable.GetString(23669)
            ElseIf Clock.Compare(value, StringTable.GetString(23687), EmbeddedData.ReadInt32(9976) <> 0) = EmbeddedData.ReadInt32(9980) Then
                result = StringTable.GetString(23526)
            ElseIf Clock.Compare(value, StringTable.GetString(23508), EmbeddedData.ReadInt32(9984) <> 0) = EmbeddedData.ReadInt32(9988) Then
                ' The flag is True for any non-zero stored integer, such as 1 or -1, and False
                ' only for 0. Two data files that differ only in which non-zero value they store
                ' at an odd-numbered flag offset therefore behave the same. A changed expected
                ' value, by contrast, changes which Compare results select the branch.
                result = StringTable.GetString(23517)
            ElseIf Clock.Compare(value, StringTable.GetString(23711), EmbeddedData.ReadInt32(9992) <> 0) = EmbeddedData.ReadInt32(9996) Then
                result = StringTable.GetString(23523)
            ElseIf Clock.Compare(value, StringTable.GetString(23502), EmbeddedData.ReadInt32(10000) <> 0) = EmbeddedData.ReadInt32(10004) Then
                result = StringTable.GetString(23511)
            ElseIf Clock.Compare(value, StringTable.GetString(23729), EmbeddedData.ReadInt32(10008) <> 0) = EmbeddedData.ReadInt32(10012) Then
                result = StringTable.GetString(23681)
            ElseIf Clock.Compare(value, StringTable.GetString(23702), EmbeddedData.ReadInt32(10016) <> 0) = EmbeddedData.ReadInt32(10020) Then
                ' This is the tenth branch from the top. By the time it runs, the test has made
                ' ten Clock.Compare calls, ten key lookups and twenty integer reads. A key that
                ' matches nothing walks all 77 branches, which costs 77 compares, 77 key lookups
                ' and 154 reads before Nothing is returned, so keys that are matched often are
                ' cheapest near the top.
                result = StringTable.GetString(23520)
            ElseIf Clock.Compare(value, StringTable.GetString(23735), EmbeddedData.ReadInt32(10024) <> 0) = EmbeddedData.ReadInt32(10028) Then
                result = StringTable.GetString(23514)
            ElseIf Clock.Compare(value, StringTable.GetString(23529), EmbeddedData.ReadInt32(10032) <> 0) = EmbeddedData.ReadInt32(10036) Then
                result = StringTable.GetString(23690)
            ElseIf Clock.Compare(value, StringTable.GetString(23705), EmbeddedData.ReadInt32(10040) <> 0) = EmbeddedData.ReadInt32(10044) Then
                result = StringTable.GetString(23502)
            ElseIf Clock.Compare(value, StringTable.GetString(23678), EmbeddedData.ReadInt32(10048) <> 0) = EmbeddedData.ReadInt32(10052) Then
                result = StringTable.GetString(23505)
            ElseIf Clock.Compare(value, StringTable.GetString(23720), EmbeddedData.ReadInt32(10056) <> 0) = EmbeddedData.ReadInt32(10060) Then
                result = StringTable.GetString(23699)
            ElseIf Clock.Compare(value, StringTable.GetString(23505), EmbeddedData.ReadInt32(10064) <> 0) = EmbeddedData.ReadInt32(10068) Then
                result = StringTable.GetString(23702)
            ElseIf Clock.Compare(value, StringTable.GetString(23708), EmbeddedData.ReadInt32(10072) <> 0) = EmbeddedData.ReadInt32(10076) Then
                result = StringTable.GetString(23532)
            ElseIf Clock.Compare(value, StringTable.GetString(23684), EmbeddedData.ReadInt32(10080) <> 0) = EmbeddedData.ReadInt32(10084) Then
                result = StringTable.GetString(23508)
            ElseIf Clock.Compare(value, StringTable.GetString(23723), EmbeddedData.ReadInt32(10088) <> 0) = EmbeddedData.ReadInt32(10092) Then
                result = StringTable.GetString(23708)
            ElseIf Clock.Compare(value, StringTable.GetString(23699), EmbeddedData.ReadInt32(10096) <> 0) = EmbeddedData.ReadInt32(10100) Then
                ' Branch 19 reads offsets 9944 + 152 = 10096 and 10100. If a table lookup or
                ' integer read throws partway down, as here, the remaining branches are not tried.
                ' The exception leaves the If at once, so the Catch logs and rethrows rather than
                ' moving on to the next pair.
                result = StringTable.GetString(23529)
            ElseIf Clock.Compare(value, StringTable.GetString(23726), EmbeddedData.ReadInt32(10104) <> 0) = EmbeddedData.ReadInt32(10108) Then
                result = StringTable.GetString(23693)
            ElseIf Clock.Compare(value, StringTable.GetString(23690), EmbeddedData.ReadInt32(10112) <> 0) = EmbeddedData.ReadInt32(10116) Then
                result = StringTable.GetString(23684)
            ElseIf Clock.Compare(value, StringTable.GetString(23511), EmbeddedData.ReadInt32(10120) <> 0) = EmbeddedData.ReadInt32(10124) Then
                result = StringTable.GetString(23714)
            ElseIf Clock.Compare(value, StringTable.GetString(4843), EmbeddedData.ReadInt32(10128) <> 0) = EmbeddedData.ReadInt32(10132) Then
                ' Index 4843 lies far from the 235xx to 238xx block that most branches use. The
                ' index is the only link between a branch and its string, so moving or renumbering
                ' table entries changes what this branch tests and returns, even though the code
                ' stays the same. 4843 also appears later as a result.
                result = StringTable.GetString(23675)
            ElseIf Clock.Compare(value, StringTable.GetString(23669), EmbeddedData.ReadInt32(10136) <> 0) = EmbeddedData.ReadInt32(10140) Then
                result = StringTable.GetString(23666)
            ElseIf Clock.Compare(value, StringTable.GetString(23732), EmbeddedData.ReadInt32(10144) <> 0) = EmbeddedData.ReadInt32(10148) Then
                result = StringTable.GetString(23717)
            ElseIf Clock.Compare(value, StringTable.GetString(23681), EmbeddedData.ReadInt32(10152) <> 0) = EmbeddedData.ReadInt32(10156) Then
                result = StringTable.GetString(23672)
            ElseIf Clock.Compare(value, StringTable.GetString(4960), EmbeddedData.ReadInt32(10160) <> 0) = EmbeddedData.ReadInt32(10164) Then
                result = StringTable.GetString(23696)
            ElseIf Clock.Compare(value, StringTable.GetString(23693), EmbeddedData.ReadInt32(10168) <> 0) = EmbeddedData.ReadInt32(10172) Then
                result = StringTable.GetString(23711)
            ElseIf Clock.Compare(value, StringTable.GetString(23520), EmbeddedData.ReadInt32(10176) <> 0) = EmbeddedData.ReadInt32(10180) Then
                result = StringTable.GetString(23678)
            ElseIf Clock.Compare(value, StringTable.GetString(23717), EmbeddedData.ReadInt32(10184) <> 0) = EmbeddedData.ReadInt32(10188) Then
                result = StringTable.GetString(23705)
            ElseIf Clock.Compare(value, StringTable.GetString(23526), EmbeddedData.ReadInt32(10192) <> 0) = EmbeddedData.ReadInt32(10196) Then
                result = StringTable.GetString(23687)
            ElseIf Clock.Compare(value, StringTable.GetString(4840), EmbeddedData.ReadInt32(10200) <> 0) = EmbeddedData.ReadInt32(10204) Then
                ' This branch tests and returns the same index, 4840, so a match gives back the
                ' string that was looked up as the key. It does not return value itself, so any
                ' difference between value and that table string that Clock.Compare lets through
                ' does not reach the caller.
                result = StringTable.GetString(4840)
            ElseIf Clock.Compare(value, StringTable.GetString(23514), EmbeddedData.ReadInt32(10208) <> 0) = EmbeddedData.ReadInt32(10212) Then
                result = StringTable.GetString(15263)
            ElseIf Clock.Compare(value, StringTable.GetString(23541), EmbeddedData.ReadInt32(10216) <> 0) = EmbeddedData.ReadInt32(10220) Then
                result = StringTable.GetString(4960)
            ElseIf Clock.Compare(value, StringTable.GetString(23714), EmbeddedData.ReadInt32(10224) <> 0) = EmbeddedData.ReadInt32(10228) Then
                result = StringTable.GetString(23726)
            ElseIf Clock.Compare(value, StringTable.GetString(15263), EmbeddedData.ReadInt32(10232) <> 0) = EmbeddedData.ReadInt32(10236) Then
                result = StringTable.GetString(23720)
            ElseIf Clock.Compare(value, StringTable.GetString(23523), EmbeddedData.ReadInt32(10240) <> 0) = EmbeddedData.ReadInt32(10244) Then
                result = StringTable.GetString(23723)
            ElseIf Clock.Compare(value, StringTable.GetString(23666), EmbeddedData.ReadInt32(10248) <> 0) = EmbeddedData.ReadInt32(10252) Then
                result = StringTable.GetString(23732)
            ElseIf Clock.Compare(value, StringTable.GetString(23738), EmbeddedData.ReadInt32(10256) <> 0) = EmbeddedData.ReadInt32(10260) Then
                result = StringTable.GetString(23729)
            ElseIf Clock.Compare(value, StringTable.GetString(23517), EmbeddedData.ReadInt32(10264) <> 0) = EmbeddedData.ReadInt32(10268) Then
                result = StringTable.GetString(23735)
            ElseIf Clock.Compare(value, StringTable.GetString(23672), EmbeddedData.ReadInt32(10272) <> 0) = EmbeddedData.ReadInt32(10276) Then
                result = StringTable.GetString(4843)
            ElseIf Clock.Compare(value, StringTable.GetString(23675), EmbeddedData.ReadInt32(10280) <> 0) = EmbeddedData.ReadInt32(10284) Then
                result = StringTable.GetString(23738)
            ElseIf Clock.Compare(value, StringTable.GetString(23783), EmbeddedData.ReadInt32(10288) <> 0) = EmbeddedData.ReadInt32(10292) Then
                result = StringTable.GetString(23741)
            ElseIf Clock.Compare(value, StringTable.GetString(23744), EmbeddedData.ReadInt32(10296) <> 0) = EmbeddedData.ReadInt32(10300) Then
                result = StringTable.GetString(23747)
            ElseIf Clock.Compare(value, StringTable.GetString(23801), EmbeddedData.ReadInt32(10304) <> 0) = EmbeddedData.ReadInt32(10308) Then
                result = StringTable.GetString(23753)
            ElseIf Clock.Compare(value, StringTable.GetString(23765), EmbeddedData.ReadInt32(10312) <> 0) = EmbeddedData.ReadInt32(10316) Then
                result = StringTable.GetString(23759)
            ElseIf Clock.Compare(value, StringTable.GetString(8258), EmbeddedData.ReadInt32(10320) <> 0) = EmbeddedData.ReadInt32(10324) Then
                ' This is branch 47, and 9944 + 8 × 47 gives its offsets of 10320 and 10324. Index
                ' 8258 is tested here and returned four branches later. Index 7435 is returned
                ' here and tested as a key seven branches later. Swapping the two indexes in one
                ' place would therefore shift results in another branch too.
                result = StringTable.GetString(7435)
            ElseIf Clock.Compare(value, StringTable.GetString(23786), EmbeddedData.ReadInt32(10328) <> 0) = EmbeddedData.ReadInt32(10332) Then
                result = StringTable.GetString(23765)
            ElseIf Clock.Compare(value, StringTable.GetString(23759), EmbeddedData.ReadInt32(10336) <> 0) = EmbeddedData.ReadInt32(10340) Then
                result = StringTable.GetString(23660)
            ElseIf Clock.Compare(value, StringTable.GetString(23813), EmbeddedData.ReadInt32(10344) <> 0) = EmbeddedData.ReadInt32(10348) Then
                result = StringTable.GetString(8258)
            ElseIf Clock.Compare(value, StringTable.GetString(23663), EmbeddedData.ReadInt32(10352) <> 0) = EmbeddedData.ReadInt32(10356) Then
                result = StringTable.GetString(23750)
            ElseIf Clock.Compare(value, StringTable.GetString(23792), EmbeddedData.ReadInt32(10360) <> 0) = EmbeddedData.ReadInt32(10364) Then
                result = StringTable.GetString(23756)
            ElseIf Clock.Compare(value, StringTable.GetString(23810), EmbeddedData.ReadInt32(10368) <> 0) = EmbeddedData.ReadInt32(10372) Then
                result = StringTable.GetString(23780)
            ElseIf Clock.Compare(value, StringTable.GetString(23789), EmbeddedData.ReadInt32(10376) <> 0) = EmbeddedData.ReadInt32(10380) Then
                result = StringTable.GetString(23651)
            ElseIf Clock.Compare(value, StringTable.GetString(7435), EmbeddedData.ReadInt32(10384) <> 0) = EmbeddedData.ReadInt32(10388) Then
                result = StringTable.GetString(23786)
            ElseIf Clock.Compare(value, StringTable.GetString(23771), EmbeddedData.ReadInt32(10392) <> 0) = EmbeddedData.ReadInt32(10396) Then
                result = StringTable.GetString(23792)
            ElseIf Clock.Compare(value, StringTable.GetString(23777), EmbeddedData.ReadInt32(10400) <> 0) = EmbeddedData.ReadInt32(10404) Then
                result = StringTable.GetString(23789)
            ElseIf Clock.Compare(value, StringTable.GetString(23798), EmbeddedData.ReadInt32(10408) <> 0) = EmbeddedData.ReadInt32(10412) Then
                result = StringTable.GetString(23762)
            ElseIf Clock.Compare(value, StringTable.GetString(23657), EmbeddedData.ReadInt32(10416) <> 0) = EmbeddedData.ReadInt32(10420) Then
                result = StringTable.GetString(23744)
            ElseIf Clock.Compare(value, StringTable.GetString(23750), EmbeddedData.ReadInt32(10424) <> 0) = EmbeddedData.ReadInt32(10428) Then
                result = StringTable.GetString(23801)
            ElseIf Clock.Compare(value, StringTable.GetString(23804), EmbeddedData.ReadInt32(10432) <> 0) = EmbeddedData.ReadInt32(10436) Then
                result = StringTable.GetString(23774)
            ElseIf Clock.Compare(value, StringTable.GetString(23651), EmbeddedData.ReadInt32(10440) <> 0) = EmbeddedData.ReadInt32(10444) Then
                result = StringTable.GetString(23807)
            ElseIf Clock.Compare(value, StringTable.GetString(23741), EmbeddedData.ReadInt32(10448) <> 0) = EmbeddedData.ReadInt32(10452) Then
                result = StringTable.GetString(23657)
            ElseIf Clock.Compare(value, StringTable.GetString(23807), EmbeddedData.ReadInt32(10456) <> 0) = EmbeddedData.ReadInt32(10460) Then
                result = StringTable.GetString(23654)
            ElseIf Clock.Compare(value, StringTable.GetString(23762), EmbeddedData.ReadInt32(10464) <> 0) = EmbeddedData.ReadInt32(10468) Then
                result = StringTable.GetString(23783)
            ElseIf Clock.Compare(value, StringTable.GetString(23774), EmbeddedData.ReadInt32(10472) <> 0) = EmbeddedData.ReadInt32(10476) Then
                result = StringTable.GetString(23813)
            ElseIf Clock.Compare(value, StringTable.GetString(23780), EmbeddedData.ReadInt32(10480) <> 0) = EmbeddedData.ReadInt32(10484) Then
                result = StringTable.GetString(23663)
            ElseIf Clock.Compare(value, StringTable.GetString(23753), EmbeddedData.ReadInt32(10488) <> 0) = EmbeddedData.ReadInt32(10492) Then
                result = StringTable.GetString(23777)
            ElseIf Clock.Compare(value, StringTable.GetString(23768), EmbeddedData.ReadInt32(10496) <> 0) = EmbeddedData.ReadInt32(10500) Then
                result = StringTable.GetString(23798)
            ElseIf Clock.Compare(value, StringTable.GetString(23747), EmbeddedData.ReadInt32(10504) <> 0) = EmbeddedData.ReadInt32(10508) Then
                result = StringTable.GetString(23810)
            ElseIf Clock.Compare(value, StringTable.GetString(23654), EmbeddedData.ReadInt32(10512) <> 0) = EmbeddedData.ReadInt32(10516) Then
                ' Index 23654 is tested here with offsets 10512 and 10516, and it is tested again
                ' four branches later with 10544 and 10548. Because the first match wins, the
                ' later test runs only for a value that failed this one. Each test has its own
                ' flag and expected value, so the two can still give different outcomes for the
                ' same key.
                result = StringTable.GetString(23804)
            ElseIf Clock.Compare(value, StringTable.GetString(23795), EmbeddedData.ReadInt32(10520) <> 0) = EmbeddedData.ReadInt32(10524) Then
                result = StringTable.GetString(23768)
            ElseIf Clock.Compare(value, StringTable.GetString(23660), EmbeddedData.ReadInt32(10528) <> 0) = EmbeddedData.ReadInt32(10532) Then
                result = StringTable.GetString(23771)
            ElseIf Clock.Compare(value, StringTable.GetString(23756), EmbeddedData.ReadInt32(10536) <> 0) = EmbeddedData.ReadInt32(10540) Then
                result = StringTable.GetString(23795)
            ElseIf Clock.Compare(value, StringTable.GetString(23654), EmbeddedData.ReadInt32(10544) <> 0) = EmbeddedData.ReadInt32(10548) Then
                ' This branch is reached only after the earlier test of index 23654 has failed.
                ' Its result, 23795, is also returned one branch above for a different table
                ' string. A caller that receives this result cannot tell from it alone which pair
                ' matched.
                result = StringTable.GetString(23795)
            ElseIf Clock.Compare(value, StringTable.GetString(22888), EmbeddedData.ReadInt32(10552) <> 0) = EmbeddedData.ReadInt32(10556) Then
                ' This is the last branch, branch 76, at offsets 9944 + 608 = 10552 and 10556, the
                ' end of the range read by this method. Its key, 22888, and its result, 2698, come
                ' from outside the index blocks used above. If this test also fails, control
                ' leaves the If with result still Nothing, and Nothing is returned.
                result = StringTable.GetString(2698)
            End If

            ' Nothing when no pair matched, otherwise the string from the first matching
            ' branch.
            Return result
        Catch ex As Exception
            ' At this point result is always Nothing. It is set only as the last statement of
            ' a matching branch, and nothing after that inside the Try can throw, so the log
            ' gets the key with an empty result.
            ErrorLog.Report(ex, key, result)
            ' A bare Throw rethrows the same exception with its original stack trace, so
            ' callers still see the failure after it is logged. This method never swallows an
            ' error.
            Throw
        End Try
    End Function

End Class
