' Stand-in for the maker's UtilityTool library (not to be had), which enciphers the account file
' Config.txt. Written from UserAccount's calls: each character maps to exactly one character, so
' the enciphered delimiters still split the enciphered text. Printable ASCII is shifted by three
' places within "!" to "~"; every other character is kept.
Public Class Class1

    Private Const FIRST As Integer = 33
    Private Const COUNT As Integer = 94
    Private Const SHIFT As Integer = 3

    Public Function RunEnc(ByVal sText As String) As String
        Return Rotate(sText, SHIFT)
    End Function

    Public Function RunDec(ByVal sText As String) As String
        Return Rotate(sText, COUNT - SHIFT)
    End Function

    Private Function Rotate(ByVal sText As String, ByVal iShift As Integer) As String
        Dim acText() As Char = sText.ToCharArray()
        For i As Integer = 0 To acText.Length - 1
            Dim iCode As Integer = AscW(acText(i))
            If iCode >= FIRST And iCode < FIRST + COUNT Then
                acText(i) = ChrW(FIRST + (iCode - FIRST + iShift) Mod COUNT)
            End If
        Next
        Return New String(acText)
    End Function

End Class
