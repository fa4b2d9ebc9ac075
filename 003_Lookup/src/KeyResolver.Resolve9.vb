Partial Public NotInheritable Class KeyResolver

    ''' <summary>
    ''' Maps a coded key to its replacement text through one chain of 77 branches, tested top to
    ''' bottom. It returns Nothing when no branch matches. The first matching branch wins and no
    ''' later branch is tried, so moving a branch can change what a key returns.
    ''' </summary>
    Private Shared Function Resolve9(ByVal value As String) As Object
        ' This starts as Nothing and is set only by the final assignment in a matching branch.
        ' It is therefore Nothing on a miss, and also in the catch block, because every call
        ' that can throw runs before that assignment finishes.
        Dim result As Object = Nothing
        ' All table reads and every Compare call sit inside this one Try, so no branch handles its
        ' own failure. If GetString, ReadInt32 or Compare throws while branch n is being tested,
        ' branches after n are never tried for that call. Control goes straight to the handler
        ' below, even when a later branch would have matched the key.
        Try
            ' The parameter value is never reassigned, so the error log always receives the
            ' argument exactly as the caller passed it.
            Dim key As String = value
            ' Each branch reads its own pair of stored integers. The first becomes the Boolean
            ' third argument of Compare, and any nonzero value counts as True. The second is
            ' the result Compare must return for the branch to match. The offsets advance by 8
            ' per branch, so branch n (counting from 0) reads 13024 + 8n and 13028 + 8n. For
            ' example, branch 1 reads 13032 and 13036, and branch 76 reads 13632 and 13636. A
            ' branch added or moved needs its own pair of offsets.
            If Clock.Compare(key, StringTable.GetString(23526), EmbeddedData.ReadInt32(13024) <> 0) = EmbeddedData.ReadInt32(13028) Then
                ' Branch 0 runs its steps in a fixed order. It fetches the comparison text, reads
                ' the flag at 13024, calls Compare, and only then reads the expected integer at
                ' 13028, because Visual Basic evaluates the left operand of = before the right.
                ' The replacement text is fetched only after the test passes, so a branch that
                ' does not match never reads its result string.
                result = StringTable.GetString(23535)
            ElseIf Clock.Compare(key, StringTable.GetString(23678), EmbeddedData.ReadInt32(13032) <> 0) = EmbeddedData.ReadInt32(13036) Then
                result = StringTable.GetString(23541)
            ElseIf Clock.Compare(key, StringTable.GetString(23681), EmbeddedData.ReadInt32(13040) <> 0) = EmbeddedData.ReadInt32(13044) Then
                result = StringTable.GetString(23538)
            ElseIf Clock.Compare(key, StringTable.GetString(23705), EmbeddedData.ReadInt32(13048) <> 0) = EmbeddedData.ReadInt32(13052) Then
                result = StringTable.GetString(23669)
            ElseIf Clock.Compare(key, StringTable.GetString(23696), EmbeddedData.ReadInt32(13056) <> 0) = EmbeddedData.ReadInt32(13060) Then
                ' Branch 4 returns the text at index 23526, which is the same index branch 0
                ' passes to Compare. An index can act as a comparison text in one branch and as a
                ' result in another. Changing the string stored at such an index therefore changes
                ' two branches at once.
                result = StringTable.GetString(23526)
            ElseIf Clock.Compare(key, StringTable.GetString(23520), EmbeddedData.ReadInt32(13064) <> 0) = EmbeddedData.ReadInt32(13068) Then
                result = StringTable.GetString(23517)
            ElseIf Clock.Compare(key, StringTable.GetString(23723), EmbeddedData.ReadInt32(13072) <> 0) = EmbeddedData.ReadInt32(13076) Then
                result = StringTable.GetString(23523)
            ElseIf Clock.Compare(key, StringTable.GetString(23517), EmbeddedData.ReadInt32(13080) <> 0) = EmbeddedData.ReadInt32(13084) Then
                result = StringTable.GetString(23511)
            ElseIf Clock.Compare(key, StringTable.GetString(23732), EmbeddedData.ReadInt32(13088) <> 0) = EmbeddedData.ReadInt32(13092) Then
                result = StringTable.GetString(23681)
            ElseIf Clock.Compare(key, StringTable.GetString(23687), EmbeddedData.ReadInt32(13096) <> 0) = EmbeddedData.ReadInt32(13100) Then
                result = StringTable.GetString(23520)
            ElseIf Clock.Compare(key, StringTable.GetString(23538), EmbeddedData.ReadInt32(13104) <> 0) = EmbeddedData.ReadInt32(13108) Then
                ' The cost of a lookup grows with how deep its branch sits. A key that reaches
                ' branch 10 has already failed ten tests, each with one GetString, one Compare and
                ' two ReadInt32 calls. A match here therefore costs 11 Compare calls, 22 integer
                ' reads and 12 string fetches, counting this result. A key that misses every
                ' branch costs 77 Compare calls, 154 integer reads and 77 string fetches, with no
                ' result fetch.
                result = StringTable.GetString(23514)
            ElseIf Clock.Compare(key, StringTable.GetString(23729), EmbeddedData.ReadInt32(13112) <> 0) = EmbeddedData.ReadInt32(13116) Then
                result = StringTable.GetString(23690)
            ElseIf Clock.Compare(key, StringTable.GetString(23672), EmbeddedData.ReadInt32(13120) <> 0) = EmbeddedData.ReadInt32(13124) Then
                result = StringTable.GetString(23502)
            ElseIf Clock.Compare(key, StringTable.GetString(23735), EmbeddedData.ReadInt32(13128) <> 0) = EmbeddedData.ReadInt32(13132) Then
                result = StringTable.GetString(23505)
            ElseIf Clock.Compare(key, StringTable.GetString(23693), EmbeddedData.ReadInt32(13136) <> 0) = EmbeddedData.ReadInt32(13140) Then
                result = StringTable.GetString(23699)
            ElseIf Clock.Compare(key, StringTable.GetString(23535), EmbeddedData.ReadInt32(13144) <> 0) = EmbeddedData.ReadInt32(13148) Then
                ' Branch 15 tests the text at index 23535, the same index branch 0 returns. Reuse
                ' runs in both directions along the chain, so a result index may be tested again
                ' as a key either before or after the branch that returns it.
                result = StringTable.GetString(23702)
            ElseIf Clock.Compare(key, StringTable.GetString(23711), EmbeddedData.ReadInt32(13152) <> 0) = EmbeddedData.ReadInt32(13156) Then
                result = StringTable.GetString(23532)
            ElseIf Clock.Compare(key, StringTable.GetString(23511), EmbeddedData.ReadInt32(13160) <> 0) = EmbeddedData.ReadInt32(13164) Then
                result = StringTable.GetString(23508)
            ElseIf Clock.Compare(key, StringTable.GetString(23726), EmbeddedData.ReadInt32(13168) <> 0) = EmbeddedData.ReadInt32(13172) Then
                result = StringTable.GetString(23708)
            ElseIf Clock.Compare(key, StringTable.GetString(23684), EmbeddedData.ReadInt32(13176) <> 0) = EmbeddedData.ReadInt32(13180) Then
                result = StringTable.GetString(23529)
            ElseIf Clock.Compare(key, StringTable.GetString(23514), EmbeddedData.ReadInt32(13184) <> 0) = EmbeddedData.ReadInt32(13188) Then
                result = StringTable.GetString(23693)
            ElseIf Clock.Compare(key, StringTable.GetString(23720), EmbeddedData.ReadInt32(13192) <> 0) = EmbeddedData.ReadInt32(13196) Then
                result = StringTable.GetString(23684)
            ElseIf Clock.Compare(key, StringTable.GetString(23523), EmbeddedData.ReadInt32(13200) <> 0) = EmbeddedData.ReadInt32(13204) Then
                result = StringTable.GetString(23714)
            ElseIf Clock.Compare(key, StringTable.GetString(23738), EmbeddedData.ReadInt32(13208) <> 0) = EmbeddedData.ReadInt32(13212) Then
                result = StringTable.GetString(23675)
            ElseIf Clock.Compare(key, StringTable.GetString(23690), EmbeddedData.ReadInt32(13216) <> 0) = EmbeddedData.ReadInt32(13220) Then
                result = StringTable.GetString(23666)
            ElseIf Clock.Compare(key, StringTable.GetString(23699), EmbeddedData.ReadInt32(13224) <> 0) = EmbeddedData.ReadInt32(13228) Then
                result = StringTable.GetString(23717)
            ElseIf Clock.Compare(key, StringTable.GetString(23717), EmbeddedData.ReadInt32(13232) <> 0) = EmbeddedData.ReadInt32(13236) Then
                result = StringTable.GetString(23672)
            ElseIf Clock.Compare(key, StringTable.GetString(23714), EmbeddedData.ReadInt32(13240) <> 0) = EmbeddedData.ReadInt32(13244) Then
                result = StringTable.GetString(23696)
            ElseIf Clock.Compare(key, StringTable.GetString(23505), EmbeddedData.ReadInt32(13248) <> 0) = EmbeddedData.ReadInt32(13252) Then
                result = StringTable.GetString(23711)
            ElseIf Clock.Compare(key, StringTable.GetString(23508), EmbeddedData.ReadInt32(13256) <> 0) = EmbeddedData.ReadInt32(13260) Then
                result = StringTable.GetString(23678)
            ElseIf Clock.Compare(key, StringTable.GetString(23708), EmbeddedData.ReadInt32(13264) <> 0) = EmbeddedData.ReadInt32(13268) Then
                result = StringTable.GetString(23705)
            ElseIf Clock.Compare(key, StringTable.GetString(15263), EmbeddedData.ReadInt32(13272) <> 0) = EmbeddedData.ReadInt32(13276) Then
                ' Branch 31 passes index 15263 to Compare, which lies outside the run of indices
                ' near 23500 to 23813 that most branches use. Branch 33 returns that same index.
                ' Only the index written in the call decides which text is fetched, so branches do
                ' not need to use neighbouring table entries.
                result = StringTable.GetString(23687)
            ElseIf Clock.Compare(key, StringTable.GetString(23669), EmbeddedData.ReadInt32(13280) <> 0) = EmbeddedData.ReadInt32(13284) Then
                result = StringTable.GetString(4840)
            ElseIf Clock.Compare(key, StringTable.GetString(23702), EmbeddedData.ReadInt32(13288) <> 0) = EmbeddedData.ReadInt32(13292) Then
                result = StringTable.GetString(15263)
            ElseIf Clock.Compare(key, StringTable.GetString(23532), EmbeddedData.ReadInt32(13296) <> 0) = EmbeddedData.ReadInt32(13300) Then
                result = StringTable.GetString(4960)
            ElseIf Clock.Compare(key, StringTable.GetString(23502), EmbeddedData.ReadInt32(13304) <> 0) = EmbeddedData.ReadInt32(13308) Then
                result = StringTable.GetString(23726)
            ElseIf Clock.Compare(key, StringTable.GetString(4840), EmbeddedData.ReadInt32(13312) <> 0) = EmbeddedData.ReadInt32(13316) Then
                result = StringTable.GetString(23720)
            ElseIf Clock.Compare(key, StringTable.GetString(23529), EmbeddedData.ReadInt32(13320) <> 0) = EmbeddedData.ReadInt32(13324) Then
                result = StringTable.GetString(23723)
            ElseIf Clock.Compare(key, StringTable.GetString(23675), EmbeddedData.ReadInt32(13328) <> 0) = EmbeddedData.ReadInt32(13332) Then
                result = StringTable.GetString(23732)
            ElseIf Clock.Compare(key, StringTable.GetString(4843), EmbeddedData.ReadInt32(13336) <> 0) = EmbeddedData.ReadInt32(13340) Then
                result = StringTable.GetString(23729)
            ElseIf Clock.Compare(key, StringTable.GetString(23541), EmbeddedData.ReadInt32(13344) <> 0) = EmbeddedData.ReadInt32(13348) Then
                result = StringTable.GetString(23735)
            ElseIf Clock.Compare(key, StringTable.GetString(23666), EmbeddedData.ReadInt32(13352) <> 0) = EmbeddedData.ReadInt32(13356) Then
                result = StringTable.GetString(4843)
            ElseIf Clock.Compare(key, StringTable.GetString(4960), EmbeddedData.ReadInt32(13360) <> 0) = EmbeddedData.ReadInt32(13364) Then
                result = StringTable.GetString(23738)
            ElseIf Clock.Compare(key, StringTable.GetString(23744), EmbeddedData.ReadInt32(13368) <> 0) = EmbeddedData.ReadInt32(13372) Then
                ' From this branch on, the indices move into a higher run starting near 23741,
                ' mixed with some near 23651. The flag and expected value still come from the same
                ' 8-step offset sequence, at 13368 and 13372 for branch 43. The stored pair, not
                ' the text index, is what ties a branch to its place in the chain.
                result = StringTable.GetString(23741)
            ElseIf Clock.Compare(key, StringTable.GetString(23750), EmbeddedData.ReadInt32(13376) <> 0) = EmbeddedData.ReadInt32(13380) Then
                result = StringTable.GetString(23747)
            ElseIf Clock.Compare(key, StringTable.GetString(23654), EmbeddedData.ReadInt32(13384) <> 0) = EmbeddedData.ReadInt32(13388) Then
                result = StringTable.GetString(23753)
            ElseIf Clock.Compare(key, StringTable.GetString(23795), EmbeddedData.ReadInt32(13392) <> 0) = EmbeddedData.ReadInt32(13396) Then
                result = StringTable.GetString(23759)
            ElseIf Clock.Compare(key, StringTable.GetString(23753), EmbeddedData.ReadInt32(13400) <> 0) = EmbeddedData.ReadInt32(13404) Then
                result = StringTable.GetString(7435)
            ElseIf Clock.Compare(key, StringTable.GetString(23804), EmbeddedData.ReadInt32(13408) <> 0) = EmbeddedData.ReadInt32(13412) Then
                result = StringTable.GetString(23765)
            ElseIf Clock.Compare(key, StringTable.GetString(7435), EmbeddedData.ReadInt32(13416) <> 0) = EmbeddedData.ReadInt32(13420) Then
                result = StringTable.GetString(23660)
            ElseIf Clock.Compare(key, StringTable.GetString(23777), EmbeddedData.ReadInt32(13424) <> 0) = EmbeddedData.ReadInt32(13428) Then
                result = StringTable.GetString(8258)
            ElseIf Clock.Compare(key, StringTable.GetString(23780), EmbeddedData.ReadInt32(13432) <> 0) = EmbeddedData.ReadInt32(13436) Then
                result = StringTable.GetString(23750)
            ElseIf Clock.Compare(key, StringTable.GetString(23768), EmbeddedData.ReadInt32(13440) <> 0) = EmbeddedData.ReadInt32(13444) Then
                result = StringTable.GetString(23756)
            ElseIf Clock.Compare(key, StringTable.GetString(23651), EmbeddedData.ReadInt32(13448) <> 0) = EmbeddedData.ReadInt32(13452) Then
                result = StringTable.GetString(23780)
            ElseIf Clock.Compare(key, StringTable.GetString(23657), EmbeddedData.ReadInt32(13456) <> 0) = EmbeddedData.ReadInt32(13460) Then
                result = StringTable.GetString(23651)
            ElseIf Clock.Compare(key, StringTable.GetString(23747), EmbeddedData.ReadInt32(13464) <> 0) = EmbeddedData.ReadInt32(13468) Then
                result = StringTable.GetString(23786)
            ElseIf Clock.Compare(key, StringTable.GetString(23786), EmbeddedData.ReadInt32(13472) <> 0) = EmbeddedData.ReadInt32(13476) Then
                result = StringTable.GetString(23792)
            ElseIf Clock.Compare(key, StringTable.GetString(23774), EmbeddedData.ReadInt32(13480) <> 0) = EmbeddedData.ReadInt32(13484) Then
                result = StringTable.GetString(23789)
            ElseIf Clock.Compare(key, StringTable.GetString(23810), EmbeddedData.ReadInt32(13488) <> 0) = EmbeddedData.ReadInt32(13492) Then
                result = StringTable.GetString(23762)
            ElseIf Clock.Compare(key, StringTable.GetString(23765), EmbeddedData.ReadInt32(13496) <> 0) = EmbeddedData.ReadInt32(13500) Then
                ' Branch 59 returns the text at 23744, the index that branch 43 tests. A result
                ' string is therefore not guaranteed to differ from every key tested in the chain.
                result = StringTable.GetString(23744)
            ElseIf Clock.Compare(key, StringTable.GetString(23771), EmbeddedData.ReadInt32(13504) <> 0) = EmbeddedData.ReadInt32(13508) Then
                result = StringTable.GetString(23801)
            ElseIf Clock.Compare(key, StringTable.GetString(23792), EmbeddedData.ReadInt32(13512) <> 0) = EmbeddedData.ReadInt32(13516) Then
                result = StringTable.GetString(23774)
            ElseIf Clock.Compare(key, StringTable.GetString(23813), EmbeddedData.ReadInt32(13520) <> 0) = EmbeddedData.ReadInt32(13524) Then
                result = StringTable.GetString(23807)
            ElseIf Clock.Compare(key, StringTable.GetString(23759), EmbeddedData.ReadInt32(13528) <> 0) = EmbeddedData.ReadInt32(13532) Then
                result = StringTable.GetString(23657)
            ElseIf Clock.Compare(key, StringTable.GetString(23789), EmbeddedData.ReadInt32(13536) <> 0) = EmbeddedData.ReadInt32(13540) Then
                result = StringTable.GetString(23654)
            ElseIf Clock.Compare(key, StringTable.GetString(23798), EmbeddedData.ReadInt32(13544) <> 0) = EmbeddedData.ReadInt32(13548) Then
                result = StringTable.GetString(23783)
            ElseIf Clock.Compare(key, StringTable.GetString(23660), EmbeddedData.ReadInt32(13552) <> 0) = EmbeddedData.ReadInt32(13556) Then
                result = StringTable.GetString(23813)
            ElseIf Clock.Compare(key, StringTable.GetString(23783), EmbeddedData.ReadInt32(13560) <> 0) = EmbeddedData.ReadInt32(13564) Then
                result = StringTable.GetString(23663)
            ElseIf Clock.Compare(key, StringTable.GetString(23801), EmbeddedData.ReadInt32(13568) <> 0) = EmbeddedData.ReadInt32(13572) Then
                result = StringTable.GetString(23777)
            ElseIf Clock.Compare(key, StringTable.GetString(23741), EmbeddedData.ReadInt32(13576) <> 0) = EmbeddedData.ReadInt32(13580) Then
                result = StringTable.GetString(23798)
            ElseIf Clock.Compare(key, StringTable.GetString(23663), EmbeddedData.ReadInt32(13584) <> 0) = EmbeddedData.ReadInt32(13588) Then
                result = StringTable.GetString(23810)
            ElseIf Clock.Compare(key, StringTable.GetString(23756), EmbeddedData.ReadInt32(13592) <> 0) = EmbeddedData.ReadInt32(13596) Then
                result = StringTable.GetString(23804)
            ElseIf Clock.Compare(key, StringTable.GetString(8258), EmbeddedData.ReadInt32(13600) <> 0) = EmbeddedData.ReadInt32(13604) Then
                result = StringTable.GetString(23768)
            ElseIf Clock.Compare(key, StringTable.GetString(23762), EmbeddedData.ReadInt32(13608) <> 0) = EmbeddedData.ReadInt32(13612) Then
                result = StringTable.GetString(23771)
            ElseIf Clock.Compare(key, StringTable.GetString(23807), EmbeddedData.ReadInt32(13616) <> 0) = EmbeddedData.ReadInt32(13620) Then
                ' Branch 74 returns the text at index 23795, and branch 75 returns the same index.
                ' Two branches can yield identical text, so a caller cannot tell from the returned
                ' value alone which branch matched.
                result = StringTable.GetString(23795)
            ElseIf Clock.Compare(key, StringTable.GetString(23654), EmbeddedData.ReadInt32(13624) <> 0) = EmbeddedData.ReadInt32(13628) Then
                ' Branch 75 tests index 23654, the same text branch 45 tests, but it reads its own
                ' flag and expected value at 13624 and 13628. Branch 45 comes first, so any key
                ' that passes both tests gets branch 45's result. Branch 75 decides only keys that
                ' failed branch 45 under that branch's stored pair.
                result = StringTable.GetString(23795)
            ElseIf Clock.Compare(key, StringTable.GetString(22888), EmbeddedData.ReadInt32(13632) <> 0) = EmbeddedData.ReadInt32(13636) Then
                ' The last branch reads 13632 and 13636, the highest offsets in the chain. A key
                ' that fails here leaves result as Nothing and falls through End If to the Return.
                ' Nothing is the only sign of a miss the caller receives. A branch appended after
                ' this one would follow the 8-step rule at offsets 13640 and 13644.
                result = StringTable.GetString(2698)
            End If

            ' The only normal exit, reached whether or not a branch matched.
            Return result
        Catch ex As Exception
            ' The error log receives the exception, the caller's original key and result. As
            ' shown above, result is always Nothing at this point, so the log entry never
            ' contains a replacement text.
            ErrorLog.Report(ex, value, result)
            ' A bare Throw rethrows the same exception object with its original stack trace.
            ' Callers see the failure from the lookup itself rather than one raised here, and
            ' the log call above has already run.
            Throw
        End Try
    End Function
End Class
