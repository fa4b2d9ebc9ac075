' Maps a string key to another string, both drawn from StringTable by numeric id, through one
' shared function on the KeyResolver class. Resolve8 tests the key against the case entries in
' order and returns the entry paired with the first one that matches. By id, most returned entries
' are themselves case keys further on, so the pairs form chains and loops rather than independent
' lookups.
Partial Public NotInheritable Class KeyResolver
    ''' <summary>
    ''' The result is declared as Object, but every branch returns a StringTable entry. If no case
    ''' matches, the function reaches End Function without a Return and yields Nothing, so callers
    ''' must handle a Nothing result.
    ''' </summary>
    Private Shared Function Resolve8(ByVal key As String) As Object
        ' Case expressions are evaluated top to bottom and each one calls StringTable.GetString,
        ' so a key that matches nothing costs 77 table lookups. Matching follows the file's Option
        ' Compare setting. When two case entries hold equal strings, only the earlier one can ever
        ' match.
        Select Case key
            Case StringTable.GetString(23696) : Return StringTable.GetString(23535)
            ' This shows how the chains form: the entry returned here (id 23541) is the case entry
            ' tested a few lines below, which returns id 23511. Resolving again would therefore
            ' step along the chain, provided no earlier case holds an equal string.
            Case StringTable.GetString(4843) : Return StringTable.GetString(23541)
            Case StringTable.GetString(23514) : Return StringTable.GetString(23538)
            Case StringTable.GetString(23705) : Return StringTable.GetString(23669)
            Case StringTable.GetString(23714) : Return StringTable.GetString(23526)
            Case StringTable.GetString(4840) : Return StringTable.GetString(23517)
            Case StringTable.GetString(23687) : Return StringTable.GetString(23523)
            ' Following the ids from 4843 gives 23541, 23511, 23708, 23529, 23705, 23669, 15263,
            ' 23502 and then 4843 again. Repeated resolution starting from entry 4843 therefore
            ' loops back after nine steps.
            Case StringTable.GetString(23541) : Return StringTable.GetString(23511)
            Case StringTable.GetString(23678) : Return StringTable.GetString(23681)
            Case StringTable.GetString(23702) : Return StringTable.GetString(23520)
            Case StringTable.GetString(23681) : Return StringTable.GetString(23514)
            Case StringTable.GetString(23517) : Return StringTable.GetString(23690)
            Case StringTable.GetString(15263) : Return StringTable.GetString(23502)
            Case StringTable.GetString(23523) : Return StringTable.GetString(23505)
            Case StringTable.GetString(23735) : Return StringTable.GetString(23699)
            Case StringTable.GetString(23520) : Return StringTable.GetString(23702)
            Case StringTable.GetString(23672) : Return StringTable.GetString(23532)
            Case StringTable.GetString(23729) : Return StringTable.GetString(23508)
            Case StringTable.GetString(23511) : Return StringTable.GetString(23708)
            Case StringTable.GetString(23708) : Return StringTable.GetString(23529)
            Case StringTable.GetString(23690) : Return StringTable.GetString(23693)
            Case StringTable.GetString(4960) : Return StringTable.GetString(23684)
            Case StringTable.GetString(23535) : Return StringTable.GetString(23714)
            Case StringTable.GetString(23732) : Return StringTable.GetString(23675)
            Case StringTable.GetString(23684) : Return StringTable.GetString(23666)
            Case StringTable.GetString(23675) : Return StringTable.GetString(23717)
            Case StringTable.GetString(23723) : Return StringTable.GetString(23672)
            Case StringTable.GetString(23508) : Return StringTable.GetString(23696)
            ' The key's own entry is returned unchanged, so resolving this key any number of times
            ' gives the same string.
            Case StringTable.GetString(23711) : Return StringTable.GetString(23711)
            Case StringTable.GetString(23526) : Return StringTable.GetString(23678)
            Case StringTable.GetString(23529) : Return StringTable.GetString(23705)
            Case StringTable.GetString(23720) : Return StringTable.GetString(23687)
            Case StringTable.GetString(23726) : Return StringTable.GetString(4840)
            Case StringTable.GetString(23669) : Return StringTable.GetString(15263)
            Case StringTable.GetString(23699) : Return StringTable.GetString(4960)
            Case StringTable.GetString(23738) : Return StringTable.GetString(23726)
            Case StringTable.GetString(23505) : Return StringTable.GetString(23720)
            Case StringTable.GetString(23532) : Return StringTable.GetString(23723)
            Case StringTable.GetString(23693) : Return StringTable.GetString(23732)
            Case StringTable.GetString(23538) : Return StringTable.GetString(23729)
            Case StringTable.GetString(23717) : Return StringTable.GetString(23735)
            Case StringTable.GetString(23502) : Return StringTable.GetString(4843)
            Case StringTable.GetString(23666) : Return StringTable.GetString(23738)
            ' From here on, the ids sit mostly in the 23651 to 23813 range, plus 7435 and 8258. In
            ' the block above, every returned id also appears as a case id in that same block.
            Case StringTable.GetString(23795) : Return StringTable.GetString(23741)
            Case StringTable.GetString(23747) : Return StringTable.GetString(23747)
            Case StringTable.GetString(23804) : Return StringTable.GetString(23753)
            Case StringTable.GetString(23750) : Return StringTable.GetString(23759)
            ' The key's own entry is returned, as with ids 23711 and 23747.
            Case StringTable.GetString(7435) : Return StringTable.GetString(7435)
            Case StringTable.GetString(23777) : Return StringTable.GetString(23765)
            Case StringTable.GetString(23786) : Return StringTable.GetString(23660)
            ' Id 23654 maps to 8258. A later case tests 23654 again, so that later case is never
            ' reached, because this one matches first.
            Case StringTable.GetString(23654) : Return StringTable.GetString(8258)
            Case StringTable.GetString(23744) : Return StringTable.GetString(23750)
            Case StringTable.GetString(23741) : Return StringTable.GetString(23756)
            ' Ids 23657 and 23780 return each other, so resolving twice from either gives back the
            ' starting entry.
            Case StringTable.GetString(23657) : Return StringTable.GetString(23780)
            Case StringTable.GetString(23768) : Return StringTable.GetString(23651)
            Case StringTable.GetString(23789) : Return StringTable.GetString(23786)
            Case StringTable.GetString(23774) : Return StringTable.GetString(23792)
            Case StringTable.GetString(23810) : Return StringTable.GetString(23789)
            Case StringTable.GetString(23759) : Return StringTable.GetString(23762)
            Case StringTable.GetString(23771) : Return StringTable.GetString(23744)
            Case StringTable.GetString(23660) : Return StringTable.GetString(23801)
            Case StringTable.GetString(23801) : Return StringTable.GetString(23774)
            Case StringTable.GetString(23798) : Return StringTable.GetString(23807)
            Case StringTable.GetString(23780) : Return StringTable.GetString(23657)
            Case StringTable.GetString(23783) : Return StringTable.GetString(23654)
            Case StringTable.GetString(23663) : Return StringTable.GetString(23783)
            Case StringTable.GetString(23753) : Return StringTable.GetString(23813)
            Case StringTable.GetString(23792) : Return StringTable.GetString(23663)
            Case StringTable.GetString(23651) : Return StringTable.GetString(23777)
            Case StringTable.GetString(23813) : Return StringTable.GetString(23798)
            Case StringTable.GetString(23765) : Return StringTable.GetString(23810)
            Case StringTable.GetString(23762) : Return StringTable.GetString(23804)
            Case StringTable.GetString(23807) : Return StringTable.GetString(23768)
            Case StringTable.GetString(23756) : Return StringTable.GetString(23771)
            ' Id 8258 leads to 23795, which starts the long chain through 23741, 23756 and onward.
            ' That chain returns to 23654 and then to 8258.
            Case StringTable.GetString(8258) : Return StringTable.GetString(23795)
            Case StringTable.GetString(23654) : Return StringTable.GetString(23795)
            ' Neither id in this pair is used elsewhere in the function. The result is a single
            ' mapping that does not feed into any other case.
            Case StringTable.GetString(22888) : Return StringTable.GetString(2698)

        End Select
    End Function

End Class
