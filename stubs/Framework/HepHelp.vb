' Stand-in for the maker's help viewer (Framework.HepHelp), a host program that can't be had. It
' shows the topic it is given (the contents where the topic is empty) in a window that does not block
' the program, and writes it to standard output.
Imports System.IO

Namespace HepHelp

    Public Class HepHelp

        Private strHilfedatei As String = String.Empty
        Private strSprache As String = "en"
        Private lstFenster As New List(Of Form)

        Public Sub init(ByVal strHelpFile As String, ByVal strLanguage As String)
            strHilfedatei = strHelpFile
            strSprache = strLanguage
        End Sub

        Public Sub showHelp(ByVal blnShow As Boolean, ByVal strTopic As String)
            Dim strText As String = If(String.IsNullOrEmpty(strTopic), If(strSprache = "de", "Inhalt", "Contents"), strTopic)
            Console.WriteLine(Path.GetFileName(strHilfedatei) & ": " & strText)

            Dim frmHilfe As New Form With {.Text = Path.GetFileName(strHilfedatei), .Width = 420, .Height = 200}
            frmHilfe.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .Text = strText})
            lstFenster.Add(frmHilfe)
            frmHilfe.Show()
        End Sub

        Public Sub release()
            For Each frmHilfe As Form In lstFenster
                frmHilfe.Close()
            Next
            lstFenster.Clear()
        End Sub

    End Class

End Namespace
