' Stand-in for the maker's update component (Framework.Update). The update server can't be had: the
' newest version on offer is read from the plain file Update.txt beside the program (one version
' number such as 2.6.0); without that file no newer version is on offer.
Imports System.IO

Namespace Update

    Public Class Update

        Private strSprache As String = "en"

        Public Sub init(ByVal strLanguage As String, ByVal strUrl As String, ByVal strMutex As String, ByVal strLicenseKey As String, ByVal strHostID As String)
            strSprache = strLanguage
        End Sub

        Public Sub changeData(ByVal strLanguage As String, ByVal strLicenseKey As String)
            strSprache = strLanguage
        End Sub

        ''' <summary>
        ''' The first start's question whether to look for updates at every start.
        ''' </summary>
        Public Function checkOnStart(ByVal blnIgnoreErrors As Boolean) As DialogResult
            Return MessageBox.Show(Text("Bei jedem Programmstart nach Updates suchen?", "Look for updates at every start?"), "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Function

        ''' <summary>
        ''' Yes when a newer version is on offer and the user wants it now; No otherwise.
        ''' </summary>
        Public Function checkForUpdate(ByVal strVersion As String, ByVal blnForce As Boolean, ByVal blnShowMessages As Boolean) As DialogResult
            Dim strDatei As String = Path.Combine(Path.GetDirectoryName(GetType(Update).Assembly.Location), "Update.txt")
            Dim objAngebot As Version = Nothing

            If File.Exists(strDatei) AndAlso Version.TryParse(File.ReadAllText(strDatei).Trim(), objAngebot) AndAlso objAngebot > Version.Parse(strVersion) Then
                Return MessageBox.Show(String.Format(Text("Version {0} ist verfügbar. Jetzt aktualisieren?", "Version {0} is available. Update now?"), objAngebot), "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End If

            If blnShowMessages Then
                MessageBox.Show(Text("Es gibt keine neuere Version.", "There is no newer version."), "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return DialogResult.No
        End Function

        Public Sub schließe()
        End Sub

        Private Function Text(ByVal strDeutsch As String, ByVal strEnglisch As String) As String
            Return If(strSprache = "de", strDeutsch, strEnglisch)
        End Function

    End Class

End Namespace
