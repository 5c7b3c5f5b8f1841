' Imports a catalogue text file as a new medium. It reads a pipe-delimited header, a block of
' folder lines and a block of file lines into the form's jagged arrays, then inserts the medium
' row. It then writes a root node, each folder, and each file sitting directly inside a listed
' folder as content rows within one SQLite transaction. Folder parents are resolved by
' holeElternOrdnerID from the IDs kept in lngInhaltIDOrdner, which relies on content IDs rising by
' one per insert after the root node. On failure the transaction is rolled back and the medium and
' its content rows are deleted before the exception is rethrown; on success the totals are stored
' on the medium and the form closes.
Imports System.Data.SQLite

Public Class frmImport
    ''' <summary>
    ''' F1 passes the form's caption to öffneHilfe, so the help shown follows the title set in Load
    ''' from resource 1001.
    ''' </summary>
    Private Sub frmImport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            objCommon.öffneHilfe(Me.Text)
        End If
    End Sub
    Dim objCacheBDO As CacheBDO = CacheBDO.Instance
    Dim objCommon As Common = Common.Instance
    Dim objRDDLL As New RDDLL
    Dim objSQLiteConnection As SQLiteConnection
    Dim objSQLiteCommand As New SQLiteCommand
    ''' <summary>
    ''' Set once reading starts; every progress message shows the seconds elapsed since then.
    ''' </summary>
    Dim objStartzeit As Date
    Dim lngMediumID As Long
    ''' <summary>
    ''' lngInhaltID holds the ID of the last content row written and is counted up by one per insert
    ''' rather than read back; lngInhaltIDAnfang is one below the root node's ID, so their
    ''' difference is the number of nodes written so far, root included.
    ''' </summary>
    Dim lngInhaltID, lngInhaltIDAnfang As Long
    ''' <summary>
    ''' Summed from the size field of each inserted file and stored with the medium afterwards.
    ''' </summary>
    Dim decSumDateigröße As Decimal
    ''' <summary>
    ''' The folder count starts at one for the root node.
    ''' </summary>
    Dim lngCountDateien, lngCountOrdner As Long
    ''' <summary>
    ''' Each entry is one line split at "|": for folders, field 0 is the path, 2 the date and 3 the
    ''' description; for files, 0 is the full path, 1 the size, 3 the date and 4 the description.
    ''' </summary>
    Dim strOrdnerliste As String()() = {}, strDateiliste As String()() = {}
    ''' <summary>
    ''' Parallel to strOrdnerliste, this holds the content ID given to folder i, so later folders
    ''' can look up their parent's ID.
    ''' </summary>
    Dim lngInhaltIDOrdner() As Long

    ''' <summary>
    ''' Captions and images come from numbered entries in the language and picture resource files;
    ''' each of the three user-field combos is filled from its table and preselects its first entry
    ''' when it has any.
    ''' </summary>
    Private Sub frmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.SB
        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1001)

        lblImportdatei.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1011)
        lblBezeichnung.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1012)
        lblBeschreibung.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1013)

        cmdImportieren.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1019)
        cmdAbbrechen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1021)

        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1031)

        cmdImportieren.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1021)
        cmdAbbrechen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)

        objCommon.objBenutzerfeld1TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld1)
        objCommon.objBenutzerfeld2TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld2)
        objCommon.objBenutzerfeld3TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld3)
        If cboBenutzerfeld1.Items.Count > 0 Then
            cboBenutzerfeld1.SelectedIndex = 0
        End If
        If cboBenutzerfeld2.Items.Count > 0 Then
            cboBenutzerfeld2.SelectedIndex = 0
        End If
        If cboBenutzerfeld3.Items.Count > 0 Then
            cboBenutzerfeld3.SelectedIndex = 0
        End If

        ' The five user-field labels take their captions from settings, followed by the colon
        ' constant.
        lblBenutzerfeld1.Text = objCommon.holeEinstellung("Benutzerfeld1Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld2.Text = objCommon.holeEinstellung("Benutzerfeld2Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld3.Text = objCommon.holeEinstellung("Benutzerfeld3Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld4.Text = objCommon.holeEinstellung("Benutzerfeld4Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld5.Text = objCommon.holeEinstellung("Benutzerfeld5Name").ToString & objCacheBDO.DOPPELPUNKT

        ' The default name is the import file's name without folder or extension, e.g.
        ' "C:\lists\Disk7.txt" gives "Disk7".
        txtBezeichnung.Text = System.IO.Path.GetFileNameWithoutExtension(txtImportdatei.Text)
    End Sub
    Private Sub cmdImportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportieren.Click
        Dim strImport, strSplit() As String
        Application.UseWaitCursor = True
        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1032)
        ' Lets the status label repaint before the long import blocks the UI thread.
        Application.DoEvents()

        ' In free mode, with more than three media already stored, the full-version dialog is
        ' shown, its result is passed to ändereLizenzdaten, and nothing is read or written.
        If objCacheBDO.Lizenz.getLicenseMode = Framework.License.LicenseMode.FreeMode Then 'FreeMode
            If CLng(objCommon.objMedienTableAdapter.ScalarCount) > 3 Then
                objCommon.ändereLizenzdaten(objCacheBDO.Lizenz.showFullVersionDialog(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5501), _
                        objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5502), objCacheBDO.Adressdaten, _
                        objCacheBDO.ONLINE_BESTELL_URL, objCacheBDO.MUTEX), objCommon.holeEinstellung("StandardSprache").ToString)
                lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1035)
                Application.UseWaitCursor = False
                Exit Sub
            End If
        End If

        ' An empty name stops the import before the file is opened.
        If txtBezeichnung.Text = String.Empty Then
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1040))
            Application.UseWaitCursor = False
            Exit Sub
        End If

        'prüfen, ob die Zieldatei vorhanden ist
        Dim objStreamReader As System.IO.StreamReader
        Try
            ' Any failure to open the file, such as a missing path, reports message 1025 and stops
            ' without touching the database.
            objStreamReader = System.IO.File.OpenText(txtImportdatei.Text)
        Catch ex As Exception
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1025))
            Application.UseWaitCursor = False
            Exit Sub
        End Try

        objStartzeit = Now

        'Kopfdaten einlesen
        strImport = objStreamReader.ReadLine
        ' Fields 1 and 2 of this header are stored with the medium. An empty file can't be
        ' imported. A header with fewer than three fields throws at the insert below.
        If strImport Is Nothing Then
            objStreamReader.Close()
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1025))
            Application.UseWaitCursor = False
            Exit Sub
        End If
        strSplit = strImport.Split("|"c)

        'Ordnerliste einlesen
        strImport = objStreamReader.ReadLine
        ' The first line after the header is read and discarded; the second is the first folder
        ' line.
        strImport = objStreamReader.ReadLine

        Dim i As Integer
        ' The folder block ends at the first empty line or at the end of the file. The file block
        ' follows it.
        Do Until strImport = String.Empty
            ' Both arrays grow by one per folder line, so index i refers to the same folder in
            ' each; ReDim Preserve copies the array on every step.
            ReDim Preserve strOrdnerliste(i)
            ReDim Preserve lngInhaltIDOrdner(i)
            strOrdnerliste(i) = strImport.Split("|"c)
            i += 1
            strImport = objStreamReader.ReadLine
        Loop

        'Dateiliste einlesen
        strImport = objStreamReader.ReadLine
        i = 0
        ' The Nothing that ReadLine returns at end of file compares equal to String.Empty in VB,
        ' which is what ends this loop there too.
        Do Until strImport = String.Empty
            ReDim Preserve strDateiliste(i)
            strDateiliste(i) = strImport.Split("|"c)
            i += 1
            strImport = objStreamReader.ReadLine
        Loop
        ' The whole file is in memory and the reader is closed before anything is written.
        objStreamReader.Close()

        'Medienstandardwerte werden in Datenbank eingetragen
        objCommon.objMedienTableAdapter.Insert(txtBezeichnung.Text, CInt(cboBenutzerfeld1.SelectedValue), _
                CInt(cboBenutzerfeld2.SelectedValue), CInt(cboBenutzerfeld3.SelectedValue), txtBenutzerfeld4.Text, _
                txtBenutzerfeld5.Text, -1, -1, -1, String.Empty, strSplit(1), strSplit(2), txtBeschreibung.Text)

        'Zugewiesene ID auslesen
        lngMediumID = CInt(objCommon.objMedienTableAdapter.ScalarMaxID)

        'Verbindung zur Datenbank herstellen
        objSQLiteConnection = objCommon.holeSQLiteConnection()

        'Verbindung zur Datenbank öffnen
        objSQLiteConnection.Open()
        ' Folder and file rows go through this command on the connection from
        ' holeSQLiteConnection, while the medium and root-node rows are written through the table
        ' adapters.
        objSQLiteCommand.Connection = objSQLiteConnection

        'Transaktion starten
        objSQLiteCommand.CommandText = "BEGIN TRANSACTION;"
        objSQLiteCommand.ExecuteNonQuery()

        Try
            decSumDateigröße = 0
            lngCountDateien = 0
            lngCountOrdner = 0

            'Mediumsknoten einfügen
            objCommon.objInhaltTableAdapter.Insert(String.Empty, True, -1, #1/1/1970#, "\", -1, lngMediumID, String.Empty)
            ' The root node's ID is read back as the highest ID, which assumes no other row is
            ' inserted in between; every later ID is derived by counting up from it.
            lngInhaltID = CInt(objCommon.objInhaltTableAdapter.ScalarMaxID)
            ' Example: a root ID of 42 gives lngInhaltIDAnfang 41, so a parent of -1 maps to 42;
            ' after 10 folders and 30 files lngInhaltID is 82 and 41 nodes are reported.
            lngInhaltIDAnfang = lngInhaltID - 1
            lngCountOrdner += 1

            'Ordnerliste verarbeiten
            For i = 0 To strOrdnerliste.GetUpperBound(0)
                Dim lngElternID As Long

                ' A parent has to appear earlier in the list to be found; otherwise the folder
                ' hangs under the root node.
                lngElternID = holeElternOrdnerID(i)
                If lngElternID = -1 Then
                    lngElternID = lngInhaltIDAnfang + 1
                End If

                'Ordner einfügen
                Dim strPfad, strName As String
                strPfad = strOrdnerliste(i)(0)
                ' The name is the text after the last backslash, e.g. "\docs\2019" gives "2019".
                strName = strPfad.Substring(strPfad.LastIndexOf("\") + 1)
                objSQLiteCommand.CommandText = objCacheBDO.SQL_INHALT_INSERT
                objSQLiteCommand.Parameters.Clear()
                objSQLiteCommand.Parameters.AddWithValue("@Name", strName)
                objSQLiteCommand.Parameters.AddWithValue("@Ordner", True)
                objSQLiteCommand.Parameters.AddWithValue("@Dateigroesse", -1)
                ' CDate parses with the current culture, so a date it can't read throws and
                ' triggers the rollback below.
                objSQLiteCommand.Parameters.AddWithValue("@Datum", CDate(strOrdnerliste(i)(2)))
                objSQLiteCommand.Parameters.AddWithValue("@Ordnerpfad", strPfad)
                objSQLiteCommand.Parameters.AddWithValue("@ElternID", lngElternID)
                objSQLiteCommand.Parameters.AddWithValue("@MediumID", lngMediumID)
                objSQLiteCommand.Parameters.AddWithValue("@Beschreibung", strOrdnerliste(i)(3))
                objSQLiteCommand.ExecuteNonQuery()
                lngInhaltID += 1
                ' Records the ID this folder is assumed to have received, taken from the counter
                ' rather than from the database.
                lngInhaltIDOrdner(i) = lngInhaltID
                lngCountOrdner += 1

                'Anzeige aktualisieren
                If (lngInhaltIDAnfang - lngInhaltID) Mod 100 = 0 Then
                    ' The Mod test is zero whenever the node count is a multiple of 100, e.g.
                    ' lngInhaltID 141 against lngInhaltIDAnfang 41 gives -100; the label then
                    ' shows the count with group separators plus the elapsed seconds.
                    lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1041).Replace("%1", (lngInhaltID - lngInhaltIDAnfang).ToString("N0")).Replace("%2", (Now - objStartzeit).TotalSeconds.ToString)

                    Application.DoEvents()
                End If

                'Dateien einfügen
                lngElternID = lngInhaltID
                ' Appending the backslash keeps "\docs" from claiming the files of "\docsx".
                strPfad = strPfad & "\"
                ' Every file line is tested against every folder, so the work grows with folders
                ' times files.
                For y As Integer = 0 To strDateiliste.GetUpperBound(0)
                    If strDateiliste(y)(0).Length > strPfad.Length Then
                        If strDateiliste(y)(0).Substring(0, strPfad.Length) = strPfad Then
                            strName = strDateiliste(y)(0).Substring(strPfad.Length)
                            ' Only files directly inside this folder are taken; deeper ones are
                            ' written when their own folder comes up, and a file whose folder
                            ' isn't listed is never written.
                            If strName.Contains("\") = False Then
                                'Datei einfügen
                                objSQLiteCommand.CommandText = objCacheBDO.SQL_INHALT_INSERT
                                objSQLiteCommand.Parameters.Clear()
                                objSQLiteCommand.Parameters.AddWithValue("@Name", strName)
                                objSQLiteCommand.Parameters.AddWithValue("@Ordner", False)
                                ' The size is passed on as the text read; the running total
                                ' converts it with CDec, so a non-numeric size throws there and
                                ' rolls everything back.
                                objSQLiteCommand.Parameters.AddWithValue("@Dateigroesse", strDateiliste(y)(1))
                                objSQLiteCommand.Parameters.AddWithValue("@Datum", CDate(strDateiliste(y)(3)))
                                ' A file stores its folder's path with the trailing backslash,
                                ' whereas a folder stores its own full path.
                                objSQLiteCommand.Parameters.AddWithValue("@Ordnerpfad", strPfad)
                                objSQLiteCommand.Parameters.AddWithValue("@ElternID", lngElternID)
                                objSQLiteCommand.Parameters.AddWithValue("@MediumID", lngMediumID)
                                objSQLiteCommand.Parameters.AddWithValue("@Beschreibung", strDateiliste(y)(4))
                                objSQLiteCommand.ExecuteNonQuery()
                                lngInhaltID += 1
                                lngCountDateien += 1
                                decSumDateigröße += CDec(strDateiliste(y)(1))

                                'Anzeige aktualisieren
                                If (lngInhaltIDAnfang - lngInhaltID) Mod 100 = 0 Then
                                    lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1041).Replace("%1", (lngInhaltID - lngInhaltIDAnfang).ToString("N0")).Replace("%2", (Now - objStartzeit).TotalSeconds.ToString)

                                    Application.DoEvents()
                                End If
                            End If
                        End If
                    End If
                Next
            Next

            'Transaktion beenden
            objSQLiteCommand.CommandText = "END TRANSACTION;"
            objSQLiteCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' A line that can't be stored, such as a date that can't be read, undoes the whole import,
            ' the medium included, before the error is reported.
            objSQLiteCommand.CommandText = "ROLLBACK TRANSACTION;"
            objSQLiteCommand.ExecuteNonQuery()
            objSQLiteConnection.Close()
            ' This runs after the connection is closed and removes whatever content rows of the
            ' medium outlive the rollback, such as the root node written through the table
            ' adapter.
            objCommon.objInhaltTableAdapter.DeleteByMediumID(lngMediumID)
            Dim tblMedien As dsSearchBackups.MedienDataTable = objCommon.objMedienTableAdapter.GetDataByID(lngMediumID)
            ' The medium row is fetched by ID and marked deleted, and Update then writes the
            ' delete to the database.
            tblMedien(0).Delete()
            objCommon.objMedienTableAdapter.Update(tblMedien)
            Application.UseWaitCursor = False
            ' Throw without an argument passes the original exception on with its stack trace
            ' intact.
            Throw
        End Try

        'Verbindung zur Datenbank schließen
        objSQLiteConnection.Close()

        'Gesamtgröße und Anzahl der Datein, Ordner festhalten
        objCommon.objMedienTableAdapter.UpdateInhalt(decSumDateigröße, lngCountDateien, lngCountOrdner, lngMediumID)

        'Anzeige aktualisieren
        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1041).Replace("%1", (lngInhaltID - lngInhaltIDAnfang).ToString("N0")).Replace("%2", (Now - objStartzeit).TotalSeconds.ToString)

        ' The success message is titled with resource 1043, and the form closes once it is
        ' confirmed.
        MsgBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1042), MsgBoxStyle.OkOnly, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1043))
        Application.UseWaitCursor = False

        Me.Close()
    End Sub
    ''' <summary>
    ''' Walks backwards to the nearest earlier folder whose path, with a backslash, begins this
    ''' folder's path, so "\docsx" is no child of "\docs". The walk assumes parents are listed before
    ''' their children. It returns -1 when nothing matches, and the caller maps -1 to the root node.
    ''' </summary>
    Private Function holeElternOrdnerID(ByVal intPosition As Integer) As Long
        ' Walking back from the nearest earlier folder finds the deepest listed ancestor first,
        ' e.g. for "\a\b\c" listed after "\a" and "\a\b" it returns the ID of "\a\b".
        For i As Integer = intPosition - 1 To 0 Step -1
            If strOrdnerliste(intPosition)(0).StartsWith(strOrdnerliste(i)(0) & "\") Then
                Return lngInhaltIDOrdner(i)
            End If
        Next

        Return -1
    End Function
End Class
