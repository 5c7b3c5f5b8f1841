Imports Framework

   ''' <summary>
   ''' Der CacheBDO (Cache Business Data Object) nimmt Daten auf, die mehrfach benötigt werden.
   ''' </summary>
Public Class CacheBDO

#Region "Instanzierung"

       ''' <summary>
       ''' The only instance. It is created on first use of the class, and every read of Instance
       ''' returns this same object.
       ''' </summary>
       Private Shared objInstance As New CacheBDO()

       ''' <summary>
       ''' Private, so no other code can create a second cache. All access goes through Instance.
       ''' </summary>
       Private Sub New()

       End Sub

#End Region

#Region "Eigenschaften"

#Region "Öffentlich"

#Region "Allgemein"

#Region "Instanz"

   ''' <summary>
''' Liest oder setzt den Instanz Speicher.
''' </summary>
''' <value>Enthält den Instanz Speicher.</value>
''' <returns>Den Instanz Speicher.</returns>
Public Shared Property Instance() As CacheBDO
	Get
		' Rückgabe
		Instance = objInstance
	End Get
	Set(ByVal Value As CacheBDO)
		' The setter copies the eight members into the existing object instead of replacing
		' it. References taken earlier from Instance therefore stay valid and see the new
		' values. Lizenz, Update, HepHilfe and Fehlerbericht are taken over by reference, so
		' both objects then share those instances. Assigning Nothing fails on this line.
		objInstance.Lizenz = Value.Lizenz
		objInstance.Update = Value.Update
		objInstance.HepHilfe = Value.HepHilfe
		objInstance.Fehlerbericht = Value.Fehlerbericht
		objInstance.PfadRessourceDatei = Value.PfadRessourceDatei
		objInstance.PfadRessourceDateiSprache = Value.PfadRessourceDateiSprache
		objInstance.PfadHilfeAnwendung = Value.PfadHilfeAnwendung
		objInstance.PfadHilfeDateiSprache = Value.PfadHilfeDateiSprache
	End Set
End Property

#End Region

   ''' <summary>
   ''' This object and the next three are created together with the cache. Their properties return
   ''' a usable object unless a caller assigns Nothing.
   ''' </summary>
   Private objLizenz As New License.License()

   ''' <summary>
   ''' Liest oder setzt den Lizenz Speicher.
   ''' </summary>
   ''' <value>Enthält den Lizenz Speicher.</value>
   ''' <returns>Den Lizenz Speicher.</returns>
   Public Property Lizenz() As License.License
       Get
           Lizenz = objLizenz
       End Get
       Set(ByVal Value As License.License)
           objLizenz = Value
       End Set
   End Property

   Private objUpdate As New Update.Update()

   ''' <summary>
   ''' Liest oder setzt den Update Speicher.
   ''' </summary>
   ''' <value>Enthält den Update Speicher.</value>
   ''' <returns>Den Update Speicher.</returns>
   Public Property Update() As Update.Update
       Get
           Update = objUpdate
       End Get
       Set(ByVal Value As Update.Update)
           objUpdate = Value
       End Set
   End Property

   Private objHepHilfe As New HepHelp.HepHelp()

   ''' <summary>
   ''' Liest oder setzt den HepHilfe Speicher.
   ''' </summary>
   ''' <value>Enthält den HepHilfe Speicher.</value>
   ''' <returns>Den HepHilfe Speicher.</returns>
   Public Property [HepHilfe]() As HepHelp.HepHelp
       Get
           HepHilfe = objHepHilfe
       End Get
       Set(ByVal Value As HepHelp.HepHelp)
           objHepHilfe = Value
       End Set
   End Property

   Private objFehlerbericht As New ErrorReport.ErrorReport()

   ''' <summary>
   ''' Liest oder setzt den Fehlerbericht Speicher.
   ''' </summary>
   ''' <value>Enthält den Fehlerbericht Speicher.</value>
   ''' <returns>Den Fehlerbericht Speicher.</returns>
   Public Property Fehlerbericht() As ErrorReport.ErrorReport
       Get
           Fehlerbericht = objFehlerbericht
       End Get
       Set(ByVal Value As ErrorReport.ErrorReport)
           objFehlerbericht = Value
       End Set
   End Property

   ''' <summary>
   ''' The four path fields start as Nothing and stay so until a caller sets them, so readers must
   ''' allow for an unset path.
   ''' </summary>
   Private strPfadRessourceDatei As String
   ''' <summary>
   ''' Liest oder setzt die allgemeine Ressourcedatei.
   ''' </summary>
   ''' <value>Enthält die allgemeine Ressourcedatei.</value>
   ''' <returns>Die allgemeine Ressourcedatei.</returns>
   Public Property PfadRessourceDatei() As String
       Get
           PfadRessourceDatei = strPfadRessourceDatei
       End Get
       Set(ByVal Value As String)
           strPfadRessourceDatei = Value
       End Set
   End Property

   Private strPfadRessourceDateiSprache As String
   ''' <summary>
   ''' Liest oder setzt die allgemeine Ressourcedatei mit gewählter Sprache.
   ''' </summary>
   ''' <value>Enthält die allgemeine Ressourcedatei mit gewählter Sprache.</value>
   ''' <returns>Die allgemeine Ressourcedatei  mit gewählter Sprache.</returns>
Public Property PfadRessourceDateiSprache() As String
       Get
           PfadRessourceDateiSprache = strPfadRessourceDateiSprache
       End Get
       Set(ByVal Value As String)
           strPfadRessourceDateiSprache = Value
       End Set
End Property

Private strPfadHilfeAnwendung As String
''' <summary>
''' Liest oder setzt die allgemeine Hilfedatei.
''' </summary>
''' <value>Enthält die allgemeine Hilfedatei.</value>
''' <returns>Die allgemeine Hilfedatei.</returns>
Public Property PfadHilfeAnwendung() As String
	Get
		PfadHilfeAnwendung = strPfadHilfeAnwendung
	End Get
	Set(ByVal Value As String)
		strPfadHilfeAnwendung = Value
	End Set
