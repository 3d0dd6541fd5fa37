' Stand-in for the card reader library's helper module KimLib01 (KNet).
Namespace KNet

    Public Module KimLib01

        ''' <summary>
        ''' Two uppercase hex digits: 5 gives "05".
        ''' </summary>
        Public Function Hex2(ByVal iVal As Byte) As String
            Return Right("0" & Hex(iVal), 2)
        End Function

        ''' <summary>
        ''' Two hex digits for each character's code, one character per byte as SerialCom hands
        ''' them on: ChrW(2) &amp; ChrW(&amp;H90) gives "0290".
        ''' </summary>
        Public Function StrByte2StrHex(ByVal sData As String) As String
            Dim sHex As String = ""
            Dim i As Integer
            For i = 1 To Len(sData)
                sHex = sHex & Hex2(CByte(AscW(Mid(sData, i, 1)) And &HFF))
            Next
            Return sHex
        End Function

    End Module

End Namespace
