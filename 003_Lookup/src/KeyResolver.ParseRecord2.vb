Partial Public NotInheritable Class KeyResolver
#Region "Metodlar"
    ''' <summary>
    ''' Decodes a record in three stages: the header picks where the type code and text sit in
    ''' source, each slice of the text is converted by that code, and the footer picks how pieces of
    ''' the converted value are reassembled.
    ''' </summary>
    Private Shared Function ParseRecord2(ByVal source As String) As Object
        Try
            Dim result As Object = ""
            Dim text As String = ""
            ' If no header branch matches, typeCode stays 0 and text stays empty, so the
            ' conversion loop sees only those defaults.
            Dim typeCode As Single
            Dim parts As String()
            ' The header and the footer are tested against the same six table strings, but they
            ' choose independently, so a record may pair any header layout with any footer layout.
            Dim header As String = StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8152), EmbeddedData.ReadInt32(8156))
            ' Branches are tried in order and only the first match is used; reordering them
            ' changes the result if two table strings could both match.
            If Clock.Invoke(header, StringTable.GetString(23651), EmbeddedData.ReadInt32(8160) <> 0) = EmbeddedData.ReadInt32(8164) Then
                typeCode = FloatParser.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8168), EmbeddedData.ReadInt32(8172)))
                ' Text is built from two separate slices of source passed to Chunker, so each
                ' layout has to keep both offset pairs in step with the record format.
                text = Chunker.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8176), EmbeddedData.ReadInt32(8180)), StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8184), EmbeddedData.ReadInt32(8188)))
            ElseIf Clock.Invoke(header, StringTable.GetString(7435), EmbeddedData.ReadInt32(8192) <> 0) = EmbeddedData.ReadInt32(8196) Then
                typeCode = FloatParser.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8200), EmbeddedData.ReadInt32(8204)))
                text = Chunker.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8208), EmbeddedData.ReadInt32(8212)), StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8216), EmbeddedData.ReadInt32(8220)))
            ElseIf Clock.Invoke(header, StringTable.GetString(23654), EmbeddedData.ReadInt32(8224) <> 0) = EmbeddedData.ReadInt32(8228) Then
                typeCode = FloatParser.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8232), EmbeddedData.ReadInt32(8236)))
                text = Chunker.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8240), EmbeddedData.ReadInt32(8244)), StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8248), EmbeddedData.ReadInt32(8252)))
            ElseIf Clock.Invoke(header, StringTable.GetString(23657), EmbeddedData.ReadInt32(8256) <> 0) = EmbeddedData.ReadInt32(8260) Then
                typeCode = FloatParser.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8264), EmbeddedData.ReadInt32(8268)))
                text = Chunker.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8272), EmbeddedData.ReadInt32(8276)), StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8280), EmbeddedData.ReadInt32(8284)))
            ElseIf Clock.Invoke(header, StringTable.GetString(23660), EmbeddedData.ReadInt32(8288) <> 0) = EmbeddedData.ReadInt32(8292) Then
                typeCode = FloatParser.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8296), EmbeddedData.ReadInt32(8300)))
                text = Chunker.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8304), EmbeddedData.ReadInt32(8308)), StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8312), EmbeddedData.ReadInt32(8316)))
            ElseIf Clock.Invoke(header, StringTable.GetString(23663), EmbeddedData.ReadInt32(8320) <> 0) = EmbeddedData.ReadInt32(8324) Then
                typeCode = FloatParser.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8328), EmbeddedData.ReadInt32(8332)))
                text = Chunker.Invoke(StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8336), EmbeddedData.ReadInt32(8340)), StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8344), EmbeddedData.ReadInt32(8348)))
            End If
            ' The counter is a Single, so each position is truncated before it becomes a string
            ' index.
            For position As Single = EmbeddedData.ReadSingle(8352) To Marker.Invoke(text) Step EmbeddedData.ReadSingle(8360)
                ' Each converted slice is passed with the result so far to SingletonHolder01, so
                ' the output follows the order of positions in text.
                result = SingletonHolder01.Invoke(result, ConvertByTypeCode(typeCode, StringSlicer.Invoke(text, CInt(Fix(FloatTruncator.Invoke(position))), EmbeddedData.ReadInt32(8356))))
            Next
            ' The footer is read from the original source, not from the converted text.
            Dim footer As String = StringSlicer.Invoke(source, EmbeddedData.ReadInt32(8364), EmbeddedData.ReadInt32(8368))
            ' If no footer branch matches, the converted value from the loop is returned as it
            ' stands.
            If Clock.Invoke(footer, StringTable.GetString(23651), EmbeddedData.ReadInt32(8372) <> 0) = EmbeddedData.ReadInt32(8376) Then
                result = Chunker.Invoke(StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8380), EmbeddedData.ReadInt32(8384)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8388), EmbeddedData.ReadInt32(8392)))
            ElseIf Clock.Invoke(footer, StringTable.GetString(7435), EmbeddedData.ReadInt32(8396) <> 0) = EmbeddedData.ReadInt32(8400) Then
                result = Icon2.Invoke(StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8404), EmbeddedData.ReadInt32(8408)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8412), EmbeddedData.ReadInt32(8416)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8420), EmbeddedData.ReadInt32(8424)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8428), EmbeddedData.ReadInt32(8432)))
            ElseIf Clock.Invoke(footer, StringTable.GetString(23654), EmbeddedData.ReadInt32(8436) <> 0) = EmbeddedData.ReadInt32(8440) Then
                ' Every slot index used below must fall inside the array created here, or the
                ' assignment throws.
                parts = ArrayFactory.Create(EmbeddedData.ReadInt32(8444))
                parts(EmbeddedData.ReadInt32(8448)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8452), EmbeddedData.ReadInt32(8456))
                parts(EmbeddedData.ReadInt32(8460)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8464), EmbeddedData.ReadInt32(8468))
                parts(EmbeddedData.ReadInt32(8472)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8476), EmbeddedData.ReadInt32(8480))
                parts(EmbeddedData.ReadInt32(8484)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8488), EmbeddedData.ReadInt32(8492))
                parts(EmbeddedData.ReadInt32(8496)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8500), EmbeddedData.ReadInt32(8504))
                ' Scanner receives the slots in index order, not in the order they are filled.
                result = Scanner.Invoke(parts)
            ElseIf Clock.Invoke(footer, StringTable.GetString(23657), EmbeddedData.ReadInt32(8508) <> 0) = EmbeddedData.ReadInt32(8512) Then
                result = Icon2.Invoke(StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8516), EmbeddedData.ReadInt32(8520)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8524), EmbeddedData.ReadInt32(8528)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8532), EmbeddedData.ReadInt32(8536)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8540), EmbeddedData.ReadInt32(8544)))
            ElseIf Clock.Invoke(footer, StringTable.GetString(23660), EmbeddedData.ReadInt32(8548) <> 0) = EmbeddedData.ReadInt32(8552) Then
                result = Icon2.Invoke(StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8556), EmbeddedData.ReadInt32(8560)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8564), EmbeddedData.ReadInt32(8568)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8572), EmbeddedData.ReadInt32(8576)), StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8580), EmbeddedData.ReadInt32(8584)))
            ElseIf Clock.Invoke(footer, StringTable.GetString(23663), EmbeddedData.ReadInt32(8588) <> 0) = EmbeddedData.ReadInt32(8592) Then
                ' This layout fills six slots; the third footer layout fills five.
                parts = ArrayFactory.Create(EmbeddedData.ReadInt32(8596))
                parts(EmbeddedData.ReadInt32(8600)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8604), EmbeddedData.ReadInt32(8608))
                parts(EmbeddedData.ReadInt32(8612)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8616), EmbeddedData.ReadInt32(8620))
                parts(EmbeddedData.ReadInt32(8624)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8628), EmbeddedData.ReadInt32(8632))
                parts(EmbeddedData.ReadInt32(8636)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8640), EmbeddedData.ReadInt32(8644))
                parts(EmbeddedData.ReadInt32(8648)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8652), EmbeddedData.ReadInt32(8656))
                parts(EmbeddedData.ReadInt32(8660)) = StringSlicer.Invoke(Emptiness.Invoke(result), EmbeddedData.ReadInt32(8664), EmbeddedData.ReadInt32(8668))
                result = Scanner.Invoke(parts)
            End If
            ' The result can be the loop output or the value from Chunker, Icon2 or Scanner, which
            ' is why it is typed as Object.
            Return result
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, so callers see the failing slice or
            ' conversion call itself.
            Throw
        End Try
    End Function
#End Region

End Class
