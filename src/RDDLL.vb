''' <summary>
''' Reads the program's resource files. A text file (SB-de.rd, SB-en.rd) holds one text a line as
''' "id=text"; the picture file (SB.rd) holds one picture a line as "id=width x height", a blank
''' placeholder of that size. An id that a file does not hold gives an empty text or Nothing.
''' </summary>
Public Class RDDLL

    Public Function RDString(ByVal strDatei As String, ByVal intID As Integer) As String
        Return If(leseEintrag(strDatei, intID), String.Empty)
    End Function

    Public Function RDPicture(ByVal strDatei As String, ByVal intID As Integer) As Image
        Dim strGröße As String = leseEintrag(strDatei, intID)
        If strGröße Is Nothing Then Return Nothing
        Dim strMaße() As String = strGröße.Split("x"c)
        Return New Bitmap(CInt(strMaße(0)), CInt(strMaße(1)))
    End Function

    Private Function leseEintrag(ByVal strDatei As String, ByVal intID As Integer) As String
        Dim strSchlüssel As String = intID.ToString() & "="
        For Each strZeile As String In System.IO.File.ReadAllLines(strDatei, System.Text.Encoding.UTF8)
            If strZeile.StartsWith(strSchlüssel) Then Return strZeile.Substring(strSchlüssel.Length)
        Next
        Return Nothing
    End Function

End Class
