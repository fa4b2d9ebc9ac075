Partial Public NotInheritable Class KeyResolver

    ''' <summary>
    ''' Maps a key to its paired label through a fixed chain of 93 comparisons tested in order. The
    ''' first matching entry wins, and a key that matches none is returned unchanged. The return
    ''' type is Object, so callers get either a table string or the key as passed.
    ''' </summary>
    Private Shared Function ResolveLabel(ByVal key As String) As Object
        ' Starts as Nothing so the Catch block can log whatever had been chosen when a failure
        ' occurred. A failure before any match logs Nothing here.
        Dim result As Object = Nothing
        Try
            ' The comparisons use this copy, so key itself is left for the fall-through return and
            ' for the error log.
            Dim text As String = key
            ' Each test reads two integers from EmbeddedData, eight bytes per entry. Branch n,
            ' counting from 0, reads offsets 21560 + 8n and 21564 + 8n, so the last branch (n =
            ' 92) reads 22296 and 22300. The first integer, taken as zero or nonzero, becomes the
            ' third argument of CompareStrings. The second is the value the comparison result must
            ' equal to count as a match, so a match is not assumed to be zero. Adding, removing or
            ' moving an entry means keeping both integers and the string pair in step.
            If Clock.CompareStrings(text, StringTable.GetString(23502), EmbeddedData.ReadInt32(21560) <> 0) = EmbeddedData.ReadInt32(21564) Then
                ' Labels come from the same set of strings as keys. Entry 23535, returned here, is
                ' tested as a key further down, where it maps to entry 3360. Resolving a returned
                ' label a second time therefore yields a different string, not the original key,
                ' so a value should be resolved only once.
                result = StringTable.GetString(23535)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(4843), EmbeddedData.ReadInt32(21568) <> 0) = EmbeddedData.ReadInt32(21572) Then
                ' Order matters: if an input compares equal to more than one stored key under that
                ' entry's comparison setting, only the earlier branch's label is returned.
                ' Reordering entries can change results.
                result = StringTable.GetString(23541)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23538), EmbeddedData.ReadInt32(21576) <> 0) = EmbeddedData.ReadInt32(21580) Then
                ' This entry returns its own key string. A match here hands back the stored string
                ' rather than the object the caller passed, which is what the Else branch would
                ' return.
                result = StringTable.GetString(23538)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23678), EmbeddedData.ReadInt32(21584) <> 0) = EmbeddedData.ReadInt32(21588) Then
                result = StringTable.GetString(23669)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23675), EmbeddedData.ReadInt32(21592) <> 0) = EmbeddedData.ReadInt32(21596) Then
                result = StringTable.GetString(23526)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(4840), EmbeddedData.ReadInt32(21600) <> 0) = EmbeddedData.ReadInt32(21604) Then
                result = StringTable.GetString(23517)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23693), EmbeddedData.ReadInt32(21608) <> 0) = EmbeddedData.ReadInt32(21612) Then
                result = StringTable.GetString(23523)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23705), EmbeddedData.ReadInt32(21616) <> 0) = EmbeddedData.ReadInt32(21620) Then
                result = StringTable.GetString(23511)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23523), EmbeddedData.ReadInt32(21624) <> 0) = EmbeddedData.ReadInt32(21628) Then
                result = StringTable.GetString(23681)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23687), EmbeddedData.ReadInt32(21632) <> 0) = EmbeddedData.ReadInt32(21636) Then
                result = StringTable.GetString(23520)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23825), EmbeddedData.ReadInt32(21640) <> 0) = EmbeddedData.ReadInt32(21644) Then
                result = StringTable.GetString(23514)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23714), EmbeddedData.ReadInt32(21648) <> 0) = EmbeddedData.ReadInt32(21652) Then
                result = StringTable.GetString(23690)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23681), EmbeddedData.ReadInt32(21656) <> 0) = EmbeddedData.ReadInt32(21660) Then
                ' Entry 23681 maps to entry 23502, the key tested first. Mappings run in chains
                ' across the table, so changing one string entry can alter both a key and some
                ' other key's label.
                result = StringTable.GetString(23502)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23828), EmbeddedData.ReadInt32(21664) <> 0) = EmbeddedData.ReadInt32(21668) Then
                result = StringTable.GetString(23505)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23517), EmbeddedData.ReadInt32(21672) <> 0) = EmbeddedData.ReadInt32(21676) Then
                result = StringTable.GetString(23699)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(3360), EmbeddedData.ReadInt32(21680) <> 0) = EmbeddedData.ReadInt32(21684) Then
                result = StringTable.GetString(23702)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23690), EmbeddedData.ReadInt32(21688) <> 0) = EmbeddedData.ReadInt32(21692) Then
                result = StringTable.GetString(23532)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23666), EmbeddedData.ReadInt32(21696) <> 0) = EmbeddedData.ReadInt32(21700) Then
                result = StringTable.GetString(23508)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23520), EmbeddedData.ReadInt32(21704) <> 0) = EmbeddedData.ReadInt32(21708) Then
                result = StringTable.GetString(23708)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23511), EmbeddedData.ReadInt32(21712) <> 0) = EmbeddedData.ReadInt32(21716) Then
                result = StringTable.GetString(23529)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23732), EmbeddedData.ReadInt32(21720) <> 0) = EmbeddedData.ReadInt32(21724) Then
                result = StringTable.GetString(23693)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23684), EmbeddedData.ReadInt32(21728) <> 0) = EmbeddedData.ReadInt32(21732) Then
                ' Like the earlier self-mapped entry, this returns the stored key string rather
                ' than the caller's object.
                result = StringTable.GetString(23684)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23514), EmbeddedData.ReadInt32(21736) <> 0) = EmbeddedData.ReadInt32(21740) Then
                result = StringTable.GetString(23714)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23508), EmbeddedData.ReadInt32(21744) <> 0) = EmbeddedData.ReadInt32(21748) Then
                result = StringTable.GetString(23675)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23505), EmbeddedData.ReadInt32(21752) <> 0) = EmbeddedData.ReadInt32(21756) Then
                result = StringTable.GetString(23666)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23729), EmbeddedData.ReadInt32(21760) <> 0) = EmbeddedData.ReadInt32(21764) Then
                result = StringTable.GetString(23717)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23708), EmbeddedData.ReadInt32(21768) <> 0) = EmbeddedData.ReadInt32(21772) Then
                result = StringTable.GetString(23672)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23711), EmbeddedData.ReadInt32(21776) <> 0) = EmbeddedData.ReadInt32(21780) Then
                result = StringTable.GetString(23696)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23822), EmbeddedData.ReadInt32(21784) <> 0) = EmbeddedData.ReadInt32(21788) Then
                result = StringTable.GetString(23711)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23529), EmbeddedData.ReadInt32(21792) <> 0) = EmbeddedData.ReadInt32(21796) Then
                result = StringTable.GetString(23678)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23735), EmbeddedData.ReadInt32(21800) <> 0) = EmbeddedData.ReadInt32(21804) Then
                result = StringTable.GetString(23705)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23831), EmbeddedData.ReadInt32(21808) <> 0) = EmbeddedData.ReadInt32(21812) Then
                result = StringTable.GetString(23687)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23541), EmbeddedData.ReadInt32(21816) <> 0) = EmbeddedData.ReadInt32(21820) Then
                result = StringTable.GetString(4840)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23717), EmbeddedData.ReadInt32(21824) <> 0) = EmbeddedData.ReadInt32(21828) Then
                result = StringTable.GetString(15263)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23723), EmbeddedData.ReadInt32(21832) <> 0) = EmbeddedData.ReadInt32(21836) Then
                result = StringTable.GetString(4960)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23532), EmbeddedData.ReadInt32(21840) <> 0) = EmbeddedData.ReadInt32(21844) Then
                result = StringTable.GetString(23726)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23816), EmbeddedData.ReadInt32(21848) <> 0) = EmbeddedData.ReadInt32(21852) Then
                result = StringTable.GetString(23720)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23696), EmbeddedData.ReadInt32(21856) <> 0) = EmbeddedData.ReadInt32(21860) Then
                result = StringTable.GetString(23723)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23720), EmbeddedData.ReadInt32(21864) <> 0) = EmbeddedData.ReadInt32(21868) Then
                result = StringTable.GetString(23732)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23672), EmbeddedData.ReadInt32(21872) <> 0) = EmbeddedData.ReadInt32(21876) Then
                result = StringTable.GetString(23729)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23837), EmbeddedData.ReadInt32(21880) <> 0) = EmbeddedData.ReadInt32(21884) Then
                result = StringTable.GetString(23735)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23669), EmbeddedData.ReadInt32(21888) <> 0) = EmbeddedData.ReadInt32(21892) Then
                result = StringTable.GetString(4843)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23726), EmbeddedData.ReadInt32(21896) <> 0) = EmbeddedData.ReadInt32(21900) Then
                result = StringTable.GetString(23822)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23834), EmbeddedData.ReadInt32(21904) <> 0) = EmbeddedData.ReadInt32(21908) Then
                result = StringTable.GetString(23816)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(4960), EmbeddedData.ReadInt32(21912) <> 0) = EmbeddedData.ReadInt32(21916) Then
                result = StringTable.GetString(23828)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23526), EmbeddedData.ReadInt32(21920) <> 0) = EmbeddedData.ReadInt32(21924) Then
                result = StringTable.GetString(23819)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23819), EmbeddedData.ReadInt32(21928) <> 0) = EmbeddedData.ReadInt32(21932) Then
                result = StringTable.GetString(23831)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23738), EmbeddedData.ReadInt32(21936) <> 0) = EmbeddedData.ReadInt32(21940) Then
                result = StringTable.GetString(23834)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(15263), EmbeddedData.ReadInt32(21944) <> 0) = EmbeddedData.ReadInt32(21948) Then
                result = StringTable.GetString(23837)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23699), EmbeddedData.ReadInt32(21952) <> 0) = EmbeddedData.ReadInt32(21956) Then
                result = StringTable.GetString(23825)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23702), EmbeddedData.ReadInt32(21960) <> 0) = EmbeddedData.ReadInt32(21964) Then
                result = StringTable.GetString(23738)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23535), EmbeddedData.ReadInt32(21968) <> 0) = EmbeddedData.ReadInt32(21972) Then
                result = StringTable.GetString(3360)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23756), EmbeddedData.ReadInt32(21976) <> 0) = EmbeddedData.ReadInt32(21980) Then
                result = StringTable.GetString(23741)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23789), EmbeddedData.ReadInt32(21984) <> 0) = EmbeddedData.ReadInt32(21988) Then
                result = StringTable.GetString(23747)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23777), EmbeddedData.ReadInt32(21992) <> 0) = EmbeddedData.ReadInt32(21996) Then
                result = StringTable.GetString(23753)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23801), EmbeddedData.ReadInt32(22000) <> 0) = EmbeddedData.ReadInt32(22004) Then
                result = StringTable.GetString(23759)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23774), EmbeddedData.ReadInt32(22008) <> 0) = EmbeddedData.ReadInt32(22012) Then
                result = StringTable.GetString(7435)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23840), EmbeddedData.ReadInt32(22016) <> 0) = EmbeddedData.ReadInt32(22020) Then
                result = StringTable.GetString(23765)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23753), EmbeddedData.ReadInt32(22024) <> 0) = EmbeddedData.ReadInt32(22028) Then
                result = StringTable.GetString(23660)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23768), EmbeddedData.ReadInt32(22032) <> 0) = EmbeddedData.ReadInt32(22036) Then
                result = StringTable.GetString(8258)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23810), EmbeddedData.ReadInt32(22040) <> 0) = EmbeddedData.ReadInt32(22044) Then
                result = StringTable.GetString(23750)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23660), EmbeddedData.ReadInt32(22048) <> 0) = EmbeddedData.ReadInt32(22052) Then
                result = StringTable.GetString(23756)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23807), EmbeddedData.ReadInt32(22056) <> 0) = EmbeddedData.ReadInt32(22060) Then
                result = StringTable.GetString(23780)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23657), EmbeddedData.ReadInt32(22064) <> 0) = EmbeddedData.ReadInt32(22068) Then
                result = StringTable.GetString(23651)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23771), EmbeddedData.ReadInt32(22072) <> 0) = EmbeddedData.ReadInt32(22076) Then
                result = StringTable.GetString(23786)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23744), EmbeddedData.ReadInt32(22080) <> 0) = EmbeddedData.ReadInt32(22084) Then
                result = StringTable.GetString(23792)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23663), EmbeddedData.ReadInt32(22088) <> 0) = EmbeddedData.ReadInt32(22092) Then
                result = StringTable.GetString(23789)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23798), EmbeddedData.ReadInt32(22096) <> 0) = EmbeddedData.ReadInt32(22100) Then
                result = StringTable.GetString(23762)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23750), EmbeddedData.ReadInt32(22104) <> 0) = EmbeddedData.ReadInt32(22108) Then
                result = StringTable.GetString(23744)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(16212), EmbeddedData.ReadInt32(22112) <> 0) = EmbeddedData.ReadInt32(22116) Then
                result = StringTable.GetString(23801)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23747), EmbeddedData.ReadInt32(22120) <> 0) = EmbeddedData.ReadInt32(22124) Then
                result = StringTable.GetString(23774)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23783), EmbeddedData.ReadInt32(22128) <> 0) = EmbeddedData.ReadInt32(22132) Then
                result = StringTable.GetString(23807)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(8258), EmbeddedData.ReadInt32(22136) <> 0) = EmbeddedData.ReadInt32(22140) Then
                result = StringTable.GetString(23657)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(22888), EmbeddedData.ReadInt32(22144) <> 0) = EmbeddedData.ReadInt32(22148) Then
                result = StringTable.GetString(23654)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23795), EmbeddedData.ReadInt32(22152) <> 0) = EmbeddedData.ReadInt32(22156) Then
                result = StringTable.GetString(23783)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23765), EmbeddedData.ReadInt32(22160) <> 0) = EmbeddedData.ReadInt32(22164) Then
                result = StringTable.GetString(23813)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23792), EmbeddedData.ReadInt32(22168) <> 0) = EmbeddedData.ReadInt32(22172) Then
                result = StringTable.GetString(23663)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(13288), EmbeddedData.ReadInt32(22176) <> 0) = EmbeddedData.ReadInt32(22180) Then
                result = StringTable.GetString(23777)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23762), EmbeddedData.ReadInt32(22184) <> 0) = EmbeddedData.ReadInt32(22188) Then
                result = StringTable.GetString(23798)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23035), EmbeddedData.ReadInt32(22192) <> 0) = EmbeddedData.ReadInt32(22196) Then
                result = StringTable.GetString(23810)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23759), EmbeddedData.ReadInt32(22200) <> 0) = EmbeddedData.ReadInt32(22204) Then
                result = StringTable.GetString(23804)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23813), EmbeddedData.ReadInt32(22208) <> 0) = EmbeddedData.ReadInt32(22212) Then
                result = StringTable.GetString(23768)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23843), EmbeddedData.ReadInt32(22216) <> 0) = EmbeddedData.ReadInt32(22220) Then
                result = StringTable.GetString(23771)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23780), EmbeddedData.ReadInt32(22224) <> 0) = EmbeddedData.ReadInt32(22228) Then
                result = StringTable.GetString(16212)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(7435), EmbeddedData.ReadInt32(22232) <> 0) = EmbeddedData.ReadInt32(22236) Then
                result = StringTable.GetString(23035)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(2698), EmbeddedData.ReadInt32(22240) <> 0) = EmbeddedData.ReadInt32(22244) Then
                result = StringTable.GetString(13288)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23804), EmbeddedData.ReadInt32(22248) <> 0) = EmbeddedData.ReadInt32(22252) Then
                result = StringTable.GetString(13291)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23651), EmbeddedData.ReadInt32(22256) <> 0) = EmbeddedData.ReadInt32(22260) Then
                result = StringTable.GetString(23840)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23786), EmbeddedData.ReadInt32(22264) <> 0) = EmbeddedData.ReadInt32(22268) Then
                result = StringTable.GetString(22888)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23741), EmbeddedData.ReadInt32(22272) <> 0) = EmbeddedData.ReadInt32(22276) Then
                result = StringTable.GetString(2698)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(13291), EmbeddedData.ReadInt32(22280) <> 0) = EmbeddedData.ReadInt32(22284) Then
                result = StringTable.GetString(23843)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(23654), EmbeddedData.ReadInt32(22288) <> 0) = EmbeddedData.ReadInt32(22292) Then
                result = StringTable.GetString(20363)
            ElseIf Clock.CompareStrings(text, StringTable.GetString(20363), EmbeddedData.ReadInt32(22296) <> 0) = EmbeddedData.ReadInt32(22300) Then
                ' Every branch reads its strings and integers again on each call. A key matched
                ' near the end pays for all earlier tests, and an unmatched key pays for all 93.
                result = StringTable.GetString(23795)
            Else
                ' A key that matches no entry comes back as the same object that was passed in.
                result = key
            End If
            ' The return sits inside Try, so a failure in any table read or comparison goes to the
            ' Catch below.
            Return result
        Catch ex As Exception
            ' Records the exception together with the key and any result chosen so far, before the
            ' exception leaves this method.
            ErrorLog.Write(ex, key, result)
            ' A bare Throw rethrows the original exception with its stack trace intact. Callers
            ' see the failure from the table read or comparison, not one raised here.
            Throw
        End Try
    End Function

End Class