End Property

Private strPfadHilfeDateiSprache As String
''' <summary>
''' Liest oder setzt die allgemeine Hilfedatei mit gewählter Sprache.
''' </summary>
''' <value>Enthält die allgemeine Hilfedatei mit gewählter Sprache.</value>
''' <returns>Die allgemeine Hilfedatei  mit gewählter Sprache.</returns>
Public Property PfadHilfeDateiSprache() As String
	Get
		PfadHilfeDateiSprache = strPfadHilfeDateiSprache
	End Get
	Set(ByVal Value As String)
		strPfadHilfeDateiSprache = Value
	End Set
End Property

   ''' <summary>
   ''' 32 uppercase hex digits, the length of an MD5 digest written in hex. A computed hash
   ''' compared with this value must use the same case and no separators.
   ''' </summary>
   Private Const strLIZENZ_DLL_MD5_NEU As String = "8CC882E6EEB15A052C20CD2F9F51EF15"
   ''' <summary>
   ''' Liest den Hash-Wert der LIZENZ_DLL_MD5_NEU Datei.
   ''' </summary>
   ''' <value>Enthält den Hash-Wert der LIZENZ_DLL_MD5_NEU Datei.</value>
   ''' <returns>Den Hash-Wert der LIZENZ_DLL_MD5_NEU Datei.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property LIZENZ_DLL_MD5_NEU() As String
       Get
           LIZENZ_DLL_MD5_NEU = strLIZENZ_DLL_MD5_NEU
       End Get
   End Property

   ''' <summary>
   ''' Same format as LIZENZ_DLL_MD5_NEU, and both values are kept side by side.
   ''' </summary>
   Private Const strLIZENZ_DLL_MD5_ALT As String = "18E309ACD8559B7B55FBF2802CE12C79"
   ''' <summary>
   ''' Liest den Hash-Wert der LIZENZ_DLL_MD5_ALT Datei.
   ''' </summary>
   ''' <value>Enthält den Hash-Wert der LIZENZ_DLL_MD5_ALT Datei.</value>
   ''' <returns>Den Hash-Wert der LIZENZ_DLL_MD5_ALT Datei.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property LIZENZ_DLL_MD5_ALT() As String
       Get
           LIZENZ_DLL_MD5_ALT = strLIZENZ_DLL_MD5_ALT
       End Get
   End Property

   Private Const strPRODUKTSCHLÜSSEL_CLIENT As String = "YOUR_CLIENT_PRODUCT_KEY"
   ''' <summary>
   ''' Liest den PRODUKTSCHLÜSSEL_CLIENT.
   ''' </summary>
   ''' <value>Enthält den PRODUKTSCHLÜSSEL_CLIENT.</value>
   ''' <returns>Den PRODUKTSCHLÜSSEL_CLIENT.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property PRODUKTSCHLÜSSEL_CLIENT() As String
       Get
           PRODUKTSCHLÜSSEL_CLIENT = strPRODUKTSCHLÜSSEL_CLIENT
       End Get
   End Property

   Private Const strLIZENZSCHLÜSSEL_TESTLIZENZ As String = "YOUR_TEST_LICENSE_KEY"
   ''' <summary>
   ''' Liest den LIZENZSCHLÜSSEL_TESTLIZENZ.
   ''' </summary>
   ''' <value>Enthält den LIZENZSCHLÜSSEL_TESTLIZENZ.</value>
   ''' <returns>Den LIZENZSCHLÜSSEL_TESTLIZENZ.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property LIZENZSCHLÜSSEL_TESTLIZENZ() As String
       Get
           LIZENZSCHLÜSSEL_TESTLIZENZ = strLIZENZSCHLÜSSEL_TESTLIZENZ
       End Get
   End Property

   Private Const strLIZENZSCHLÜSSEL_DEMO_MODUS As String = "YOUR_DEMO_MODE_LICENSE_KEY"
   ''' <summary>
   ''' Liest den LIZENZSCHLÜSSEL_DEMO_MODUS.
   ''' </summary>
   ''' <value>Enthält den LIZENZSCHLÜSSEL_DEMO_MODUS.</value>
   ''' <returns>Den LIZENZSCHLÜSSEL_DEMO_MODUS.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property LIZENZSCHLÜSSEL_DEMO_MODUS() As String
       Get
           LIZENZSCHLÜSSEL_DEMO_MODUS = strLIZENZSCHLÜSSEL_DEMO_MODUS
       End Get
   End Property

   Private Const strLIZENZSCHLÜSSEL_USER_TABLE As String = "YOUR_USER_TABLE_LICENSE_KEY"
   ''' <summary>
   ''' Liest den LIZENZSCHLÜSSEL_USER_TABLE.
   ''' </summary>
   ''' <value>Enthält den LIZENZSCHLÜSSEL_USER_TABLE.</value>
   ''' <returns>Den LIZENZSCHLÜSSEL_USER_TABLE.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property LIZENZSCHLÜSSEL_USER_TABLE() As String
       Get
           LIZENZSCHLÜSSEL_USER_TABLE = strLIZENZSCHLÜSSEL_USER_TABLE
       End Get
   End Property

   ''' <summary>
   ''' Liest die Adressdaten.
   ''' </summary>
   ''' <value>Enthält die Adressdaten.</value>
   ''' <returns>Die Adressdaten.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property Adressdaten() As License.License.structAddressData
       Get
           ' Deklaration
           Dim structAdressdaten As License.License.structAddressData

           ' Initialisierung
           With structAdressdaten
               ' Fixed text. Every read fills the four address lines and the fax number with the
               ' same values.
               .strAddressLine1 = "Max Mustermann"
               .strAddressLine2 = "Musterstraße 1"
               .strAddressLine3 = "12345 Musterstadt"
               .strAddressLine4 = "Deutschland"
               .strFaxNumber = "+49 000 0000000"
           End With

           ' Rückgabe
           Adressdaten = structAdressdaten
       End Get
   End Property

   ''' <summary>
   ''' Created once per cache, and every read returns the same Font object. A caller that disposes
   ''' it breaks the font for all other users.
   ''' </summary>
   Private objFontNormal As New Font("Microsoft Sans Serif", 8.0!, FontStyle.Regular)
   ''' <summary>
   ''' Liest die Normale Schriftart.
   ''' </summary>
   ''' <value>Enthält die Normale Schriftart.</value>
   ''' <returns>Die Normale Schriftart.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property FontNormal() As Font
       Get
           FontNormal = objFontNormal
       End Get
   End Property

   ''' <summary>
   ''' Same family and size as FontNormal but bold. It is also a single shared object that callers
   ''' must not dispose.
   ''' </summary>
   Private objFontFett As New Font("Microsoft Sans Serif", 8.0!, FontStyle.Bold)
   ''' <summary>
   ''' Liest die Fette Schriftart.
   ''' </summary>
   ''' <value>Enthält die Fette Schriftart.</value>
   ''' <returns>Die Fette Schriftart.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property FontFett() As Font
       Get
           FontFett = objFontFett
       End Get
   End Property

   ''' <summary>
   ''' A template. The four %…% markers are returned unchanged, and replacing LanguageID,
   ''' ProgramID, LicenseID and HostID is up to the caller.
   ''' </summary>
   Private Const strONLINE_BESTELL_URL As String = "http://www.vendor.example/cgi-bin/Client/Bestell.php4?LanguageID=%LanguageID%&ProgramID=%ProgramID%&LicenseID=%LicenseID%&HostID=%HostID%"
   ''' <summary>
   ''' Liest den ONLINE_BESTELL_URL.
   ''' </summary>
   ''' <value>Enthält den ONLINE_BESTELL_URL.</value>
   ''' <returns>Den ONLINE_BESTELL_URL.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property ONLINE_BESTELL_URL() As String
       Get
           ONLINE_BESTELL_URL = strONLINE_BESTELL_URL
       End Get
   End Property

   Private Const strFEHLERBERICHT_URL As String = "http://www.vendor.example/cgi-bin/Client/Fehlerbericht.php4"
   ''' <summary>
   ''' Liest den FEHLERBERICHT_URL.
   ''' </summary>
   ''' <value>Enthält den FEHLERBERICHT_URL.</value>
   ''' <returns>Den FEHLERBERICHT_URL.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property FEHLERBERICHT_URL() As String
       Get
           FEHLERBERICHT_URL = strFEHLERBERICHT_URL
       End Get
   End Property

   Private Const strUPDATEANFRAGE_URL As String = "http://www.vendor.example/cgi-bin/Client/Update.php4"
   ''' <summary>
   ''' Liest den UPDATEANFRAGE_URL.
   ''' </summary>
   ''' <value>Enthält den UPDATEANFRAGE_URL.</value>
   ''' <returns>Den UPDATEANFRAGE_URL.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property UPDATEANFRAGE_URL() As String
       Get
           UPDATEANFRAGE_URL = strUPDATEANFRAGE_URL
       End Get
   End Property

   Private Const strDOWNLOAD_URL As String = "http://www.vendor.example/cgi-bin/Client/Download.php4"
   ''' <summary>
   ''' Liest den DOWNLOAD_URL.
   ''' </summary>
   ''' <value>Enthält den DOWNLOAD_URL.</value>
   ''' <returns>Den DOWNLOAD_URL.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property DOWNLOAD_URL() As String
       Get
           DOWNLOAD_URL = strDOWNLOAD_URL
       End Get
   End Property

#End Region

#Region "Konstante"

   ''' <summary>
   ''' Used as a name, this text must match exactly between running copies that are meant to find
   ''' each other. Changing it separates them.
   ''' </summary>
   Private Const strMUTEX As String = "ExampleVendorSearchBackups"
   ''' <summary>
   ''' Liest den Mutex String.
   ''' </summary>
   ''' <value>Enthält den Mutex String.</value>
   ''' <returns>Den Mutex String.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property MUTEX() As String
       Get
           MUTEX = strMUTEX
       End Get
   End Property

   ''' <summary>
   ''' Used with PUNKT to build the version text in the error report, for example "Version" &amp; "
   ''' " &amp; 2 &amp; "." &amp; 5 &amp; "." &amp; 17 gives "Version 2.5.17".
   ''' </summary>
   Private Const strLEERZEICHEN As String = " "
   ''' <summary>
   ''' Liest das Leerzeichen.
   ''' </summary>
   ''' <value>Enthält das Leerzeichen.</value>
   ''' <returns>Das Leerzeichen.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property LEERZEICHEN() As String
       Get
           LEERZEICHEN = strLEERZEICHEN
       End Get
   End Property

   Private Const strDOPPELPUNKT As String = ":"
   ''' <summary>
   ''' Liest den Doppelpunkt.
   ''' </summary>
   ''' <value>Enthält den Doppelpunkt.</value>
   ''' <returns>Den Doppelpunkt.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property DOPPELPUNKT() As String
       Get
           DOPPELPUNKT = strDOPPELPUNKT
       End Get
   End Property

   Private Const strKOMMA As String = ","
   ''' <summary>
   ''' Liest das Komma.
   ''' </summary>
   ''' <value>Enthält das Komma.</value>
   ''' <returns>Das Komma.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property KOMMA() As String
       Get
           KOMMA = strKOMMA
       End Get
   End Property

   Private Const strPUNKT As String = "."
   ''' <summary>
   ''' Liest den Punkt.
   ''' </summary>
   ''' <value>Enthält den Punkt.</value>
   ''' <returns>Den Punkt.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property PUNKT() As String
       Get
           PUNKT = strPUNKT
       End Get
   End Property

   Private Const strMINUS As String = "-"
   ''' <summary>
   ''' Liest das Minus.
   ''' </summary>
   ''' <value>Enthält das Minus.</value>
   ''' <returns>Das Minus.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property MINUS() As String
       Get
           MINUS = strMINUS
       End Get
   End Property

   ''' <summary>
   ''' A single character, because Visual Basic strings do not treat the backslash as an escape.
   ''' </summary>
   Private Const strBACKSLASH As String = "\"
   ''' <summary>
   ''' Liest den Backslash.
   ''' </summary>
   ''' <value>Enthält den Backslash.</value>
   ''' <returns>Den Backslash.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property BACKSLASH() As String
       Get
           BACKSLASH = strBACKSLASH
       End Get
   End Property

   Private Const strRUNDE_KLAMMER_AUF As String = "("
   ''' <summary>
   ''' Liest die runde Klammer auf.
   ''' </summary>
   ''' <value>Enthält die runde Klammer auf.</value>
   ''' <returns>Die runde Klammer auf.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property RUNDE_KLAMMER_AUF() As String
       Get
           RUNDE_KLAMMER_AUF = strRUNDE_KLAMMER_AUF
       End Get
   End Property

   Private Const strRUNDE_KLAMMER_ZU As String = ")"
   ''' <summary>
   ''' Liest den runde Klammer zu.
   ''' </summary>
   ''' <value>Enthält den runde Klammer zu.</value>
   ''' <returns>Den runde Klammer zu.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property RUNDE_KLAMMER_ZU() As String
       Get
           RUNDE_KLAMMER_ZU = strRUNDE_KLAMMER_ZU
       End Get
   End Property

   ''' <summary>
   ''' The digit zero as text, not Nothing and not an empty string.
   ''' </summary>
   Private Const strNULL As String = "0"
   ''' <summary>
   ''' Liest die Null.
   ''' </summary>
   ''' <value>Enthält die Null.</value>
   ''' <returns>Die Null.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property NULL() As String
       Get
           NULL = strNULL
       End Get
   End Property

   ''' <summary>
   ''' 1024 × 1024. Example: 5242880 bytes / 1048576 = 5 MB. The / operator gives a Double, while \
   ''' drops the remainder.
   ''' </summary>
   Private Const intBYTES_TO_MB As Integer = 1048576
   ''' <summary>
   ''' Liest die konstante Berechnungsgröße für Byte -> MB.
   ''' </summary>
   ''' <value>Enthält die konstante Berechnungsgröße für Byte -> MB.</value>
   ''' <returns>Die konstante Berechnungsgröße für Byte -> MB.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property BYTES_TO_MB() As Integer
       Get
           BYTES_TO_MB = intBYTES_TO_MB
       End Get
   End Property

   ''' <summary>
   ''' 1024 × 1024 × 1024, still below Integer.MaxValue (2147483647). One more factor of 1024 would
   ''' not fit in an Integer. Example: 3221225472 bytes / 1073741824 = 3 GB.
   ''' </summary>
   Private Const intBYTES_TO_GB As Integer = 1073741824
   ''' <summary>
   ''' Liest die konstante Berechnungsgröße für Byte -> GB.
   ''' </summary>
   ''' <value>Enthält die konstante Berechnungsgröße für Byte -> GB.</value>
   ''' <returns>Die konstante Berechnungsgröße für Byte -> GB.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property BYTES_TO_GB() As Integer
       Get
           BYTES_TO_GB = intBYTES_TO_GB
       End Get
   End Property

   Private Const strSQL_INHALT_INSERT As String = "INSERT INTO Inhalt(Name, Ordner, Dateigroesse, Datum, Ordnerpfad, ElternID, MediumID, Beschreibung) VALUES(@Name, @Ordner, @Dateigroesse, @Datum, @Ordnerpfad, @ElternID, @MediumID, @Beschreibung)"
   ''' <summary>
   ''' Liest die INSERT INTO Inhalt SQL.
   ''' </summary>
   ''' <value>Enthält die INSERT INTO Inhalt SQL.</value>
   ''' <returns>Die INSERT INTO Inhalt SQL.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property SQL_INHALT_INSERT() As String
       Get
           SQL_INHALT_INSERT = strSQL_INHALT_INSERT
       End Get
   End Property

   ''' <summary>
   ''' Combined as "mailto:" &amp; address &amp; "?Subject=" &amp; subject, with the subject
   ''' following the question mark directly.
   ''' </summary>
   Private Const strEMAIL_MAILTO As String = "mailto:"
   ''' <summary>
   ''' Liest den E-Mail Mailto Text.
   ''' </summary>
   ''' <value>Enthält den E-Mail Mailto Text.</value>
   ''' <returns>Den E-Mail Mailto Text.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property EMAIL_MAILTO() As String
       Get
           EMAIL_MAILTO = strEMAIL_MAILTO
       End Get
   End Property

   Private Const strEMAIL_SUBJECT As String = "?Subject="
   ''' <summary>
   ''' Liest den E-Mail Subjekt Text.
   ''' </summary>
   ''' <value>Enthält den E-Mail Subjekt Text.</value>
   ''' <returns>Den E-Mail Subjekt Text.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property EMAIL_SUBJECT() As String
       Get
           EMAIL_SUBJECT = strEMAIL_SUBJECT
       End Get
   End Property

   ''' <summary>
   ''' Joined with DATEIERWEITERUNG_RESOURCEDATEI this gives "SB.rd".
   ''' </summary>
   Private Const strDATEINAME_RESOURCEDATEI As String = "SB"
   ''' <summary>
   ''' Liest die allgemeine Ressourcedatei.
   ''' </summary>
   ''' <value>Enthält die allgemeine Ressourcedatei.</value>
   ''' <returns>Die allgemeine Ressourcedatei.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property DATEINAME_RESOURCEDATEI() As String
       Get
           DATEINAME_RESOURCEDATEI = strDATEINAME_RESOURCEDATEI
       End Get
   End Property

   ''' <summary>
   ''' The trailing hyphen is part of the value, so an appended part follows it directly and comes
   ''' before the extension: "SB-" &amp; part &amp; ".rd".
   ''' </summary>
   Private Const strDATEINAME_RESOURCEDATEI_SPRACHE As String = "SB-"
   ''' <summary>
   ''' Liest die allgemeine Ressourcedatei mit gewählter Sprache.
   ''' </summary>
   ''' <value>Enthält die allgemeine Ressourcedatei mit gewählter Sprache.</value>
   ''' <returns>Die allgemeine Ressourcedatei mit gewählter Sprache.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property DATEINAME_RESOURCEDATEI_SPRACHE() As String
       Get
           DATEINAME_RESOURCEDATEI_SPRACHE = strDATEINAME_RESOURCEDATEI_SPRACHE
       End Get
   End Property

   ''' <summary>
   ''' The leading dot is included, so callers append this directly to a file name without adding a
   ''' dot.
   ''' </summary>
   Private Const strDATEIERWEITERUNG_RESOURCEDATEI As String = ".rd"
   ''' <summary>
   ''' Liest die allgemeine Ressourcedatei Datei Endung.
   ''' </summary>
   ''' <value>Enthält die allgemeine Ressourcedatei Datei Endung.</value>
   ''' <returns>Die allgemeine Ressourcedatei Datei Endung.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
