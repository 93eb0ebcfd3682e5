' Stand-in for Microsoft.VisualBasic's Asc. On .NET, Asc encodes the character in the system's ANSI code
' page (932, Shift_JIS, on the Japanese Windows this program is made for), so a double-byte character gives
' a negative value; Mono's Asc gives 63 ("?") for every character outside its default encoding. This one
' encodes in Shift_JIS, as Common.LenB and the claim files do. It stands in the root namespace, so the
' program's unqualified Asc calls bind to it before the imported Microsoft.VisualBasic.
Module CodePage932
    ''' <summary>
    ''' The Shift_JIS code of the first character: one byte as its value, two bytes as the signed 16-bit
    ''' value of lead and trail byte (negative, since every lead byte is &amp;H81 or above).
    ''' </summary>
    Public Function Asc(ByVal text As String) As Integer
        Dim bytes As Byte() = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(text.Substring(0, 1))
        If bytes.Length = 1 Then Return bytes(0)
        Return bytes(0) * 256 + bytes(1) - &H10000
    End Function
End Module
