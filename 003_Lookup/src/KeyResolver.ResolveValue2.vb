Partial Public NotInheritable Class KeyResolver

    ''' <summary>
    ''' Maps a key to its paired code by testing 77 fixed pairs in turn. A key that matches none
    ''' returns Nothing, not an empty string. The return type is Object, so callers must check for
    ''' Nothing before using the value as a String.
    ''' </summary>
    Private Shared Function ResolveValue2(ByVal key As String) As Object
        ' Starting at Nothing is what produces the no-match result. The If chain has no Else, so
        ' when none of the 77 tests passes, nothing is assigned and this initial value is
        ' returned. It is also the value handed to the error log if a read or comparison throws.
        Dim result As Object = Nothing
        ' The Try spans every table read and comparison, including the argument reads of branches
        ' that are tested and fail. An exception from StringTable, EmbeddedData or Clock at any
        ' branch ends the search there, so later branches are not tried. The exception is reported
        ' and rethrown rather than turned into a Nothing result.
        Try
            ' value is never reassigned, so each comparison receives the string the caller passed,
            ' while key itself is used for the log entry in the handler. A Nothing key goes to
            ' CompareValues as it is, because this method does no check of its own.
            Dim value As String = key
            ' Each branch reads two Int32 values at consecutive 4-byte offsets. The third argument
            ' is True for any nonzero value at the first offset, and the branch matches only when
            ' the comparison returns exactly the value at the second. Branch n uses offsets 10560
            ' + 8n and 10564 + 8n, so the last branch (n = 76) reads 11168 and 11172.
            If Clock.CompareValues(value, StringTable.GetString(23705), EmbeddedData.ReadInt32(10560) <> 0) = EmbeddedData.ReadInt32(10564) Then
                ' Branches are tested from top to bottom and the first match wins. When two
                ' branches share a key table index, only the earlier one can take effect, so
                ' reordering branches changes the result for such keys.
                result = StringTable.GetString(23535)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23696), EmbeddedData.ReadInt32(10568) <> 0) = EmbeddedData.ReadInt32(10572) Then
                ' VB evaluates ElseIf conditions only until one is true, so a key that matches
                ' branch n costs n + 1 comparisons, each with one StringTable read and two
                ' EmbeddedData reads. A key matching here stops after two. A key that matches
                ' nothing costs all 77 comparisons and 231 reads, and nothing in this method
                ' caches them between calls.
                result = StringTable.GetString(23541)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23702), EmbeddedData.ReadInt32(10576) <> 0) = EmbeddedData.ReadInt32(10580) Then
                ' The result index of one branch is often the key index of another. Here the third
                ' branch yields index 23538, which is the key index of the branch reading offsets
                ' 10864 and 10868. If that test passes, it returns 23732 rather than 23702, so
                ' feeding a result back in does not undo the lookup.
                result = StringTable.GetString(23538)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23520), EmbeddedData.ReadInt32(10584) <> 0) = EmbeddedData.ReadInt32(10588) Then
                ' Key indices are neither sorted nor ordered by their results, so a key's table
                ' index does not show where it sits in the chain or how many comparisons it costs.
                ' Index 23520 is tested fourth.
                result = StringTable.GetString(23669)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23678), EmbeddedData.ReadInt32(10592) <> 0) = EmbeddedData.ReadInt32(10596) Then
                result = StringTable.GetString(23526)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23535), EmbeddedData.ReadInt32(10600) <> 0) = EmbeddedData.ReadInt32(10604) Then
                ' This branch's key index, 23535, is the result index of the first branch. The
                ' first branch's output, passed back in, reaches this test and, if it passes,
                ' returns 23517.
                result = StringTable.GetString(23517)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23687), EmbeddedData.ReadInt32(10608) <> 0) = EmbeddedData.ReadInt32(10612) Then
                result = StringTable.GetString(23523)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23684), EmbeddedData.ReadInt32(10616) <> 0) = EmbeddedData.ReadInt32(10620) Then
                result = StringTable.GetString(23511)
            ElseIf Clock.CompareValues(value, StringTable.GetString(4840), EmbeddedData.ReadInt32(10624) <> 0) = EmbeddedData.ReadInt32(10628) Then
                ' Most of the pairs draw on indices between 23502 and 23813. This branch's key is
                ' 4840, and other branches use 4843, 4960, 7435, 8258, 15263, 22888 and 2698, so
                ' the pairs do not occupy one contiguous block of the table.
                result = StringTable.GetString(23681)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23669), EmbeddedData.ReadInt32(10632) <> 0) = EmbeddedData.ReadInt32(10636) Then
                ' Together with the branch at offsets 10584 and 10588 this forms a two-way pair.
                ' 23520 gives 23669 and 23669 gives 23520, each direction holding only when its
                ' own comparison passes.
                result = StringTable.GetString(23520)
            ElseIf Clock.CompareValues(value, StringTable.GetString(15263), EmbeddedData.ReadInt32(10640) <> 0) = EmbeddedData.ReadInt32(10644) Then
                result = StringTable.GetString(23514)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23502), EmbeddedData.ReadInt32(10648) <> 0) = EmbeddedData.ReadInt32(10652) Then
                ' Six branches form a longer cycle by result index. 23502 gives 23690 here, 23690
                ' gives 15263 at offsets 10824 and 10828, 15263 gives 23514 at 10640 and 10644,
                ' and 23514 gives 23687 at 10808 and 10812. Then 23687 gives 23523 at 10608 and
                ' 10612, and 23523 gives 23502 at 10656 and 10660. Each step holds only when that
                ' branch's comparison passes.
                result = StringTable.GetString(23690)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23523), EmbeddedData.ReadInt32(10656) <> 0) = EmbeddedData.ReadInt32(10660) Then
                result = StringTable.GetString(23502)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23711), EmbeddedData.ReadInt32(10664) <> 0) = EmbeddedData.ReadInt32(10668) Then
                result = StringTable.GetString(23505)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23541), EmbeddedData.ReadInt32(10672) <> 0) = EmbeddedData.ReadInt32(10676) Then
                result = StringTable.GetString(23699)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23529), EmbeddedData.ReadInt32(10680) <> 0) = EmbeddedData.ReadInt32(10684) Then
                result = StringTable.GetString(23702)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23723), EmbeddedData.ReadInt32(10688) <> 0) = EmbeddedData.ReadInt32(10692) Then
                result = StringTable.GetString(23532)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23693), EmbeddedData.ReadInt32(10696) <> 0) = EmbeddedData.ReadInt32(10700) Then
                result = StringTable.GetString(23508)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23714), EmbeddedData.ReadInt32(10704) <> 0) = EmbeddedData.ReadInt32(10708) Then
                result = StringTable.GetString(23708)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23526), EmbeddedData.ReadInt32(10712) <> 0) = EmbeddedData.ReadInt32(10716) Then
                result = StringTable.GetString(23529)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23726), EmbeddedData.ReadInt32(10720) <> 0) = EmbeddedData.ReadInt32(10724) Then
                result = StringTable.GetString(23693)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23672), EmbeddedData.ReadInt32(10728) <> 0) = EmbeddedData.ReadInt32(10732) Then
                result = StringTable.GetString(23684)
            ElseIf Clock.CompareValues(value, StringTable.GetString(4960), EmbeddedData.ReadInt32(10736) <> 0) = EmbeddedData.ReadInt32(10740) Then
                ' Index 4960 starts an eleven-step cycle by result index that mixes low and high
                ' indices. It runs 4960, 23714, 23708, 23735, 23666, 23723, 23532, 23738, 4843,
                ' 23720, 23717 and back to 4960, and each step is taken only if its comparison
                ' passes.
                result = StringTable.GetString(23714)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23517), EmbeddedData.ReadInt32(10744) <> 0) = EmbeddedData.ReadInt32(10748) Then
                result = StringTable.GetString(23675)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23735), EmbeddedData.ReadInt32(10752) <> 0) = EmbeddedData.ReadInt32(10756) Then
                result = StringTable.GetString(23666)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23720), EmbeddedData.ReadInt32(10760) <> 0) = EmbeddedData.ReadInt32(10764) Then
                result = StringTable.GetString(23717)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23508), EmbeddedData.ReadInt32(10768) <> 0) = EmbeddedData.ReadInt32(10772) Then
                result = StringTable.GetString(23672)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23511), EmbeddedData.ReadInt32(10776) <> 0) = EmbeddedData.ReadInt32(10780) Then
                result = StringTable.GetString(23696)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23732), EmbeddedData.ReadInt32(10784) <> 0) = EmbeddedData.ReadInt32(10788) Then
                result = StringTable.GetString(23711)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23675), EmbeddedData.ReadInt32(10792) <> 0) = EmbeddedData.ReadInt32(10796) Then
                result = StringTable.GetString(23678)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23729), EmbeddedData.ReadInt32(10800) <> 0) = EmbeddedData.ReadInt32(10804) Then
                result = StringTable.GetString(23705)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23514), EmbeddedData.ReadInt32(10808) <> 0) = EmbeddedData.ReadInt32(10812) Then
                result = StringTable.GetString(23687)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23505), EmbeddedData.ReadInt32(10816) <> 0) = EmbeddedData.ReadInt32(10820) Then
                result = StringTable.GetString(4840)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23690), EmbeddedData.ReadInt32(10824) <> 0) = EmbeddedData.ReadInt32(10828) Then
                result = StringTable.GetString(15263)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23717), EmbeddedData.ReadInt32(10832) <> 0) = EmbeddedData.ReadInt32(10836) Then
                result = StringTable.GetString(4960)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23699), EmbeddedData.ReadInt32(10840) <> 0) = EmbeddedData.ReadInt32(10844) Then
                result = StringTable.GetString(23726)
            ElseIf Clock.CompareValues(value, StringTable.GetString(4843), EmbeddedData.ReadInt32(10848) <> 0) = EmbeddedData.ReadInt32(10852) Then
                result = StringTable.GetString(23720)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23666), EmbeddedData.ReadInt32(10856) <> 0) = EmbeddedData.ReadInt32(10860) Then
                result = StringTable.GetString(23723)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23538), EmbeddedData.ReadInt32(10864) <> 0) = EmbeddedData.ReadInt32(10868) Then
                result = StringTable.GetString(23732)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23681), EmbeddedData.ReadInt32(10872) <> 0) = EmbeddedData.ReadInt32(10876) Then
                result = StringTable.GetString(23729)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23708), EmbeddedData.ReadInt32(10880) <> 0) = EmbeddedData.ReadInt32(10884) Then
                result = StringTable.GetString(23735)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23738), EmbeddedData.ReadInt32(10888) <> 0) = EmbeddedData.ReadInt32(10892) Then
                result = StringTable.GetString(4843)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23532), EmbeddedData.ReadInt32(10896) <> 0) = EmbeddedData.ReadInt32(10900) Then
                result = StringTable.GetString(23738)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23786), EmbeddedData.ReadInt32(10904) <> 0) = EmbeddedData.ReadInt32(10908) Then
                ' From here on the key and result indices form a separate set. None of the indices
                ' used by the first 43 branches appears in this branch or any later one, so a
                ' chain of results that starts in one group stays in that group by index.
                result = StringTable.GetString(23741)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23663), EmbeddedData.ReadInt32(10912) <> 0) = EmbeddedData.ReadInt32(10916) Then
                result = StringTable.GetString(23747)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23759), EmbeddedData.ReadInt32(10920) <> 0) = EmbeddedData.ReadInt32(10924) Then
                result = StringTable.GetString(23753)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23801), EmbeddedData.ReadInt32(10928) <> 0) = EmbeddedData.ReadInt32(10932) Then
                result = StringTable.GetString(23759)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23762), EmbeddedData.ReadInt32(10936) <> 0) = EmbeddedData.ReadInt32(10940) Then
                ' A chain by result index runs through lower indices. 23762 gives 7435 here, 7435
                ' gives 23810 at offsets 11120 and 11124, 23810 gives 8258 at 10960 and 10964, and
                ' 8258 gives 23660 at 10952 and 10956.
                result = StringTable.GetString(7435)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23756), EmbeddedData.ReadInt32(10944) <> 0) = EmbeddedData.ReadInt32(10948) Then
                result = StringTable.GetString(23765)
            ElseIf Clock.CompareValues(value, StringTable.GetString(8258), EmbeddedData.ReadInt32(10952) <> 0) = EmbeddedData.ReadInt32(10956) Then
                result = StringTable.GetString(23660)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23810), EmbeddedData.ReadInt32(10960) <> 0) = EmbeddedData.ReadInt32(10964) Then
                result = StringTable.GetString(8258)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23744), EmbeddedData.ReadInt32(10968) <> 0) = EmbeddedData.ReadInt32(10972) Then
                result = StringTable.GetString(23750)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23813), EmbeddedData.ReadInt32(10976) <> 0) = EmbeddedData.ReadInt32(10980) Then
                result = StringTable.GetString(23756)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23741), EmbeddedData.ReadInt32(10984) <> 0) = EmbeddedData.ReadInt32(10988) Then
                result = StringTable.GetString(23780)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23651), EmbeddedData.ReadInt32(10992) <> 0) = EmbeddedData.ReadInt32(10996) Then
                ' Key and result indices are the same here, 23651. A key that matches this branch
                ' gets back the string read from its own key index, so in a chain of lookups this
                ' entry stays where it is.
                result = StringTable.GetString(23651)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23657), EmbeddedData.ReadInt32(11000) <> 0) = EmbeddedData.ReadInt32(11004) Then
                result = StringTable.GetString(23786)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23789), EmbeddedData.ReadInt32(11008) <> 0) = EmbeddedData.ReadInt32(11012) Then
                result = StringTable.GetString(23792)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23753), EmbeddedData.ReadInt32(11016) <> 0) = EmbeddedData.ReadInt32(11020) Then
                result = StringTable.GetString(23789)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23807), EmbeddedData.ReadInt32(11024) <> 0) = EmbeddedData.ReadInt32(11028) Then
                result = StringTable.GetString(23762)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23660), EmbeddedData.ReadInt32(11032) <> 0) = EmbeddedData.ReadInt32(11036) Then
                result = StringTable.GetString(23744)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23777), EmbeddedData.ReadInt32(11040) <> 0) = EmbeddedData.ReadInt32(11044) Then
                result = StringTable.GetString(23801)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23747), EmbeddedData.ReadInt32(11048) <> 0) = EmbeddedData.ReadInt32(11052) Then
                result = StringTable.GetString(23774)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23804), EmbeddedData.ReadInt32(11056) <> 0) = EmbeddedData.ReadInt32(11060) Then
                result = StringTable.GetString(23807)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23780), EmbeddedData.ReadInt32(11064) <> 0) = EmbeddedData.ReadInt32(11068) Then
                result = StringTable.GetString(23657)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23783), EmbeddedData.ReadInt32(11072) <> 0) = EmbeddedData.ReadInt32(11076) Then
                result = StringTable.GetString(23654)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23771), EmbeddedData.ReadInt32(11080) <> 0) = EmbeddedData.ReadInt32(11084) Then
                result = StringTable.GetString(23783)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23765), EmbeddedData.ReadInt32(11088) <> 0) = EmbeddedData.ReadInt32(11092) Then
                result = StringTable.GetString(23813)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23798), EmbeddedData.ReadInt32(11096) <> 0) = EmbeddedData.ReadInt32(11100) Then
                result = StringTable.GetString(23663)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23792), EmbeddedData.ReadInt32(11104) <> 0) = EmbeddedData.ReadInt32(11108) Then
                result = StringTable.GetString(23777)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23654), EmbeddedData.ReadInt32(11112) <> 0) = EmbeddedData.ReadInt32(11116) Then
                ' Key index 23654 is tested again near the end, with offsets 11160 and 11164
                ' instead of 11112 and 11116. Because the flag and expected value come from
                ' different offsets, the two tests can give different outcomes. A key matching
                ' here returns 23798, while one that fails here and passes the later test returns
                ' 23795.
                result = StringTable.GetString(23798)
            ElseIf Clock.CompareValues(value, StringTable.GetString(7435), EmbeddedData.ReadInt32(11120) <> 0) = EmbeddedData.ReadInt32(11124) Then
                result = StringTable.GetString(23810)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23795), EmbeddedData.ReadInt32(11128) <> 0) = EmbeddedData.ReadInt32(11132) Then
                result = StringTable.GetString(23804)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23750), EmbeddedData.ReadInt32(11136) <> 0) = EmbeddedData.ReadInt32(11140) Then
                result = StringTable.GetString(23768)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23774), EmbeddedData.ReadInt32(11144) <> 0) = EmbeddedData.ReadInt32(11148) Then
                result = StringTable.GetString(23771)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23768), EmbeddedData.ReadInt32(11152) <> 0) = EmbeddedData.ReadInt32(11156) Then
                ' With the branch below, this makes two keys, 23768 and 23654, that resolve to
                ' result index 23795. Results are therefore not unique, and a result cannot be
                ' traced back to a single key.
                result = StringTable.GetString(23795)
            ElseIf Clock.CompareValues(value, StringTable.GetString(23654), EmbeddedData.ReadInt32(11160) <> 0) = EmbeddedData.ReadInt32(11164) Then
                ' Reached only after the test for index 23654 at offsets 11112 and 11116 has
                ' failed. It passes only if CompareValues, given the flag from offset 11160,
                ' returns the value stored at 11164.
                result = StringTable.GetString(23795)
            ElseIf Clock.CompareValues(value, StringTable.GetString(22888), EmbeddedData.ReadInt32(11168) <> 0) = EmbeddedData.ReadInt32(11172) Then
                ' The last pair stands outside the index chains. 22888 is not the result index of
                ' any other branch, and 2698 is not the key index of any branch. A key that fails
                ' this test too leaves result at Nothing.
                result = StringTable.GetString(2698)
            End If
            ' Reached both on a match and on no match. Nothing means the key is not in the table.
            Return result
        Catch ex As Exception
            ' Every call that can throw runs before an assignment to result completes, so result
            ' is still Nothing whenever this line runs. The key is the part of the log entry that
            ' identifies the failing lookup.
            ErrorLog.Report(ex, key, result)
            ' A bare Throw rethrows the same exception with its original stack trace, so callers
            ' see where the lookup failed rather than this line.
            Throw
        End Try
    End Function

End Class
