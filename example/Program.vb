''' <summary>
''' Runs each command-line argument through TextCodec by inverting it, inverting it back and
''' decoding its UTF-16 little-endian Base64 form. It then sets the ResourceAccess culture to French
''' and reports whether two reads of the resource manager return the same instance.
''' </summary>
Module Program

    Sub Main(args As String())
        For Each arg In args
            Dim inverted = TextCodec.InvertString(arg)
            Dim encoded = Convert.ToBase64String(Text.Encoding.Unicode.GetBytes(arg))
            Console.WriteLine($"{arg}: inverted {inverted}, back {TextCodec.InvertString(inverted)}, from Base64 {TextCodec.DecodeBase64String(encoded)}")
        Next
        ResourceAccess.ResourceCulture = Globalization.CultureInfo.GetCultureInfo("fr-FR")
        Console.WriteLine($"Resource culture: {ResourceAccess.ResourceCulture.Name}")
        Console.WriteLine($"Resource manager cached: {ResourceAccess.CachedResourceManager Is ResourceAccess.CachedResourceManager}")
    End Sub

End Module
