''' <summary>
''' Uses xUnit facts to check TextCodec's string inversion, its Base64 decoding of UTF-16 text, and
''' the private flag that ApplyOption sets and ResetState clears.
''' </summary>
Public Class TextCodecTests

    <Fact>
    Public Sub InvertStringKeepsTheLowByteInverted()
        Assert.Equal(ChrW(190), TextCodec.InvertString("A"))
        Assert.Equal("Grüße", TextCodec.InvertString(TextCodec.InvertString("Grüße")))
        ' The expected results keep only the low byte: &H100 has low byte 0, which inverts to 255,
        ' so the high byte is dropped.
        Assert.Equal(ChrW(255), TextCodec.InvertString(ChrW(&H100)))
        Assert.Equal("", TextCodec.InvertString(""))
    End Sub

    <Fact>
    Public Sub DecodeBase64StringReadsUtf16LittleEndian()
        Dim encoded = Convert.ToBase64String(Text.Encoding.Unicode.GetBytes("Grüße €"))
        Assert.Equal("Grüße €", TextCodec.DecodeBase64String(encoded))
        Assert.Equal("", TextCodec.DecodeBase64String(""))
        Assert.Throws(Of FormatException)(Function() TextCodec.DecodeBase64String("not base64!"))
    End Sub

    <Fact>
    Public Sub ApplyOptionIsKeptUntilResetState()
        ' The flag is private and static, so the test reads it by reflection with a Nothing
        ' target.
        Dim optionFlag = GetType(TextCodec).GetField("optionFlag", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        TextCodec.ApplyOption(True)
        Assert.True(CBool(optionFlag.GetValue(Nothing)))
        TextCodec.ResetState()
        Assert.False(CBool(optionFlag.GetValue(Nothing)))
        Assert.Equal(0, TextCodec.GetZeroValue())
        Assert.Null(TextCodec.GetNullObject())
    End Sub

End Class
