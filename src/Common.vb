Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math
Imports System.Data

Imports System.Data.SQLite

''' <summary>
''' Das Common-Objekt implementiert das Singleton-Pattern und
''' ist damit jederzeit zugreifbar um allgemeine Methoden und Prozeduren zu starten.
''' </summary>
''' <remarks></remarks>
Public Class Common


#Region "Variablen/Eigenschaften"

    Dim objCacheBDO As CacheBDO = CacheBDO.Instance
    Dim objRDDLL As New RDDLL
    Dim objStringOperations As New Framework.IOOperations.stringOperations
    Dim objIOOperations As New Framework.IOOperations.IOOperations


    Protected Friend objBenutzerfeld1TableAdapter As New dsSearchBackupsTableAdapters.Benutzerfeld1TableAdapter
    Protected Friend objBenutzerfeld2TableAdapter As New dsSearchBackupsTableAdapters.Benutzerfeld2TableAdapter
    Protected Friend objBenutzerfeld3TableAdapter As New dsSearchBackupsTableAdapters.Benutzerfeld3TableAdapter
    Protected Friend objEinstellungenTableAdapter As New dsSearchBackupsTableAdapters.EinstellungenTableAdapter
    Protected Friend objInhaltTableAdapter As New dsSearchBackupsTableAdapters.InhaltTableAdapter
    Protected Friend objMedienTableAdapter As New dsSearchBackupsTableAdapters.MedienTableAdapter

    ''' <summary>
    ''' Created once when the type is first used, so the adapters below get their connections before
    ''' any caller can reach Instance.
    ''' </summary>
    Private Shared objInstance As New Common

#End Region


#Region "Konstruktor"

    ''' <summary>
    ''' Standard-Konstruktor.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' Each adapter gets its own connection object, all pointing at the same database file.
        ' holeSQLiteConnection only creates a connection and does not open it.
        objBenutzerfeld1TableAdapter.Connection = holeSQLiteConnection()
        objBenutzerfeld2TableAdapter.Connection = holeSQLiteConnection()
        objBenutzerfeld3TableAdapter.Connection = holeSQLiteConnection()
        objEinstellungenTableAdapter.Connection = holeSQLiteConnection()
        objInhaltTableAdapter.Connection = holeSQLiteConnection()
        objMedienTableAdapter.Connection = holeSQLiteConnection()

        objIOOperations.init(Framework.IOOperations.IOFormatter.arabic)

    End Sub

#End Region


#Region "Methoden"


#Region "Instanz"

    ''' <summary>
    ''' Gibt die einzige Instanz des Common-Objekts aus.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Instance() As Common
        Get
            Return objInstance
        End Get
    End Property

#End Region


#Region "Datenbankfunktionen"

    ''' <summary>
    ''' Gibt den Pfad zur Datenbank aus.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function holePfadZurDB() As String

        ' The database lives in the user's roaming application data folder, so each Windows user
        ' has their own settings and licence data.
        Return (System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\SearchBackups\SearchBackups.sqlite")

    End Function

    ''' <summary>
    ''' Gibt eine Verbindung zur Datenbank aus.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function holeSQLiteConnection() As SQLiteConnection
        Return (New SQLiteConnection("data source=" + holePfadZurDB()))
    End Function

    ''' <summary>
    ''' Gibt den Wert zu einer Einstellung in der Datenbank zurück.
    ''' </summary>
    ''' <param name="strEinstellung">Name der Einstellung</param>
    ''' <returns>Wert der Einstellung</returns>
    ''' <remarks></remarks>
    Public Function holeEinstellung(ByVal strEinstellung As String) As Object
        Dim tblEinstellungen As dsSearchBackups.EinstellungenDataTable

        tblEinstellungen = Me.objEinstellungenTableAdapter.GetData()
        ' Each call reads the whole Einstellungen table again and uses only its first row. An
        ' empty table or an unknown setting name throws instead of returning Nothing.
        Return (tblEinstellungen.Rows(0).Item(strEinstellung))

    End Function

#End Region


#Region "LicenseDLL"

    ''' <summary>
    ''' Stellt eine Verbindung zur LicenseDLL her.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function initialisiereLicenseDLL(ByVal blnErsterStart As Boolean, ByVal blnVelvavelStart As Boolean) As Boolean

        Dim LizenzError As Framework.License.LicenseError, Modus As Framework.License.LicenseMode

        ' Licence.init muss je nach Situation mit unterschiedlichen Parametern aufgerufen werden
        If (blnErsterStart Or blnVelvavelStart) Then
            ' Only on first start or on a Velvavel start is a TimeChanged result accepted. In that
            ' case the licence component's current system and installation times are stored in the
            ' database. schließeLicenseDLL writes these stored times back later.
            LizenzError = objCacheBDO.Lizenz.init( _
                objCacheBDO.PRODUKTSCHLÜSSEL_CLIENT, _
                holeEinstellung("Lizenzschlüssel").ToString, _
                True, _
                holeEinstellung("StandardSprache").ToString _
                )
            If LizenzError <> Framework.License.LicenseError.NoError And LizenzError <> Framework.License.LicenseError.TimeChanged Then
                behandleLizenzfehler()
                ' The error has already been handled by switching to demo data, so start-up goes
                ' on with True like every other path.
                Return True
            Else 'Systemzeit und Installationszeit speichern
                objEinstellungenTableAdapter.UpdateSystemzeit(objCacheBDO.Lizenz.getSystemTime())
                objEinstellungenTableAdapter.UpdateInstallationszeit(objCacheBDO.Lizenz.getInstallationTime())
            End If
        Else

            ' On a normal start any result other than NoError, TimeChanged included, falls back to
            ' demo data.
            LizenzError = objCacheBDO.Lizenz.init( _
                objCacheBDO.PRODUKTSCHLÜSSEL_CLIENT, _
                holeEinstellung("Lizenzschlüssel").ToString, _
                False, _
                holeEinstellung("StandardSprache").ToString _
                )
            If LizenzError <> Framework.License.LicenseError.NoError Then
                behandleLizenzfehler()
                Return True
            End If

        End If

        ' The mode is captured before holeLizenzinfo. That call can fall back to demo data and
        ' change the mode.
        Modus = objCacheBDO.Lizenz.getLicenseMode

        ' Informationen zur Testversion vom Status eine Meldung beim Start eines Fensters anzeigen,
        ' das nicht modal ist, wäre es modal, würden unter Umständen Berechnungen gestoppt werden,
        ' wegen des modalen dialoges, der die Hintergrund-Threads blockiert

        holeLizenzinfo()

        ' If the mode changed during holeLizenzinfo, the help page and the full-version dialog
        ' below are skipped, because behandleLizenzfehler has already shown both.
        If objCacheBDO.Lizenz.getLicenseMode() = Modus And Modus <> Framework.License.LicenseMode.full Then

            If Modus = Framework.License.LicenseMode.freeware Then
                öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5052))
            End If

            ' Not binds tighter than Or. Freeware sees the dialog on every start, demo sees it on
            ' every start except the first, and a Velvavel start never shows it.
            If Not blnErsterStart Or Modus = Framework.License.LicenseMode.freeware Then
                If blnVelvavelStart Then
                    'do nothing...
                Else
                    ändereLizenzdaten(objCacheBDO.Lizenz.showFullVersionDialog(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5501), _
                        objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5502), _
                        objCacheBDO.Adressdaten, objCacheBDO.ONLINE_BESTELL_URL, objCacheBDO.MUTEX), _
                        holeEinstellung("StandardSprache").ToString)
                End If
            End If
        End If

        ' da hier alle Fehler abgefangen wurden true zurück geben
        Return True

    End Function

    ''' <summary>
    ''' Berechnet den MD5-Hash-Wert der License.dll und vergleicht ihn mit den MD5-Werten der aktuellen Dateien.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function prüfeLizenzDLL() As Boolean

        Dim strHash As String,
            bytHash() As Byte

        bytHash = objIOOperations.calculateMD5HashOfFile(My.Application.Info.DirectoryPath + objCacheBDO.BACKSLASH +
                                                        objCacheBDO.DATEINAME_LIZENZ_DLL)
        strHash = objStringOperations.getHexStringFromByteArray(bytHash)

        ' This is a plain string comparison, so the hex text from getHexStringFromByteArray must
        ' use the same letter case as the two stored MD5 values.
        Return (objCacheBDO.LIZENZ_DLL_MD5_NEU = strHash Or objCacheBDO.LIZENZ_DLL_MD5_ALT = strHash)

    End Function

    ''' <summary>
    ''' Setzt die Lizenzdaten auf den Demo-Modus zurück und zeigt den Dialog zur Vollversion an.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub behandleLizenzfehler()

        Dim objKundendaten As Framework.License.License.structCustomerData

        objKundendaten = New Framework.License.License.structCustomerData
        objKundendaten.strCustomerID = holeEinstellung("Kundennummer").ToString
        objKundendaten.strLicenseeName = holeEinstellung("Lizenzname").ToString
        ' Customer number and licensee name are kept, and only the key is replaced by the demo
        ' key.
        objKundendaten.strLicenseKey = objCacheBDO.LIZENZSCHLÜSSEL_DEMO_MODUS

        ändereLizenzdaten(objKundendaten, holeEinstellung("StandardSprache").ToString)
        öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5053))

        ' The dialog's result is discarded here, unlike in initialisiereLicenseDLL.
        objCacheBDO.Lizenz.showFullVersionDialog( _
            objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5501), _
            objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5502), _
            objCacheBDO.Adressdaten, objCacheBDO.ONLINE_BESTELL_URL, objCacheBDO.MUTEX)

    End Sub

    ''' <summary>
    ''' Stellt die Informationen zur Lizenz im Hauptfenster dar.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub holeLizenzinfo()

        Dim strLizenztyp As String = String.Empty, objKundendaten As Framework.License.License.structCustomerData

        ' A mode outside these three cases leaves the label empty.
        Select Case objCacheBDO.Lizenz.getLicenseMode()
            Case Framework.License.LicenseMode.full
                objKundendaten.strCustomerID = holeEinstellung("Kundennummer").ToString
                objKundendaten.strLicenseeName = holeEinstellung("Lizenzname").ToString
                objKundendaten.strLicenseKey = holeEinstellung("Lizenzschlüssel").ToString
                ' When the check fails, behandleLizenzfehler calls back into this method through
                ' ändereLizenzdaten. The cycle ends only once the licence component stops
                ' reporting full mode or accepts the stored data.
                If objCacheBDO.Lizenz.checkCustomerData(objKundendaten) Then
                    strLizenztyp = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5011) _
                        & objCacheBDO.LEERZEICHEN & holeEinstellung("Lizenzname").ToString
                Else
                    ' Demodaten anzeigen
                    behandleLizenzfehler()
                    ' The nested holeLizenzinfo call has already set the label, so it must not be
                    ' overwritten here.
                    Exit Sub
                End If
            Case Framework.License.LicenseMode.demo
                strLizenztyp = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5015) _
                        & objCacheBDO.LEERZEICHEN & CInt(objCacheBDO.Lizenz.getNumberOfDaysToExpiration())
            Case Framework.License.LicenseMode.freeware
                strLizenztyp = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5016) & objCacheBDO.DOPPELPUNKT _
                    & objCacheBDO.LEERZEICHEN & objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5017)
        End Select

        ' A label treats a single ampersand as a mnemonic marker, so "A & B" is written as "A &&
        ' B" to show a literal ampersand. frmHaupt is the default form instance, so this must run
        ' on the UI thread.
        frmHaupt.lblLizenz.Text = strLizenztyp.Replace("&", "&&")

    End Sub

    ''' <summary>
    ''' Ändert die Lizenzdaten in der Datenbank und im HepHelp.
    ''' </summary>
    ''' <param name="objKundendaten">Die neuen Lizenzdaten</param>
    ''' <remarks></remarks>
    Public Sub ändereLizenzdaten(ByVal objKundendaten As Framework.License.License.structCustomerData, ByVal strSpracheID As String)

        ' An empty licence key leaves the database, the language and the label unchanged.
        If Not objKundendaten.strLicenseKey = String.Empty Then
            ' The database must be updated first, because ändereSprache and holeLizenzinfo read
            ' the key back from it.
            objEinstellungenTableAdapter.UpdateLizenzdaten(objKundendaten.strCustomerID, objKundendaten.strLicenseeName, objKundendaten.strLicenseKey)
            ändereSprache(strSpracheID)
            holeLizenzinfo()
        End If

    End Sub

    ''' <summary>
    ''' Setzt die Spracheinstellungen neu.
    ''' </summary>
    ''' <param name="strSpracheID">Die neue Spracheinstellung</param>
    ''' <remarks></remarks>
    Public Sub ändereSprache(ByVal strSpracheID As String)

        ' The language resource path is set before anything else, so every later RDString call
        ' already uses the new language.
        objCacheBDO.PfadRessourceDateiSprache = My.Application.Info.DirectoryPath + objCacheBDO.BACKSLASH + objCacheBDO.DATEINAME_RESOURCEDATEI_SPRACHE + strSpracheID + objCacheBDO.DATEIERWEITERUNG_RESOURCEDATEI
        objCacheBDO.HepHilfe.init(My.Application.Info.DirectoryPath + objCacheBDO.BACKSLASH + objCacheBDO.DATEINAME_RESOURCEDATEI_SPRACHE + strSpracheID + objCacheBDO.DATEIERWEITERUNG_HILFEDATEI, strSpracheID)

        'Anderen DLLs die neuen Sprachinfos bekannt machen

        objCacheBDO.Fehlerbericht.changeData(strSpracheID, holeEinstellung("Lizenzschlüssel").ToString)
        ' Each component reads the key again from the database, so it receives the key just
        ' written by ändereLizenzdaten.
        objCacheBDO.Lizenz.changeData(strSpracheID, holeEinstellung("Lizenzschlüssel").ToString)
        objCacheBDO.Update.changeData(strSpracheID, holeEinstellung("Lizenzschlüssel").ToString)

    End Sub

    ''' <summary>
    ''' Schließt die LicenseDLL
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub schließeLicenseDLL()

        Dim LizenzError As Framework.License.LicenseError, LizenzError2 As Framework.License.LicenseError
        ' Freeware stores no times, so nothing is written back for it.
        If objCacheBDO.Lizenz.getLicenseMode() <> Framework.License.LicenseMode.freeware Then
            LizenzError = objCacheBDO.Lizenz.setSystemTime(holeEinstellung("Systemzeit").ToString())
            LizenzError2 = objCacheBDO.Lizenz.setInstallationTime(holeEinstellung("Installationszeit").ToString())
            ' Or evaluates both sides, but both setters have already run either way. A failure in
            ' either one falls back to demo data before release.
            If LizenzError <> Framework.License.LicenseError.NoError Or
                LizenzError2 <> Framework.License.LicenseError.NoError Then

                behandleLizenzfehler()

            End If
        End If

        ' Release runs on every path, including after a fallback to demo data.
        objCacheBDO.Lizenz.release()

    End Sub

#End Region


#Region "UpdateDLL"

    ''' <summary>
    ''' Stellt eine Verbindung zur UpdateDLL her.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub initialisiereUpdateDLL()

        ' getHostID needs an initialised licence component, so initialisiereLicenseDLL must run
        ' before this.
        objCacheBDO.Update.init(holeEinstellung("StandardSprache").ToString, _
            objCacheBDO.UPDATEANFRAGE_URL, _
            objCacheBDO.MUTEX, holeEinstellung("Lizenzschlüssel").ToString, _
            objCacheBDO.Lizenz.getHostID)

    End Sub

    ''' <summary>
    ''' Bestimmt, ob beim Start nach einem Update gesucht werden soll und ruft die Methode dazu auf.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function beimStartPrüfen() As Boolean

        'Nach einem Update suchen, wenn Einstellung es vorgibt, Fehler ignorieren
        If objCacheBDO.Update.checkOnStart(True) = DialogResult.Yes Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Prüft, ob es neuere Updates als die aktuelle Programmversion gibt.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function aufUpdatesPrüfen(ByVal blnErzwingen As Boolean) As Boolean

        If objCacheBDO.Update.checkForUpdate(My.Application.Info.Version.Major & objCacheBDO.PUNKT & _
            My.Application.Info.Version.Minor & objCacheBDO.PUNKT & My.Application.Info.Version.Build, _
            blnErzwingen, blnErzwingen) = DialogResult.Yes Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Startet die Update-Anwendung.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub starteUpdate()

        Dim strUpdateAnwendungPfad As String, strArgument As String

        'SB fährt gleich runter ...
        strUpdateAnwendungPfad = My.Application.Info.DirectoryPath + objCacheBDO.BACKSLASH + objCacheBDO.DATEI_UPDATE_ANWENDUNG

        ' The arguments are separated by single spaces and not quoted. A setting value that
        ' contains a space would reach the updater as several arguments.
        strArgument = holeEinstellung("StandardSprache").ToString _
        & objCacheBDO.LEERZEICHEN _
        & objCacheBDO.DOWNLOAD_URL _
        & objCacheBDO.LEERZEICHEN _
        & objCacheBDO.MUTEX _
        & objCacheBDO.LEERZEICHEN _
        & holeEinstellung("Lizenzschlüssel").ToString _
        & objCacheBDO.LEERZEICHEN _
        & objCacheBDO.Lizenz.getHostID

        ' Process.Start does not wait for the updater to finish. The caller has to end the program
        ' itself.
        System.Diagnostics.Process.Start(strUpdateAnwendungPfad, strArgument)

    End Sub

    ''' <summary>
    ''' Schließt die Update-DLL.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub schließeUpdateDLL()

        objCacheBDO.Update.schließe()

    End Sub

#End Region


#Region "HepHelpDLL"

    ''' <summary>
    ''' Stellt eine Verbindung zur HepHelpDLL her.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub initialisiereHepHelpDLL()

        objCacheBDO.HepHilfe.init(My.Application.Info.DirectoryPath + objCacheBDO.BACKSLASH + _
            objCacheBDO.DATEINAME_RESOURCEDATEI_SPRACHE + holeEinstellung("StandardSprache").ToString + _
            objCacheBDO.DATEIERWEITERUNG_HILFEDATEI, holeEinstellung("StandardSprache").ToString)

    End Sub

    ''' <summary>
    ''' Zeigt die Hilfe zu einem Thema an
    ''' </summary>
    ''' <param name="strThema">Das gewünschte Thema.</param>
    ''' <remarks></remarks>
    Public Sub öffneHilfe(ByVal strThema As String)

        objCacheBDO.HepHilfe.showHelp(True, strThema)

    End Sub

    ''' <summary>
    ''' Schließt die HepHelp-DLL.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub schließeHepHelpDLL()

        objCacheBDO.HepHilfe.release()

    End Sub

#End Region


#Region "ErrorReportDLL"

    ''' <summary>
    ''' Stellt eine Verbindung zur ErrorReportDLL her.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub initialisiereErrorReportDLL()

        ' Like the update component, this needs the licence component initialised first for
        ' getHostID.
        objCacheBDO.Fehlerbericht.init(holeEinstellung("StandardSprache").ToString, _
            objCacheBDO.FEHLERBERICHT_URL, _
            objCacheBDO.MUTEX, holeEinstellung("Lizenzschlüssel").ToString, _
            objCacheBDO.Lizenz.getHostID)

    End Sub

    ''' <summary>
    ''' Beendet die ErrorReportDLL
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub schließeErrorReportDLL()

        objCacheBDO.Fehlerbericht.release()

    End Sub

#End Region


#End Region


End Class
