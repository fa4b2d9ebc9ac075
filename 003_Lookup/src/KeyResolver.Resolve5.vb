' Maps a lookup key to a replacement string by testing it, in a fixed order, against 93
' StringTable entries and returning the string paired with the first entry that accepts it; a key
' no entry accepts comes back unchanged. Each test passes the key, the entry and a Boolean flag to
' Clock.CompareString, and counts as a match only when the returned integer equals an expected
' value. Both the flag and the expected value are read from EmbeddedData at runtime. Every index
' used as a result is also tested as a key exactly once, giving seven self-mappings, one swap and
' cycles of 5, 13, 26 and 40 indices.
Partial Public NotInheritable Class KeyResolver
    ''' <summary>
    ''' Private and Shared, so only KeyResolver code can call it, and it keeps no state of its own.
    ''' Repeated calls with the same key give the same answer as long as StringTable, EmbeddedData
    ''' and Clock return the same values. The return type is Object, but every successful path
    ''' yields either a StringTable string or the caller's own key.
    ''' </summary>
    Private Shared Function Resolve5(ByVal key As String) As Object
        ' Starts as Nothing and is assigned only after a branch has already matched and its
        ' GetString call has returned. So if any read or comparison throws, the value handed to
        ' the error log is still Nothing.
        Dim result As Object = Nothing
        Try
            ' Each branch reads two integers from EmbeddedData four bytes apart. The lower offset
            ' becomes the comparison flag (any nonzero value means True), and the next is the
            ' value Clock.CompareString must return for a match. Here they are 14864 and 14868,
            ' and each later branch moves both offsets on by 8, so the branch at position n (from
            ' 0) reads 14864 + 8n and 14868 + 8n. The offsets are literals, so a branch moved
            ' elsewhere in the chain must keep its own pair.
            If Clock.CompareString(key, StringTable.GetString(23535), EmbeddedData.ReadInt32(14864) <> 0) = EmbeddedData.ReadInt32(14868) Then
                ' A self-mapping entry: the result comes from the same table index the key was
                ' tested against. If the comparison accepts text that is not identical to the
                ' entry, the caller receives the table's form rather than its own.
                result = StringTable.GetString(23535)
            ElseIf Clock.CompareString(key, StringTable.GetString(23532), EmbeddedData.ReadInt32(14872) <> 0) = EmbeddedData.ReadInt32(14876) Then
                result = StringTable.GetString(23541)
            ElseIf Clock.CompareString(key, StringTable.GetString(23517), EmbeddedData.ReadInt32(14880) <> 0) = EmbeddedData.ReadInt32(14884) Then
                result = StringTable.GetString(23538)
            ElseIf Clock.CompareString(key, StringTable.GetString(23666), EmbeddedData.ReadInt32(14888) <> 0) = EmbeddedData.ReadInt32(14892) Then
                result = StringTable.GetString(23669)
            ElseIf Clock.CompareString(key, StringTable.GetString(23672), EmbeddedData.ReadInt32(14896) <> 0) = EmbeddedData.ReadInt32(14900) Then
                result = StringTable.GetString(23526)
            ElseIf Clock.CompareString(key, StringTable.GetString(23541), EmbeddedData.ReadInt32(14904) <> 0) = EmbeddedData.ReadInt32(14908) Then
                result = StringTable.GetString(23517)
            ElseIf Clock.CompareString(key, StringTable.GetString(23675), EmbeddedData.ReadInt32(14912) <> 0) = EmbeddedData.ReadInt32(14916) Then
                result = StringTable.GetString(23523)
            ElseIf Clock.CompareString(key, StringTable.GetString(23526), EmbeddedData.ReadInt32(14920) <> 0) = EmbeddedData.ReadInt32(14924) Then
                result = StringTable.GetString(23511)
            ElseIf Clock.CompareString(key, StringTable.GetString(23678), EmbeddedData.ReadInt32(14928) <> 0) = EmbeddedData.ReadInt32(14932) Then
                result = StringTable.GetString(23681)
            ElseIf Clock.CompareString(key, StringTable.GetString(23538), EmbeddedData.ReadInt32(14936) <> 0) = EmbeddedData.ReadInt32(14940) Then
                result = StringTable.GetString(23520)
            ElseIf Clock.CompareString(key, StringTable.GetString(23684), EmbeddedData.ReadInt32(14944) <> 0) = EmbeddedData.ReadInt32(14948) Then
                result = StringTable.GetString(23514)
            ElseIf Clock.CompareString(key, StringTable.GetString(23687), EmbeddedData.ReadInt32(14952) <> 0) = EmbeddedData.ReadInt32(14956) Then
                result = StringTable.GetString(23690)
            ElseIf Clock.CompareString(key, StringTable.GetString(23505), EmbeddedData.ReadInt32(14960) <> 0) = EmbeddedData.ReadInt32(14964) Then
                result = StringTable.GetString(23502)
            ElseIf Clock.CompareString(key, StringTable.GetString(23693), EmbeddedData.ReadInt32(14968) <> 0) = EmbeddedData.ReadInt32(14972) Then
                result = StringTable.GetString(23505)
            ElseIf Clock.CompareString(key, StringTable.GetString(23696), EmbeddedData.ReadInt32(14976) <> 0) = EmbeddedData.ReadInt32(14980) Then
                result = StringTable.GetString(23699)
            ElseIf Clock.CompareString(key, StringTable.GetString(23699), EmbeddedData.ReadInt32(14984) <> 0) = EmbeddedData.ReadInt32(14988) Then
                result = StringTable.GetString(23702)
            ElseIf Clock.CompareString(key, StringTable.GetString(23669), EmbeddedData.ReadInt32(14992) <> 0) = EmbeddedData.ReadInt32(14996) Then
                result = StringTable.GetString(23532)
            ElseIf Clock.CompareString(key, StringTable.GetString(23705), EmbeddedData.ReadInt32(15000) <> 0) = EmbeddedData.ReadInt32(15004) Then
                result = StringTable.GetString(23508)
            ElseIf Clock.CompareString(key, StringTable.GetString(23681), EmbeddedData.ReadInt32(15008) <> 0) = EmbeddedData.ReadInt32(15012) Then
                result = StringTable.GetString(23708)
            ElseIf Clock.CompareString(key, StringTable.GetString(23702), EmbeddedData.ReadInt32(15016) <> 0) = EmbeddedData.ReadInt32(15020) Then
                result = StringTable.GetString(23529)
            ElseIf Clock.CompareString(key, StringTable.GetString(23690), EmbeddedData.ReadInt32(15024) <> 0) = EmbeddedData.ReadInt32(15028) Then
                result = StringTable.GetString(23693)
            ElseIf Clock.CompareString(key, StringTable.GetString(23529), EmbeddedData.ReadInt32(15032) <> 0) = EmbeddedData.ReadInt32(15036) Then
                result = StringTable.GetString(23684)
            ElseIf Clock.CompareString(key, StringTable.GetString(23711), EmbeddedData.ReadInt32(15040) <> 0) = EmbeddedData.ReadInt32(15044) Then
                result = StringTable.GetString(23714)
            ElseIf Clock.CompareString(key, StringTable.GetString(23508), EmbeddedData.ReadInt32(15048) <> 0) = EmbeddedData.ReadInt32(15052) Then
                result = StringTable.GetString(23675)
            ElseIf Clock.CompareString(key, StringTable.GetString(23708), EmbeddedData.ReadInt32(15056) <> 0) = EmbeddedData.ReadInt32(15060) Then
                result = StringTable.GetString(23666)
            ElseIf Clock.CompareString(key, StringTable.GetString(23714), EmbeddedData.ReadInt32(15064) <> 0) = EmbeddedData.ReadInt32(15068) Then
                result = StringTable.GetString(23717)
            ElseIf Clock.CompareString(key, StringTable.GetString(23717), EmbeddedData.ReadInt32(15072) <> 0) = EmbeddedData.ReadInt32(15076) Then
                result = StringTable.GetString(23672)
            ElseIf Clock.CompareString(key, StringTable.GetString(23511), EmbeddedData.ReadInt32(15080) <> 0) = EmbeddedData.ReadInt32(15084) Then
                result = StringTable.GetString(23696)
            ElseIf Clock.CompareString(key, StringTable.GetString(4840), EmbeddedData.ReadInt32(15088) <> 0) = EmbeddedData.ReadInt32(15092) Then
                result = StringTable.GetString(23711)
            ElseIf Clock.CompareString(key, StringTable.GetString(23523), EmbeddedData.ReadInt32(15096) <> 0) = EmbeddedData.ReadInt32(15100) Then
                result = StringTable.GetString(23678)
            ElseIf Clock.CompareString(key, StringTable.GetString(23720), EmbeddedData.ReadInt32(15104) <> 0) = EmbeddedData.ReadInt32(15108) Then
                result = StringTable.GetString(23705)
            ElseIf Clock.CompareString(key, StringTable.GetString(23502), EmbeddedData.ReadInt32(15112) <> 0) = EmbeddedData.ReadInt32(15116) Then
                result = StringTable.GetString(23687)
            ElseIf Clock.CompareString(key, StringTable.GetString(23723), EmbeddedData.ReadInt32(15120) <> 0) = EmbeddedData.ReadInt32(15124) Then
                result = StringTable.GetString(4840)
            ElseIf Clock.CompareString(key, StringTable.GetString(15263), EmbeddedData.ReadInt32(15128) <> 0) = EmbeddedData.ReadInt32(15132) Then
                result = StringTable.GetString(15263)
            ElseIf Clock.CompareString(key, StringTable.GetString(23514), EmbeddedData.ReadInt32(15136) <> 0) = EmbeddedData.ReadInt32(15140) Then
                result = StringTable.GetString(4960)
            ElseIf Clock.CompareString(key, StringTable.GetString(23816), EmbeddedData.ReadInt32(15144) <> 0) = EmbeddedData.ReadInt32(15148) Then
                result = StringTable.GetString(23726)
            ElseIf Clock.CompareString(key, StringTable.GetString(23726), EmbeddedData.ReadInt32(15152) <> 0) = EmbeddedData.ReadInt32(15156) Then
                result = StringTable.GetString(23720)
            ElseIf Clock.CompareString(key, StringTable.GetString(23729), EmbeddedData.ReadInt32(15160) <> 0) = EmbeddedData.ReadInt32(15164) Then
                result = StringTable.GetString(23723)
            ElseIf Clock.CompareString(key, StringTable.GetString(4960), EmbeddedData.ReadInt32(15168) <> 0) = EmbeddedData.ReadInt32(15172) Then
                result = StringTable.GetString(23732)
            ElseIf Clock.CompareString(key, StringTable.GetString(23520), EmbeddedData.ReadInt32(15176) <> 0) = EmbeddedData.ReadInt32(15180) Then
                result = StringTable.GetString(23729)
            ElseIf Clock.CompareString(key, StringTable.GetString(23819), EmbeddedData.ReadInt32(15184) <> 0) = EmbeddedData.ReadInt32(15188) Then
                result = StringTable.GetString(23735)
            ElseIf Clock.CompareString(key, StringTable.GetString(23732), EmbeddedData.ReadInt32(15192) <> 0) = EmbeddedData.ReadInt32(15196) Then
                result = StringTable.GetString(4843)
            ElseIf Clock.CompareString(key, StringTable.GetString(23822), EmbeddedData.ReadInt32(15200) <> 0) = EmbeddedData.ReadInt32(15204) Then
                result = StringTable.GetString(23822)
            ElseIf Clock.CompareString(key, StringTable.GetString(23825), EmbeddedData.ReadInt32(15208) <> 0) = EmbeddedData.ReadInt32(15212) Then
                result = StringTable.GetString(23816)
            ElseIf Clock.CompareString(key, StringTable.GetString(23828), EmbeddedData.ReadInt32(15216) <> 0) = EmbeddedData.ReadInt32(15220) Then
                result = StringTable.GetString(23828)
            ElseIf Clock.CompareString(key, StringTable.GetString(23831), EmbeddedData.ReadInt32(15224) <> 0) = EmbeddedData.ReadInt32(15228) Then
                result = StringTable.GetString(23819)
            ElseIf Clock.CompareString(key, StringTable.GetString(4843), EmbeddedData.ReadInt32(15232) <> 0) = EmbeddedData.ReadInt32(15236) Then
                result = StringTable.GetString(23831)
            ElseIf Clock.CompareString(key, StringTable.GetString(23735), EmbeddedData.ReadInt32(15240) <> 0) = EmbeddedData.ReadInt32(15244) Then
                result = StringTable.GetString(23834)
            ElseIf Clock.CompareString(key, StringTable.GetString(23837), EmbeddedData.ReadInt32(15248) <> 0) = EmbeddedData.ReadInt32(15252) Then
                result = StringTable.GetString(23837)
            ElseIf Clock.CompareString(key, StringTable.GetString(23834), EmbeddedData.ReadInt32(15256) <> 0) = EmbeddedData.ReadInt32(15260) Then
                result = StringTable.GetString(23825)
            ElseIf Clock.CompareString(key, StringTable.GetString(3360), EmbeddedData.ReadInt32(15264) <> 0) = EmbeddedData.ReadInt32(15268) Then
                result = StringTable.GetString(23738)
            ElseIf Clock.CompareString(key, StringTable.GetString(23738), EmbeddedData.ReadInt32(15272) <> 0) = EmbeddedData.ReadInt32(15276) Then
                result = StringTable.GetString(3360)
            ElseIf Clock.CompareString(key, StringTable.GetString(23741), EmbeddedData.ReadInt32(15280) <> 0) = EmbeddedData.ReadInt32(15284) Then
                result = StringTable.GetString(23741)
            ElseIf Clock.CompareString(key, StringTable.GetString(23744), EmbeddedData.ReadInt32(15288) <> 0) = EmbeddedData.ReadInt32(15292) Then
                result = StringTable.GetString(23747)
            ElseIf Clock.CompareString(key, StringTable.GetString(23750), EmbeddedData.ReadInt32(15296) <> 0) = EmbeddedData.ReadInt32(15300) Then
                result = StringTable.GetString(23753)
            ElseIf Clock.CompareString(key, StringTable.GetString(23756), EmbeddedData.ReadInt32(15304) <> 0) = EmbeddedData.ReadInt32(15308) Then
                result = StringTable.GetString(23759)
            ElseIf Clock.CompareString(key, StringTable.GetString(23762), EmbeddedData.ReadInt32(15312) <> 0) = EmbeddedData.ReadInt32(15316) Then
                result = StringTable.GetString(7435)
            ElseIf Clock.CompareString(key, StringTable.GetString(23753), EmbeddedData.ReadInt32(15320) <> 0) = EmbeddedData.ReadInt32(15324) Then
                result = StringTable.GetString(23765)
            ElseIf Clock.CompareString(key, StringTable.GetString(23768), EmbeddedData.ReadInt32(15328) <> 0) = EmbeddedData.ReadInt32(15332) Then
                result = StringTable.GetString(23660)
            ElseIf Clock.CompareString(key, StringTable.GetString(8258), EmbeddedData.ReadInt32(15336) <> 0) = EmbeddedData.ReadInt32(15340) Then
                result = StringTable.GetString(8258)
            ElseIf Clock.CompareString(key, StringTable.GetString(23771), EmbeddedData.ReadInt32(15344) <> 0) = EmbeddedData.ReadInt32(15348) Then
                result = StringTable.GetString(23750)
            ElseIf Clock.CompareString(key, StringTable.GetString(23774), EmbeddedData.ReadInt32(15352) <> 0) = EmbeddedData.ReadInt32(15356) Then
                result = StringTable.GetString(23756)
            ElseIf Clock.CompareString(key, StringTable.GetString(23777), EmbeddedData.ReadInt32(15360) <> 0) = EmbeddedData.ReadInt32(15364) Then
                result = StringTable.GetString(23780)
            ElseIf Clock.CompareString(key, StringTable.GetString(23747), EmbeddedData.ReadInt32(15368) <> 0) = EmbeddedData.ReadInt32(15372) Then
                result = StringTable.GetString(23651)
            ElseIf Clock.CompareString(key, StringTable.GetString(23783), EmbeddedData.ReadInt32(15376) <> 0) = EmbeddedData.ReadInt32(15380) Then
                result = StringTable.GetString(23786)
            ElseIf Clock.CompareString(key, StringTable.GetString(23789), EmbeddedData.ReadInt32(15384) <> 0) = EmbeddedData.ReadInt32(15388) Then
                result = StringTable.GetString(23792)
            ElseIf Clock.CompareString(key, StringTable.GetString(23795), EmbeddedData.ReadInt32(15392) <> 0) = EmbeddedData.ReadInt32(15396) Then
                result = StringTable.GetString(23789)
            ElseIf Clock.CompareString(key, StringTable.GetString(23780), EmbeddedData.ReadInt32(15400) <> 0) = EmbeddedData.ReadInt32(15404) Then
                result = StringTable.GetString(23762)
            ElseIf Clock.CompareString(key, StringTable.GetString(23798), EmbeddedData.ReadInt32(15408) <> 0) = EmbeddedData.ReadInt32(15412) Then
                result = StringTable.GetString(23744)
            ElseIf Clock.CompareString(key, StringTable.GetString(23759), EmbeddedData.ReadInt32(15416) <> 0) = EmbeddedData.ReadInt32(15420) Then
                result = StringTable.GetString(23801)
            ElseIf Clock.CompareString(key, StringTable.GetString(23804), EmbeddedData.ReadInt32(15424) <> 0) = EmbeddedData.ReadInt32(15428) Then
                result = StringTable.GetString(23774)
            ElseIf Clock.CompareString(key, StringTable.GetString(23801), EmbeddedData.ReadInt32(15432) <> 0) = EmbeddedData.ReadInt32(15436) Then
                result = StringTable.GetString(23807)
            ElseIf Clock.CompareString(key, StringTable.GetString(23663), EmbeddedData.ReadInt32(15440) <> 0) = EmbeddedData.ReadInt32(15444) Then
                result = StringTable.GetString(23657)
            ElseIf Clock.CompareString(key, StringTable.GetString(23810), EmbeddedData.ReadInt32(15448) <> 0) = EmbeddedData.ReadInt32(15452) Then
                result = StringTable.GetString(23654)
            ElseIf Clock.CompareString(key, StringTable.GetString(23660), EmbeddedData.ReadInt32(15456) <> 0) = EmbeddedData.ReadInt32(15460) Then
                result = StringTable.GetString(23783)
            ElseIf Clock.CompareString(key, StringTable.GetString(16212), EmbeddedData.ReadInt32(15464) <> 0) = EmbeddedData.ReadInt32(15468) Then
                result = StringTable.GetString(23813)
            ElseIf Clock.CompareString(key, StringTable.GetString(23654), EmbeddedData.ReadInt32(15472) <> 0) = EmbeddedData.ReadInt32(15476) Then
                result = StringTable.GetString(23663)
            ElseIf Clock.CompareString(key, StringTable.GetString(23813), EmbeddedData.ReadInt32(15480) <> 0) = EmbeddedData.ReadInt32(15484) Then
                result = StringTable.GetString(23777)
            ElseIf Clock.CompareString(key, StringTable.GetString(7435), EmbeddedData.ReadInt32(15488) <> 0) = EmbeddedData.ReadInt32(15492) Then
                result = StringTable.GetString(23798)
            ElseIf Clock.CompareString(key, StringTable.GetString(23840), EmbeddedData.ReadInt32(15496) <> 0) = EmbeddedData.ReadInt32(15500) Then
                result = StringTable.GetString(23810)
            ElseIf Clock.CompareString(key, StringTable.GetString(23792), EmbeddedData.ReadInt32(15504) <> 0) = EmbeddedData.ReadInt32(15508) Then
                result = StringTable.GetString(23804)
            ElseIf Clock.CompareString(key, StringTable.GetString(23035), EmbeddedData.ReadInt32(15512) <> 0) = EmbeddedData.ReadInt32(15516) Then
                result = StringTable.GetString(23768)
            ElseIf Clock.CompareString(key, StringTable.GetString(23657), EmbeddedData.ReadInt32(15520) <> 0) = EmbeddedData.ReadInt32(15524) Then
                result = StringTable.GetString(23771)
            ElseIf Clock.CompareString(key, StringTable.GetString(23786), EmbeddedData.ReadInt32(15528) <> 0) = EmbeddedData.ReadInt32(15532) Then
                result = StringTable.GetString(16212)
            ElseIf Clock.CompareString(key, StringTable.GetString(23843), EmbeddedData.ReadInt32(15536) <> 0) = EmbeddedData.ReadInt32(15540) Then
                result = StringTable.GetString(23035)
            ElseIf Clock.CompareString(key, StringTable.GetString(13291), EmbeddedData.ReadInt32(15544) <> 0) = EmbeddedData.ReadInt32(15548) Then
                result = StringTable.GetString(13288)
            ElseIf Clock.CompareString(key, StringTable.GetString(23765), EmbeddedData.ReadInt32(15552) <> 0) = EmbeddedData.ReadInt32(15556) Then
                result = StringTable.GetString(13291)
            ElseIf Clock.CompareString(key, StringTable.GetString(20363), EmbeddedData.ReadInt32(15560) <> 0) = EmbeddedData.ReadInt32(15564) Then
                result = StringTable.GetString(23840)
            ElseIf Clock.CompareString(key, StringTable.GetString(13288), EmbeddedData.ReadInt32(15568) <> 0) = EmbeddedData.ReadInt32(15572) Then
                result = StringTable.GetString(22888)
            ElseIf Clock.CompareString(key, StringTable.GetString(23807), EmbeddedData.ReadInt32(15576) <> 0) = EmbeddedData.ReadInt32(15580) Then
                result = StringTable.GetString(2698)
            ElseIf Clock.CompareString(key, StringTable.GetString(2698), EmbeddedData.ReadInt32(15584) <> 0) = EmbeddedData.ReadInt32(15588) Then
                result = StringTable.GetString(23843)
            ElseIf Clock.CompareString(key, StringTable.GetString(22888), EmbeddedData.ReadInt32(15592) <> 0) = EmbeddedData.ReadInt32(15596) Then
                result = StringTable.GetString(20363)
            ElseIf Clock.CompareString(key, StringTable.GetString(23651), EmbeddedData.ReadInt32(15600) <> 0) = EmbeddedData.ReadInt32(15604) Then
                result = StringTable.GetString(23795)
            Else
                result = key
            End If
            ' Single exit for every successful path; the value is either a StringTable string or
            ' the original key.
            Return result

        Catch ex As Exception
            ' Records the exception together with the key being resolved and the current result,
            ' which is Nothing for any failure inside the tests, as noted at its declaration.
            ErrorLog.hata_kaydet(ex, key, result)
            ' A bare Throw rethrows the same exception object with its original stack trace.
            ' Callers therefore see the underlying failure, and logging does not swallow it.
            Throw
        End Try
    End Function
End Class
