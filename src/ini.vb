''' <summary>
''' Reads an INI file as text: [section] headers and key=value lines. Names are compared without
''' regard to case, and a missing file, section or key gives the default.
''' </summary>
Public Class ini

    Private m_sPath As String

    Public Sub New(ByVal sPath As String)
        m_sPath = sPath
    End Sub

    Public Function GetString(ByVal sSection As String, ByVal sKey As String, ByVal sDefault As String) As String
        Dim sLinea As String
        Dim bInSection As Boolean = False
        Dim iIgual As Integer

        If Not System.IO.File.Exists(m_sPath) Then Return sDefault
        For Each sLinea In System.IO.File.ReadAllLines(m_sPath)
            sLinea = Trim(sLinea)
            If Left(sLinea, 1) = "[" And Right(sLinea, 1) = "]" Then
                bInSection = (StrComp(Mid(sLinea, 2, Len(sLinea) - 2).Trim(), sSection, CompareMethod.Text) = 0)
            ElseIf bInSection Then
                iIgual = InStr(sLinea, "=")
                If iIgual > 1 AndAlso StrComp(Left(sLinea, iIgual - 1).Trim(), sKey, CompareMethod.Text) = 0 Then
                    Return Mid(sLinea, iIgual + 1).Trim()
                End If
            End If
        Next
        Return sDefault
    End Function

End Class
