' Maps an input string to a replacement string through a chain of 93 If/ElseIf tests, and falls
' back to the input itself when no test matches. Each test passes the input, one StringTable entry
' and a Boolean flag read from EmbeddedData to Clock.CompareStrings. The branch is taken only when
' the returned value equals a second integer read from EmbeddedData. Tests run top to bottom and
' stop at the first hit, so branch order decides the outcome whenever more than one key could
' match. Any failure is passed to ErrorLog.Write with the input and then rethrown to the caller.
Partial Public NotInheritable Class KeyResolver

  ''' <summary>
  ''' Private and Shared, so it is callable only from inside KeyResolver and needs no instance. The
  ''' return type is Object, yet a normal return is either a StringTable.GetString value or the
  ''' original input, so callers that want a String must convert it.
  ''' </summary>
  Private Shared Function LookupValue(ByVal input As String) As Object
    ' Declared before the Try so the Catch block can still hand it to ErrorLog.Write. It stays
    ' Nothing until the winning branch assigns it, and no branch assigns it more than once.
    Dim result As Object = Nothing
    ' One Try spans every data read, table read and comparison, so a failure in any of the tests
    ' ends up in the single Catch at the bottom.
    Try
      ' Tests read key while the fallback returns input, and both hold the same reference. A
      ' change that transformed key before testing would therefore still return the untransformed
      ' input when nothing matches.
      Dim key As String = input
      ' Each test reads two consecutive Int32 slots: the flag at 19328 + 8k and the expected
      ' comparison value at 19332 + 8k, with k counting tests from zero. Here k = 0 gives 19328
      ' and 19332, and further down k = 92 gives 20064 and 20068, the last pair. Any nonzero
      ' stored flag becomes True. Because ElseIf stops at the first match, later slots are not
      ' read once a test succeeds, while an unmatched input reads all 186 slots.
      If Clock.CompareStrings(key, StringTable.GetString(23517), EmbeddedData.ReadInt32(19328) <> 0) = EmbeddedData.ReadInt32(19332) Then
        ' Index 23535, returned here, is also a key index further down, in the test whose flag
        ' sits at 19712, and that test yields 23837. Outputs and keys are drawn from one pool of
        ' indices.
        result = StringTable.GetString(23535)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23541), EmbeddedData.ReadInt32(19336) <> 0) = EmbeddedData.ReadInt32(19340) Then
        ' Key and result share index 23541, so a hit returns the table's string in place of input.
        ' Its text can differ from the input's only if Clock.CompareStrings reports a match for
        ' strings that are not identical under the flag it is given.
        result = StringTable.GetString(23541)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23672), EmbeddedData.ReadInt32(19344) <> 0) = EmbeddedData.ReadInt32(19348) Then
        ' Index 23538, returned here, is tested again as a key where the flag slot is 19528, and
        ' that branch yields 23717.
        result = StringTable.GetString(23538)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23693), EmbeddedData.ReadInt32(19352) <> 0) = EmbeddedData.ReadInt32(19356) Then
        result = StringTable.GetString(23669)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23705), EmbeddedData.ReadInt32(19360) <> 0) = EmbeddedData.ReadInt32(19364) Then
        result = StringTable.GetString(23526)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23678), EmbeddedData.ReadInt32(19368) <> 0) = EmbeddedData.ReadInt32(19372) Then
        result = StringTable.GetString(23517)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23684), EmbeddedData.ReadInt32(19376) <> 0) = EmbeddedData.ReadInt32(19380) Then
        result = StringTable.GetString(23523)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23696), EmbeddedData.ReadInt32(19384) <> 0) = EmbeddedData.ReadInt32(19388) Then
        result = StringTable.GetString(23511)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23714), EmbeddedData.ReadInt32(19392) <> 0) = EmbeddedData.ReadInt32(19396) Then
        result = StringTable.GetString(23681)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23526), EmbeddedData.ReadInt32(19400) <> 0) = EmbeddedData.ReadInt32(19404) Then
        result = StringTable.GetString(23520)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23529), EmbeddedData.ReadInt32(19408) <> 0) = EmbeddedData.ReadInt32(19412) Then
        result = StringTable.GetString(23514)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23687), EmbeddedData.ReadInt32(19416) <> 0) = EmbeddedData.ReadInt32(19420) Then
        result = StringTable.GetString(23690)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23520), EmbeddedData.ReadInt32(19424) <> 0) = EmbeddedData.ReadInt32(19428) Then
        result = StringTable.GetString(23502)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(4843), EmbeddedData.ReadInt32(19432) <> 0) = EmbeddedData.ReadInt32(19436) Then
        result = StringTable.GetString(23505)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23690), EmbeddedData.ReadInt32(19440) <> 0) = EmbeddedData.ReadInt32(19444) Then
        result = StringTable.GetString(23699)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(4840), EmbeddedData.ReadInt32(19448) <> 0) = EmbeddedData.ReadInt32(19452) Then
        result = StringTable.GetString(23702)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23711), EmbeddedData.ReadInt32(19456) <> 0) = EmbeddedData.ReadInt32(19460) Then
        result = StringTable.GetString(23532)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23523), EmbeddedData.ReadInt32(19464) <> 0) = EmbeddedData.ReadInt32(19468) Then
        result = StringTable.GetString(23508)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23702), EmbeddedData.ReadInt32(19472) <> 0) = EmbeddedData.ReadInt32(19476) Then
        result = StringTable.GetString(23708)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23511), EmbeddedData.ReadInt32(19480) <> 0) = EmbeddedData.ReadInt32(19484) Then
        result = StringTable.GetString(23529)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(15263), EmbeddedData.ReadInt32(19488) <> 0) = EmbeddedData.ReadInt32(19492) Then
        result = StringTable.GetString(23693)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23699), EmbeddedData.ReadInt32(19496) <> 0) = EmbeddedData.ReadInt32(19500) Then
        result = StringTable.GetString(23684)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(4960), EmbeddedData.ReadInt32(19504) <> 0) = EmbeddedData.ReadInt32(19508) Then
        result = StringTable.GetString(23714)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23532), EmbeddedData.ReadInt32(19512) <> 0) = EmbeddedData.ReadInt32(19516) Then
        result = StringTable.GetString(23675)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23726), EmbeddedData.ReadInt32(19520) <> 0) = EmbeddedData.ReadInt32(19524) Then
        result = StringTable.GetString(23666)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23538), EmbeddedData.ReadInt32(19528) <> 0) = EmbeddedData.ReadInt32(19532) Then
        result = StringTable.GetString(23717)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23720), EmbeddedData.ReadInt32(19536) <> 0) = EmbeddedData.ReadInt32(19540) Then
        result = StringTable.GetString(23672)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23723), EmbeddedData.ReadInt32(19544) <> 0) = EmbeddedData.ReadInt32(19548) Then
        result = StringTable.GetString(23696)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23708), EmbeddedData.ReadInt32(19552) <> 0) = EmbeddedData.ReadInt32(19556) Then
        result = StringTable.GetString(23711)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23717), EmbeddedData.ReadInt32(19560) <> 0) = EmbeddedData.ReadInt32(19564) Then
        result = StringTable.GetString(23678)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23732), EmbeddedData.ReadInt32(19568) <> 0) = EmbeddedData.ReadInt32(19572) Then
        result = StringTable.GetString(23705)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23675), EmbeddedData.ReadInt32(19576) <> 0) = EmbeddedData.ReadInt32(19580) Then
        result = StringTable.GetString(23687)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23729), EmbeddedData.ReadInt32(19584) <> 0) = EmbeddedData.ReadInt32(19588) Then
        result = StringTable.GetString(4840)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23735), EmbeddedData.ReadInt32(19592) <> 0) = EmbeddedData.ReadInt32(19596) Then
        result = StringTable.GetString(15263)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23514), EmbeddedData.ReadInt32(19600) <> 0) = EmbeddedData.ReadInt32(19604) Then
        result = StringTable.GetString(4960)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23822), EmbeddedData.ReadInt32(19608) <> 0) = EmbeddedData.ReadInt32(19612) Then
        result = StringTable.GetString(23726)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23831), EmbeddedData.ReadInt32(19616) <> 0) = EmbeddedData.ReadInt32(19620) Then
        result = StringTable.GetString(23720)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23505), EmbeddedData.ReadInt32(19624) <> 0) = EmbeddedData.ReadInt32(19628) Then
        result = StringTable.GetString(23723)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23816), EmbeddedData.ReadInt32(19632) <> 0) = EmbeddedData.ReadInt32(19636) Then
        result = StringTable.GetString(23732)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23837), EmbeddedData.ReadInt32(19640) <> 0) = EmbeddedData.ReadInt32(19644) Then
        result = StringTable.GetString(23729)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23825), EmbeddedData.ReadInt32(19648) <> 0) = EmbeddedData.ReadInt32(19652) Then
        result = StringTable.GetString(23735)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23508), EmbeddedData.ReadInt32(19656) <> 0) = EmbeddedData.ReadInt32(19660) Then
        result = StringTable.GetString(4843)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23666), EmbeddedData.ReadInt32(19664) <> 0) = EmbeddedData.ReadInt32(19668) Then
        result = StringTable.GetString(23822)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23819), EmbeddedData.ReadInt32(19672) <> 0) = EmbeddedData.ReadInt32(19676) Then
        result = StringTable.GetString(23816)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23828), EmbeddedData.ReadInt32(19680) <> 0) = EmbeddedData.ReadInt32(19684) Then
        ' Another branch whose key and result share an index, a pattern that recurs for 23810,
        ' 13288 and 20363 further down. Like the 23541 branch, it ends the search, so no later
        ' test can claim the same input.
        result = StringTable.GetString(23828)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23502), EmbeddedData.ReadInt32(19688) <> 0) = EmbeddedData.ReadInt32(19692) Then
        result = StringTable.GetString(23819)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23834), EmbeddedData.ReadInt32(19696) <> 0) = EmbeddedData.ReadInt32(19700) Then
        result = StringTable.GetString(23831)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23738), EmbeddedData.ReadInt32(19704) <> 0) = EmbeddedData.ReadInt32(19708) Then
        result = StringTable.GetString(23834)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23535), EmbeddedData.ReadInt32(19712) <> 0) = EmbeddedData.ReadInt32(19716) Then
        result = StringTable.GetString(23837)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(3360), EmbeddedData.ReadInt32(19720) <> 0) = EmbeddedData.ReadInt32(19724) Then
        result = StringTable.GetString(23825)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23681), EmbeddedData.ReadInt32(19728) <> 0) = EmbeddedData.ReadInt32(19732) Then
        result = StringTable.GetString(23738)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23669), EmbeddedData.ReadInt32(19736) <> 0) = EmbeddedData.ReadInt32(19740) Then
        result = StringTable.GetString(3360)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23756), EmbeddedData.ReadInt32(19744) <> 0) = EmbeddedData.ReadInt32(19748) Then
        result = StringTable.GetString(23741)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23035), EmbeddedData.ReadInt32(19752) <> 0) = EmbeddedData.ReadInt32(19756) Then
        result = StringTable.GetString(23747)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23840), EmbeddedData.ReadInt32(19760) <> 0) = EmbeddedData.ReadInt32(19764) Then
        result = StringTable.GetString(23753)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23741), EmbeddedData.ReadInt32(19768) <> 0) = EmbeddedData.ReadInt32(19772) Then
        result = StringTable.GetString(23759)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23744), EmbeddedData.ReadInt32(19776) <> 0) = EmbeddedData.ReadInt32(19780) Then
        result = StringTable.GetString(7435)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23651), EmbeddedData.ReadInt32(19784) <> 0) = EmbeddedData.ReadInt32(19788) Then
        ' Likewise, 23651 leads through seventeen result indices, via 23765, 23660 and onward to
        ' 23759, before the branch keyed on 23759 returns 23651.
        result = StringTable.GetString(23765)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23765), EmbeddedData.ReadInt32(19792) <> 0) = EmbeddedData.ReadInt32(19796) Then
        result = StringTable.GetString(23660)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23654), EmbeddedData.ReadInt32(19800) <> 0) = EmbeddedData.ReadInt32(19804) Then
        result = StringTable.GetString(8258)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(22888), EmbeddedData.ReadInt32(19808) <> 0) = EmbeddedData.ReadInt32(19812) Then
        result = StringTable.GetString(23750)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23780), EmbeddedData.ReadInt32(19816) <> 0) = EmbeddedData.ReadInt32(19820) Then
        result = StringTable.GetString(23756)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23804), EmbeddedData.ReadInt32(19824) <> 0) = EmbeddedData.ReadInt32(19828) Then
        result = StringTable.GetString(23780)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23759), EmbeddedData.ReadInt32(19832) <> 0) = EmbeddedData.ReadInt32(19836) Then
        result = StringTable.GetString(23651)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23795), EmbeddedData.ReadInt32(19840) <> 0) = EmbeddedData.ReadInt32(19844) Then
        result = StringTable.GetString(23786)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23750), EmbeddedData.ReadInt32(19848) <> 0) = EmbeddedData.ReadInt32(19852) Then
        result = StringTable.GetString(23792)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23777), EmbeddedData.ReadInt32(19856) <> 0) = EmbeddedData.ReadInt32(19860) Then
        result = StringTable.GetString(23789)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(13291), EmbeddedData.ReadInt32(19864) <> 0) = EmbeddedData.ReadInt32(19868) Then
        result = StringTable.GetString(23762)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(7435), EmbeddedData.ReadInt32(19872) <> 0) = EmbeddedData.ReadInt32(19876) Then
        result = StringTable.GetString(23744)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(16212), EmbeddedData.ReadInt32(19880) <> 0) = EmbeddedData.ReadInt32(19884) Then
        result = StringTable.GetString(23801)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23762), EmbeddedData.ReadInt32(19888) <> 0) = EmbeddedData.ReadInt32(19892) Then
        result = StringTable.GetString(23774)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23657), EmbeddedData.ReadInt32(19896) <> 0) = EmbeddedData.ReadInt32(19900) Then
        result = StringTable.GetString(23807)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23813), EmbeddedData.ReadInt32(19904) <> 0) = EmbeddedData.ReadInt32(19908) Then
        result = StringTable.GetString(23657)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23843), EmbeddedData.ReadInt32(19912) <> 0) = EmbeddedData.ReadInt32(19916) Then
        result = StringTable.GetString(23654)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23753), EmbeddedData.ReadInt32(19920) <> 0) = EmbeddedData.ReadInt32(19924) Then
        result = StringTable.GetString(23783)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23786), EmbeddedData.ReadInt32(19928) <> 0) = EmbeddedData.ReadInt32(19932) Then
        result = StringTable.GetString(23813)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23774), EmbeddedData.ReadInt32(19936) <> 0) = EmbeddedData.ReadInt32(19940) Then
        result = StringTable.GetString(23663)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23768), EmbeddedData.ReadInt32(19944) <> 0) = EmbeddedData.ReadInt32(19948) Then
        result = StringTable.GetString(23777)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23660), EmbeddedData.ReadInt32(19952) <> 0) = EmbeddedData.ReadInt32(19956) Then
        result = StringTable.GetString(23798)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23810), EmbeddedData.ReadInt32(19960) <> 0) = EmbeddedData.ReadInt32(19964) Then
        result = StringTable.GetString(23810)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23792), EmbeddedData.ReadInt32(19968) <> 0) = EmbeddedData.ReadInt32(19972) Then
        result = StringTable.GetString(23804)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23771), EmbeddedData.ReadInt32(19976) <> 0) = EmbeddedData.ReadInt32(19980) Then
        result = StringTable.GetString(23768)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(8258), EmbeddedData.ReadInt32(19984) <> 0) = EmbeddedData.ReadInt32(19988) Then
        result = StringTable.GetString(23771)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(2698), EmbeddedData.ReadInt32(19992) <> 0) = EmbeddedData.ReadInt32(19996) Then
        result = StringTable.GetString(16212)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23789), EmbeddedData.ReadInt32(20000) <> 0) = EmbeddedData.ReadInt32(20004) Then
        result = StringTable.GetString(23035)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(13288), EmbeddedData.ReadInt32(20008) <> 0) = EmbeddedData.ReadInt32(20012) Then
        result = StringTable.GetString(13288)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23747), EmbeddedData.ReadInt32(20016) <> 0) = EmbeddedData.ReadInt32(20020) Then
        result = StringTable.GetString(13291)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23783), EmbeddedData.ReadInt32(20024) <> 0) = EmbeddedData.ReadInt32(20028) Then
        result = StringTable.GetString(23840)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23807), EmbeddedData.ReadInt32(20032) <> 0) = EmbeddedData.ReadInt32(20036) Then
        result = StringTable.GetString(22888)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23663), EmbeddedData.ReadInt32(20040) <> 0) = EmbeddedData.ReadInt32(20044) Then
        result = StringTable.GetString(2698)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23801), EmbeddedData.ReadInt32(20048) <> 0) = EmbeddedData.ReadInt32(20052) Then
        result = StringTable.GetString(23843)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(20363), EmbeddedData.ReadInt32(20056) <> 0) = EmbeddedData.ReadInt32(20060) Then
        result = StringTable.GetString(20363)
      ElseIf Clock.CompareStrings(key, StringTable.GetString(23798), EmbeddedData.ReadInt32(20064) <> 0) = EmbeddedData.ReadInt32(20068) Then
        result = StringTable.GetString(23795)
      Else
        ' No test matched, so the same input object is returned, not a copy or a table entry. A
        ' Nothing input comes back as Nothing if no test threw on it.
        result = input
      End If
      ' Single return point: the value is either the winning branch's table string or the fallback
      ' input.
      Return result
    Catch ex As Exception
      ' Records the exception together with the original input and the current value of result
      ' before the failure propagates.
      ErrorLog.Write(ex, input, result)
      ' A bare Throw rethrows the same exception with its original stack trace, which Throw ex
      ' would reset. The caller receives no value, only the exception raised by the failing
      ' comparison or read.
      Throw
    End Try
  End Function
End Class
