' Stand-in for the maker's updater Update.exe, a host program that can't be had. The program starts
' it with five arguments (language, download address, mutex, licence key, host id); this stand-in
' shows what it was asked to do and ends.
Module Updater

    Sub Main(ByVal strArgumente() As String)
        Dim strText As String = "Update.exe " & String.Join(" ", strArgumente)
        Console.WriteLine(strText)
        System.Windows.Forms.MessageBox.Show(strText, "Update")
    End Sub

End Module
