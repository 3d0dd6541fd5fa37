' Plain stand-in for the Mifare card reader (a device): it presents a card by writing the
' reader's GetUID answer for it to the far end of the serial line.
' Frame: STX, 90, 05, one byte, the four card bytes, CRC = (OpC + NA + arguments) mod 256, ETX.
'   mono Lector.exe reader DEADBEEF
Imports System.IO

Module Lector

    Sub Main(ByVal args() As String)
        Dim arrTrama() As Byte = {2, &H90, 5, 4, 0, 0, 0, 0, 0, 3}
        Dim iCRC As Integer = 0
        Dim i As Integer

        For i = 0 To 3
            arrTrama(4 + i) = CByte("&H" & Mid(args(1), i * 2 + 1, 2))
        Next
        For i = 1 To 7
            iCRC = iCRC + arrTrama(i)
        Next
        arrTrama(8) = CByte(iCRC Mod 256)
        Using oLinea As New FileStream(args(0), FileMode.Open, FileAccess.Write)
            oLinea.Write(arrTrama, 0, arrTrama.Length)
        End Using
    End Sub

End Module