Public ReadOnly Property DATEIERWEITERUNG_RESOURCEDATEI() As String
	Get
		DATEIERWEITERUNG_RESOURCEDATEI = strDATEIERWEITERUNG_RESOURCEDATEI
	End Get
End Property

   ''' <summary>
   ''' A bare file name without a path, so the folder it is looked up in depends on the caller.
   ''' </summary>
   Private Const strDATEI_UPDATE_ANWENDUNG As String = "Update.exe"
   ''' <summary>
   ''' Liest den Dateidateinamen der Update Anwendung.
   ''' </summary>
   ''' <value>Enthält den Dateidateinamen der Update Anwendung.</value>
   ''' <returns>Den Dateidateinamen der Update Anwendung.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property DATEI_UPDATE_ANWENDUNG() As String
       Get
           DATEI_UPDATE_ANWENDUNG = strDATEI_UPDATE_ANWENDUNG
       End Get
   End Property
''' <summary>
''' Includes the leading dot, the same as DATEIERWEITERUNG_RESOURCEDATEI.
''' </summary>
Private Const strDATEIERWEITERUNG_HILFEDATEI As String = ".hep"
''' <summary>
''' Liest die allgemeine Hilfedatei Datei Endung.
''' </summary>
''' <value>Enthält die allgemeine Hilfedatei Datei Endung.</value>
''' <returns>Die allgemeine Hilfedatei Datei Endung.</returns>
''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
Public ReadOnly Property DATEIERWEITERUNG_HILFEDATEI() As String
	Get
		DATEIERWEITERUNG_HILFEDATEI = strDATEIERWEITERUNG_HILFEDATEI
	End Get
End Property
   ''' <summary>
   ''' A bare file name without a path, as for DATEI_UPDATE_ANWENDUNG.
   ''' </summary>
   Private Const strDATEINAME_LIZENZ_DLL As String = "License.dll"
   ''' <summary>
   ''' Liest den Dateidateinamen der License.dll.
   ''' </summary>
   ''' <value>Enthält den Dateidateinamen der License.dll.</value>
   ''' <returns>Den Dateidateinamen der License.dll.</returns>
   ''' <remarks>Die Eigenschaft ist schreibgeschützt.</remarks>
   Public ReadOnly Property DATEINAME_LIZENZ_DLL() As String
       Get
           DATEINAME_LIZENZ_DLL = strDATEINAME_LIZENZ_DLL
       End Get
   End Property

#End Region

#End Region

#End Region

End Class
