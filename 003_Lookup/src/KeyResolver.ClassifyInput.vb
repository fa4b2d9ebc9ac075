' Maps an input string to a result by walking a fixed, ordered chain of 77 tests and returning the
' StringTable entry paired with the first test that succeeds, or Nothing when none does. Each test
' passes the input, a StringTable string and a Boolean built from an EmbeddedData integer to
' Clock.Compare. A test succeeds when the return value equals a second EmbeddedData integer.
' Because the chain is ordered, an earlier branch wins whenever several tests would succeed. Any
' exception is passed to ErrorLog with the original input and then rethrown.
Partial Public NotInheritable Class KeyResolver

#Region "Methods"

    ''' <summary>
    ''' Being Shared and Private, it needs no instance and can be called only from code inside
    ''' KeyResolver. The argument is compared exactly as received, because nothing here trims or
    ''' otherwise prepares it first, so any such preparation is the caller's job.
    ''' </summary>
    Private Shared Function ClassifyInput(ByVal value As String) As Object

        ' Set at most once, inside the first branch that matches. If every test fails it stays
        ' Nothing and is returned as Nothing, so unmatched input yields Nothing rather than an
        ' exception.
        Dim result As Object = Nothing

        ' Every table read, integer read and comparison in the chain sits inside this Try, so a
        ' failure at any branch reaches the single Catch below.
        Try
            ' Only this local copy is compared, while the Catch block reports the original
            ' parameter.
            Dim key As String = value

            ' Every test follows this pattern: the integer at one offset becomes the Boolean third
            ' argument, where nonzero means True, and Compare's return must equal the integer at
            ' the next offset, four higher. Branch k, counting from 0, reads offsets 11176 + 8k
            ' and 11180 + 8k. So this branch reads 11176 and 11180, and the second reads 11184 and
            ' 11188.
            If Clock.Compare(key, StringTable.GetString(23702), EmbeddedData.ReadInt32(11176) <> 0) = EmbeddedData.ReadInt32(11180) Then

                ' Result index 23535 is also the test string of the fourth branch. Feeding this
                ' result back into the method can therefore produce a further match instead of the
                ' same value.
                result = StringTable.GetString(23535)

            ElseIf Clock.Compare(key, StringTable.GetString(23672), EmbeddedData.ReadInt32(11184) <> 0) = EmbeddedData.ReadInt32(11188) Then

                ' ElseIf stops at the first success, so each later test runs only after all
                ' earlier ones have failed. With no match, all 77 tests run: 77 Compare calls, 77
                ' string lookups and 154 integer reads.
                result = StringTable.GetString(23541)

            ElseIf Clock.Compare(key, StringTable.GetString(23705), EmbeddedData.ReadInt32(11192) <> 0) = EmbeddedData.ReadInt32(11196) Then

                result = StringTable.GetString(23538)

            ElseIf Clock.Compare(key, StringTable.GetString(23535), EmbeddedData.ReadInt32(11200) <> 0) = EmbeddedData.ReadInt32(11204) Then

                result = StringTable.GetString(23669)

            ElseIf Clock.Compare(key, StringTable.GetString(23696), EmbeddedData.ReadInt32(11208) <> 0) = EmbeddedData.ReadInt32(11212) Then

                result = StringTable.GetString(23526)

            ElseIf Clock.Compare(key, StringTable.GetString(23693), EmbeddedData.ReadInt32(11216) <> 0) = EmbeddedData.ReadInt32(11220) Then

                result = StringTable.GetString(23517)

            ElseIf Clock.Compare(key, StringTable.GetString(23678), EmbeddedData.ReadInt32(11224) <> 0) = EmbeddedData.ReadInt32(11228) Then

                result = StringTable.GetString(23523)

            ElseIf Clock.Compare(key, StringTable.GetString(23687), EmbeddedData.ReadInt32(11232) <> 0) = EmbeddedData.ReadInt32(11236) Then

                result = StringTable.GetString(23511)

            ElseIf Clock.Compare(key, StringTable.GetString(23720), EmbeddedData.ReadInt32(11240) <> 0) = EmbeddedData.ReadInt32(11244) Then

                result = StringTable.GetString(23681)

            ElseIf Clock.Compare(key, StringTable.GetString(23517), EmbeddedData.ReadInt32(11248) <> 0) = EmbeddedData.ReadInt32(11252) Then

                result = StringTable.GetString(23520)

            ElseIf Clock.Compare(key, StringTable.GetString(4960), EmbeddedData.ReadInt32(11256) <> 0) = EmbeddedData.ReadInt32(11260) Then

                result = StringTable.GetString(23514)

            ElseIf Clock.Compare(key, StringTable.GetString(23690), EmbeddedData.ReadInt32(11264) <> 0) = EmbeddedData.ReadInt32(11268) Then

                ' The returned index, 23690, is the one just tested. A match here therefore yields
                ' the very table string the input was compared with.
                result = StringTable.GetString(23690)

            ElseIf Clock.Compare(key, StringTable.GetString(23684), EmbeddedData.ReadInt32(11272) <> 0) = EmbeddedData.ReadInt32(11276) Then

                result = StringTable.GetString(23502)

            ElseIf Clock.Compare(key, StringTable.GetString(23732), EmbeddedData.ReadInt32(11280) <> 0) = EmbeddedData.ReadInt32(11284) Then

                result = StringTable.GetString(23505)

            ElseIf Clock.Compare(key, StringTable.GetString(23669), EmbeddedData.ReadInt32(11288) <> 0) = EmbeddedData.ReadInt32(11292) Then

                result = StringTable.GetString(23699)

            ElseIf Clock.Compare(key, StringTable.GetString(23726), EmbeddedData.ReadInt32(11296) <> 0) = EmbeddedData.ReadInt32(11300) Then

                ' Result 23702 is the test string of the first branch. Passed back in, this value
                ' is checked at the top of the chain, under that branch's own flag and expected
                ' value.
                result = StringTable.GetString(23702)

            ElseIf Clock.Compare(key, StringTable.GetString(23508), EmbeddedData.ReadInt32(11304) <> 0) = EmbeddedData.ReadInt32(11308) Then

                result = StringTable.GetString(23532)

            ElseIf Clock.Compare(key, StringTable.GetString(23711), EmbeddedData.ReadInt32(11312) <> 0) = EmbeddedData.ReadInt32(11316) Then

                result = StringTable.GetString(23508)

            ElseIf Clock.Compare(key, StringTable.GetString(23523), EmbeddedData.ReadInt32(11320) <> 0) = EmbeddedData.ReadInt32(11324) Then

                result = StringTable.GetString(23708)

            ElseIf Clock.Compare(key, StringTable.GetString(15263), EmbeddedData.ReadInt32(11328) <> 0) = EmbeddedData.ReadInt32(11332) Then

                result = StringTable.GetString(23529)

            ElseIf Clock.Compare(key, StringTable.GetString(23723), EmbeddedData.ReadInt32(11336) <> 0) = EmbeddedData.ReadInt32(11340) Then

                result = StringTable.GetString(23693)

            ElseIf Clock.Compare(key, StringTable.GetString(23511), EmbeddedData.ReadInt32(11344) <> 0) = EmbeddedData.ReadInt32(11348) Then

                result = StringTable.GetString(23684)

            ElseIf Clock.Compare(key, StringTable.GetString(23699), EmbeddedData.ReadInt32(11352) <> 0) = EmbeddedData.ReadInt32(11356) Then

                result = StringTable.GetString(23714)

            ElseIf Clock.Compare(key, StringTable.GetString(23717), EmbeddedData.ReadInt32(11360) <> 0) = EmbeddedData.ReadInt32(11364) Then

                result = StringTable.GetString(23675)

            ElseIf Clock.Compare(key, StringTable.GetString(23529), EmbeddedData.ReadInt32(11368) <> 0) = EmbeddedData.ReadInt32(11372) Then

                result = StringTable.GetString(23666)

            ElseIf Clock.Compare(key, StringTable.GetString(23526), EmbeddedData.ReadInt32(11376) <> 0) = EmbeddedData.ReadInt32(11380) Then

                result = StringTable.GetString(23717)

            ElseIf Clock.Compare(key, StringTable.GetString(23729), EmbeddedData.ReadInt32(11384) <> 0) = EmbeddedData.ReadInt32(11388) Then

                result = StringTable.GetString(23672)

            ElseIf Clock.Compare(key, StringTable.GetString(23714), EmbeddedData.ReadInt32(11392) <> 0) = EmbeddedData.ReadInt32(11396) Then

                result = StringTable.GetString(23696)

            ElseIf Clock.Compare(key, StringTable.GetString(23502), EmbeddedData.ReadInt32(11400) <> 0) = EmbeddedData.ReadInt32(11404) Then

                result = StringTable.GetString(23711)

            ElseIf Clock.Compare(key, StringTable.GetString(4843), EmbeddedData.ReadInt32(11408) <> 0) = EmbeddedData.ReadInt32(11412) Then

                result = StringTable.GetString(23678)

            ElseIf Clock.Compare(key, StringTable.GetString(23681), EmbeddedData.ReadInt32(11416) <> 0) = EmbeddedData.ReadInt32(11420) Then

                result = StringTable.GetString(23705)

            ElseIf Clock.Compare(key, StringTable.GetString(23708), EmbeddedData.ReadInt32(11424) <> 0) = EmbeddedData.ReadInt32(11428) Then

                result = StringTable.GetString(23687)

            ElseIf Clock.Compare(key, StringTable.GetString(23735), EmbeddedData.ReadInt32(11432) <> 0) = EmbeddedData.ReadInt32(11436) Then

                ' Index 4840 returned here is tested again further down the chain, where it maps
                ' to 23726.
                result = StringTable.GetString(4840)

            ElseIf Clock.Compare(key, StringTable.GetString(23675), EmbeddedData.ReadInt32(11440) <> 0) = EmbeddedData.ReadInt32(11444) Then

                result = StringTable.GetString(15263)

            ElseIf Clock.Compare(key, StringTable.GetString(23520), EmbeddedData.ReadInt32(11448) <> 0) = EmbeddedData.ReadInt32(11452) Then

                result = StringTable.GetString(4960)

            ElseIf Clock.Compare(key, StringTable.GetString(4840), EmbeddedData.ReadInt32(11456) <> 0) = EmbeddedData.ReadInt32(11460) Then

                result = StringTable.GetString(23726)

            ElseIf Clock.Compare(key, StringTable.GetString(23505), EmbeddedData.ReadInt32(11464) <> 0) = EmbeddedData.ReadInt32(11468) Then

                result = StringTable.GetString(23720)

            ElseIf Clock.Compare(key, StringTable.GetString(23541), EmbeddedData.ReadInt32(11472) <> 0) = EmbeddedData.ReadInt32(11476) Then

                result = StringTable.GetString(23723)

            ElseIf Clock.Compare(key, StringTable.GetString(23666), EmbeddedData.ReadInt32(11480) <> 0) = EmbeddedData.ReadInt32(11484) Then

                result = StringTable.GetString(23732)

            ElseIf Clock.Compare(key, StringTable.GetString(23514), EmbeddedData.ReadInt32(11488) <> 0) = EmbeddedData.ReadInt32(11492) Then

                result = StringTable.GetString(23729)

            ElseIf Clock.Compare(key, StringTable.GetString(23532), EmbeddedData.ReadInt32(11496) <> 0) = EmbeddedData.ReadInt32(11500) Then

                result = StringTable.GetString(23735)

            ElseIf Clock.Compare(key, StringTable.GetString(23738), EmbeddedData.ReadInt32(11504) <> 0) = EmbeddedData.ReadInt32(11508) Then

                result = StringTable.GetString(4843)

            ElseIf Clock.Compare(key, StringTable.GetString(23538), EmbeddedData.ReadInt32(11512) <> 0) = EmbeddedData.ReadInt32(11516) Then

                result = StringTable.GetString(23738)

            ElseIf Clock.Compare(key, StringTable.GetString(8258), EmbeddedData.ReadInt32(11520) <> 0) = EmbeddedData.ReadInt32(11524) Then

                ' From this branch on, every result index except the final branch's is also a test
                ' index somewhere in this later part of the chain. 8258, tested just above, is
                ' itself one of these results.
                result = StringTable.GetString(23741)

            ElseIf Clock.Compare(key, StringTable.GetString(23786), EmbeddedData.ReadInt32(11528) <> 0) = EmbeddedData.ReadInt32(11532) Then

                result = StringTable.GetString(23747)

            ElseIf Clock.Compare(key, StringTable.GetString(23762), EmbeddedData.ReadInt32(11536) <> 0) = EmbeddedData.ReadInt32(11540) Then

                result = StringTable.GetString(23753)

            ElseIf Clock.Compare(key, StringTable.GetString(23741), EmbeddedData.ReadInt32(11544) <> 0) = EmbeddedData.ReadInt32(11548) Then

                result = StringTable.GetString(23759)

            ElseIf Clock.Compare(key, StringTable.GetString(23813), EmbeddedData.ReadInt32(11552) <> 0) = EmbeddedData.ReadInt32(11556) Then

                result = StringTable.GetString(7435)

            ElseIf Clock.Compare(key, StringTable.GetString(23651), EmbeddedData.ReadInt32(11560) <> 0) = EmbeddedData.ReadInt32(11564) Then

                result = StringTable.GetString(23765)

            ElseIf Clock.Compare(key, StringTable.GetString(23660), EmbeddedData.ReadInt32(11568) <> 0) = EmbeddedData.ReadInt32(11572) Then

                ' As with 23690 earlier, the result index 23660 equals the tested index.
                result = StringTable.GetString(23660)

            ElseIf Clock.Compare(key, StringTable.GetString(23807), EmbeddedData.ReadInt32(11576) <> 0) = EmbeddedData.ReadInt32(11580) Then

                result = StringTable.GetString(8258)

            ElseIf Clock.Compare(key, StringTable.GetString(23756), EmbeddedData.ReadInt32(11584) <> 0) = EmbeddedData.ReadInt32(11588) Then

                result = StringTable.GetString(23750)

            ElseIf Clock.Compare(key, StringTable.GetString(7435), EmbeddedData.ReadInt32(11592) <> 0) = EmbeddedData.ReadInt32(11596) Then

                result = StringTable.GetString(23756)

            ElseIf Clock.Compare(key, StringTable.GetString(23777), EmbeddedData.ReadInt32(11600) <> 0) = EmbeddedData.ReadInt32(11604) Then

                result = StringTable.GetString(23780)

            ElseIf Clock.Compare(key, StringTable.GetString(23780), EmbeddedData.ReadInt32(11608) <> 0) = EmbeddedData.ReadInt32(11612) Then

                result = StringTable.GetString(23651)

            ElseIf Clock.Compare(key, StringTable.GetString(23810), EmbeddedData.ReadInt32(11616) <> 0) = EmbeddedData.ReadInt32(11620) Then

                result = StringTable.GetString(23786)

            ElseIf Clock.Compare(key, StringTable.GetString(23663), EmbeddedData.ReadInt32(11624) <> 0) = EmbeddedData.ReadInt32(11628) Then

                result = StringTable.GetString(23792)

            ElseIf Clock.Compare(key, StringTable.GetString(23759), EmbeddedData.ReadInt32(11632) <> 0) = EmbeddedData.ReadInt32(11636) Then

                result = StringTable.GetString(23789)

            ElseIf Clock.Compare(key, StringTable.GetString(23795), EmbeddedData.ReadInt32(11640) <> 0) = EmbeddedData.ReadInt32(11644) Then

                result = StringTable.GetString(23762)

            ElseIf Clock.Compare(key, StringTable.GetString(23801), EmbeddedData.ReadInt32(11648) <> 0) = EmbeddedData.ReadInt32(11652) Then

                result = StringTable.GetString(23744)

            ElseIf Clock.Compare(key, StringTable.GetString(23783), EmbeddedData.ReadInt32(11656) <> 0) = EmbeddedData.ReadInt32(11660) Then

                result = StringTable.GetString(23801)

            ElseIf Clock.Compare(key, StringTable.GetString(23753), EmbeddedData.ReadInt32(11664) <> 0) = EmbeddedData.ReadInt32(11668) Then

                result = StringTable.GetString(23774)

            ElseIf Clock.Compare(key, StringTable.GetString(23654), EmbeddedData.ReadInt32(11672) <> 0) = EmbeddedData.ReadInt32(11676) Then

                ' Index 23654 tested here is tested again in the second-to-last branch, with its
                ' own flag and expected value from offsets 11776 and 11780. Since this branch
                ' comes first, the later one is reached only when this comparison does not return
                ' the value stored at 11676.
                result = StringTable.GetString(23807)

            ElseIf Clock.Compare(key, StringTable.GetString(23765), EmbeddedData.ReadInt32(11680) <> 0) = EmbeddedData.ReadInt32(11684) Then

                result = StringTable.GetString(23657)

            ElseIf Clock.Compare(key, StringTable.GetString(23771), EmbeddedData.ReadInt32(11688) <> 0) = EmbeddedData.ReadInt32(11692) Then

                result = StringTable.GetString(23654)

            ElseIf Clock.Compare(key, StringTable.GetString(23789), EmbeddedData.ReadInt32(11696) <> 0) = EmbeddedData.ReadInt32(11700) Then

                result = StringTable.GetString(23783)

            ElseIf Clock.Compare(key, StringTable.GetString(23798), EmbeddedData.ReadInt32(11704) <> 0) = EmbeddedData.ReadInt32(11708) Then

                result = StringTable.GetString(23813)

            ElseIf Clock.Compare(key, StringTable.GetString(23747), EmbeddedData.ReadInt32(11712) <> 0) = EmbeddedData.ReadInt32(11716) Then

                result = StringTable.GetString(23663)

            ElseIf Clock.Compare(key, StringTable.GetString(23804), EmbeddedData.ReadInt32(11720) <> 0) = EmbeddedData.ReadInt32(11724) Then

                result = StringTable.GetString(23777)

            ElseIf Clock.Compare(key, StringTable.GetString(23774), EmbeddedData.ReadInt32(11728) <> 0) = EmbeddedData.ReadInt32(11732) Then

                result = StringTable.GetString(23798)

            ElseIf Clock.Compare(key, StringTable.GetString(23792), EmbeddedData.ReadInt32(11736) <> 0) = EmbeddedData.ReadInt32(11740) Then

                result = StringTable.GetString(23810)

            ElseIf Clock.Compare(key, StringTable.GetString(23744), EmbeddedData.ReadInt32(11744) <> 0) = EmbeddedData.ReadInt32(11748) Then

                result = StringTable.GetString(23804)

            ElseIf Clock.Compare(key, StringTable.GetString(23750), EmbeddedData.ReadInt32(11752) <> 0) = EmbeddedData.ReadInt32(11756) Then

                result = StringTable.GetString(23768)

            ElseIf Clock.Compare(key, StringTable.GetString(23768), EmbeddedData.ReadInt32(11760) <> 0) = EmbeddedData.ReadInt32(11764) Then

                result = StringTable.GetString(23771)

            ElseIf Clock.Compare(key, StringTable.GetString(23657), EmbeddedData.ReadInt32(11768) <> 0) = EmbeddedData.ReadInt32(11772) Then

                result = StringTable.GetString(23795)

            ElseIf Clock.Compare(key, StringTable.GetString(23654), EmbeddedData.ReadInt32(11776) <> 0) = EmbeddedData.ReadInt32(11780) Then

                ' Two different inputs share result 23795: 23657 in the branch before and 23654
                ' here. This branch maps 23654 to a different result than the earlier 23654 test,
                ' which maps it to 23807, and it is reached only when that earlier test failed.
                result = StringTable.GetString(23795)

            ElseIf Clock.Compare(key, StringTable.GetString(22888), EmbeddedData.ReadInt32(11784) <> 0) = EmbeddedData.ReadInt32(11788) Then

                ' This is the last test, branch 76 counting from 0, so it reads offsets 11176 + 8
                ' × 76 = 11784 and 11788. Its result index, 2698, is not used as a test string
                ' anywhere in the chain.
                result = StringTable.GetString(2698)

            End If

            ' This is the only normal exit. It returns the matched string, or Nothing when all 77
            ' tests failed.
            Return result

        Catch ex As Exception
            ' The exception is reported with the original argument and the current result. Result
            ' is assigned only after a branch's lookup returns, and Return follows directly, so
            ' result is still Nothing whenever this handler runs.
            ErrorLog.Report(ex, value, result)

            ' A bare Throw rethrows the same exception object with its original stack trace.
            ' Callers therefore see the failing lookup or comparison, and the method never turns a
            ' failure into a Nothing result.
            Throw
        End Try

    End Function 'ClassifyInput

#End Region

End Class
