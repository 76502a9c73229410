''' <summary>
''' Transforms strings either by inverting the low byte of each character or by decoding Base64 into
''' UTF-16 text, and keeps four shared Boolean flags. ApplyOption sets one flag and ResetState
''' clears all four; no shown method reads them.
''' </summary>
Friend Class TextCodec

#Region "Call Variable"
    Private Shared optionFlag As Boolean
#End Region

#Region "Member Variables"
    Private Shared firstFlag As Boolean = False
    Private Shared secondFlag As Boolean = False
    Private Shared thirdFlag As Boolean = False
#End Region

#Region "Member Properties"

#End Region

#Region "Member Methods"
    Friend Shared Sub ApplyOption(ByVal value As Boolean)
        optionFlag = value
    End Sub

    Friend Shared Function InvertString(ByVal input As String) As String
        Dim result As String = ""
        Dim index As Integer
        For index = 0 To input.Length - 1
            ' Only the low 8 bits are kept before subtracting from 255, so "A" (65) becomes
            ' character 190, and applying it twice restores only characters below 256.
            result = result & ChrW(255 - (AscW(input.Chars(index)) And &HFF))
        Next index
        Return result
    End Function

    Friend Shared Function DecodeBase64String(ByVal input As String) As String
        ' Invalid Base64 input makes this throw FormatException.
        Dim bytes() As Byte = Convert.FromBase64String(input)
        ' Bytes are read as UTF-16 little-endian, so each resulting character consumes two decoded
        ' bytes.
        Return Text.Encoding.Unicode.GetString(bytes, 0, bytes.Length)
    End Function

    Friend Shared Function GetZeroValue() As Integer
        Return 0
    End Function

    Friend Shared Function GetNullObject() As Object
        Return Nothing
    End Function

    Friend Shared Sub ResetState()
        optionFlag = False
        firstFlag = False
        secondFlag = False
        thirdFlag = False
    End Sub
#End Region

End Class
