' Catalogues the contents of an optical disc into a SQLite database, either as a new medium or by
' re-reading a medium that is already stored. On load the dialog picks the first CD-ROM drive,
' fills the user-field lists, and in edit mode preloads the stored medium row. It also starts a
' WMI watcher whose events are marshalled back to the UI thread to refresh the drive details and
' set a ready flag. The add button reads the volume serial over WMI, runs the license and
' duplicate checks, and writes or reuses the medium row. It then walks the drive recursively
' inside one SQLite transaction, inserting a row per file and folder while fields carry the
' running IDs and totals. Finally it stores the totals, waits briefly for the drive to report
' ready, and opens the tray through MCI.
Imports System.Runtime.InteropServices
Imports System.Data.SQLite
Imports System.Management
Imports System.IO
Imports System.Threading

Partial Friend Class frmHinzufügen
	Dim objCacheBDO As CacheBDO = CacheBDO.Instance
	Dim objCommon As Common = Common.Instance
	Dim objRDDLL As RDDLL = New RDDLL
	Dim objManagementEventWatcher As ManagementEventWatcher = Nothing
	Dim objSQLiteConnection As SQLiteConnection
	''' <summary>
	''' One command object is reused for every content insert. The click handler sets its Connection
	''' before the scan, and ForEachSubPath replaces its text and parameters for each row.
	''' </summary>
	Dim objSQLiteCommand As SQLiteCommand = New SQLiteCommand
    Dim objStartzeit As DateTime
    ''' <summary>
    ''' ID of the medium row that the scanned content rows belong to. The click handler sets it, and
    ''' every insert in ForEachSubPath reads it.
    ''' </summary>
    Dim lngMediumID As Long
    ''' <summary>
    ''' Drive prefix such as "d:" taken from the drive control. Every scanned path starts with it,
    ''' and it is cut off to form the stored folder paths.
    ''' </summary>
    Dim strMedium As String
    ''' <summary>
    ''' ID expected for the most recently inserted content row. It is incremented per insert rather
    ''' than queried, so a folder's ID can be handed to its children as their parent ID.
    ''' </summary>
    Dim lngInhaltID As Long
    ''' <summary>
    ''' Set one below the root row's ID, so that lngInhaltID minus this value counts the rows
    ''' written, including the root.
    ''' </summary>
    Dim lngInhaltIDAnfang As Long
    ''' <summary>
    ''' The size total and the file and folder counts are reset before each scan, summed in
    ''' ForEachSubPath, and written to the medium row afterwards.
    ''' </summary>
    Dim decSumDateigröße As Decimal
    Dim lngCountDateien As Long
    Dim lngCountOrdner As Long
    ''' <summary>
    ''' Set True by updateDriveLaufwerkWorker and False by the WMI handler when a disc volume has no
    ''' name. The click handler waits on it before opening the tray.
    ''' </summary>
    Dim blnDatenträgerBereit As Boolean
    ''' <summary>
    ''' Serial stored for the edited medium. It is compared with the serial of the inserted disc to
    ''' warn when a different disc is in the drive.
    ''' </summary>
    Dim strAlteSeriennummer As String
    ''' <summary>
    ''' -1 means a new medium is added. Any other value, set through AlteMediumID, is the ID of the
    ''' medium to re-read, and it switches the captions, the preloaded fields, the duplicate check
    ''' and the final update.
    ''' </summary>
    Dim lngAlteMediumID As Long = -1

    ''' <summary>
    ''' ANSI MCI entry point used by auswerfen. No callback window is passed (0).
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hWndCallback As IntPtr) As Integer

    ''' <summary>
    ''' Must be set before the form loads, because Load chooses captions and preloads fields based
    ''' on this value.
    ''' </summary>
    Public Property AlteMediumID() As Long
        Get
            Return lngAlteMediumID
        End Get
        Set(ByVal value As Long)
            lngAlteMediumID = value
        End Set
    End Property

    Private Sub frmHinzufügen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' KeyPreview lets the form see F1 before the focused control does.
        If e.KeyCode = Keys.F1 Then
            objCommon.öffneHilfe(Me.Text)
            Exit Sub
        End If

    End Sub
    Private Sub frmHinzufügen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim objQuery As WqlEventQuery
        Dim objWatcher As ManagementOperationObserver
        Dim intPos As Integer
        Dim objConnectionOptions As ConnectionOptions
        Dim objManagementScope As ManagementScope

        Me.Icon = My.Resources.SB

        ' Stringressourcen laden
        If lngAlteMediumID = -1 Then
            Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 401)
            cmdHinzufügen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 419)
            cmdHinzufügen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1005)
        Else
            Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 402)
            cmdHinzufügen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 420)
            cmdHinzufügen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1001)
        End If
        lblLaufwerk.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 411)
        lblBezeichnung.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 412)
        lblBeschreibung.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 413)
        lblInfosZumEingelegtenDatenträger.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 416)
        lblDatenträgerLabelText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 417)
        lblDatenträgerGesamtgrößeText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 418)
        cmdAbbrechen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 421)
        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 431)

        cmdAbbrechen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)

        ' Index vom CDROM-Laufwerk finden (win32_CDROMDrive)
        intPos = -1
        For i As Integer = 0 To DriveLaufwerk.Items.Count - 1
            If New DriveInfo(DriveLaufwerk.Items(i)).DriveType = DriveType.CDRom Then
                intPos = i
                Exit For
            End If
        Next

        If intPos > -1 Then
            DriveLaufwerk.SelectedIndex = intPos
        Else
            Try
                DriveLaufwerk.Drive = "c"
            Catch ex As Exception
            End Try
        End If

        ' Fills the lookup tables behind the three combo boxes, then selects each first entry so a
        ' value is set even if the user never opens the list.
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

        ' The five user-field captions come from the settings, with the colon constant appended.
        lblBenutzerfeld1.Text = objCommon.holeEinstellung("Benutzerfeld1Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld2.Text = objCommon.holeEinstellung("Benutzerfeld2Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld3.Text = objCommon.holeEinstellung("Benutzerfeld3Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld4.Text = objCommon.holeEinstellung("Benutzerfeld4Name").ToString & objCacheBDO.DOPPELPUNKT
        lblBenutzerfeld5.Text = objCommon.holeEinstellung("Benutzerfeld5Name").ToString & objCacheBDO.DOPPELPUNKT

        If lngAlteMediumID > -1 Then
            Dim objDataTable As dsSearchBackups.MedienDataTable
            Dim objRow As dsSearchBackups.MedienRow

            ' Edit mode reads the first row returned for the ID and copies its stored values into
            ' the inputs, including the combo selections by ID.
            objDataTable = objCommon.objMedienTableAdapter.GetDataByID(lngAlteMediumID)
            objRow = objDataTable.Rows(0)

            txtBezeichnung.Text = objRow.Bezeichnung
            cboBenutzerfeld1.SelectedValue = objRow.Benutzerfeld1ID
            cboBenutzerfeld2.SelectedValue = objRow.Benutzerfeld2ID
            cboBenutzerfeld3.SelectedValue = objRow.Benutzerfeld3ID
            txtBenutzerfeld4.Text = objRow.Benutzerfeld4
            txtBenutzerfeld5.Text = objRow.Benutzerfeld5
            txtBeschreibung.Text = objRow.Beschreibung

            ' Kept so the click handler can compare it with the serial of the disc in the drive.
            strAlteSeriennummer = objRow.Seriennummer
        End If

        ' Askync Event abfangen
        ' Without WMI (as under Mono) the dialog goes on without the watcher.
        Try
        objWatcher = New ManagementOperationObserver

        objConnectionOptions = New ConnectionOptions
        objConnectionOptions.EnablePrivileges = True

        objManagementScope = New ManagementScope("root\CIMV2", objConnectionOptions)

            objQuery = New WqlEventQuery
            ' Watches for modifications of any logical disk with WMI DriveType 5 (compact disc),
            ' which fire when a disc is inserted or removed. The polling interval is 100 ticks of
            ' 100 ns each.
            objQuery.EventClassName = "__InstanceModificationEvent"
            objQuery.WithinInterval = New TimeSpan(100)
            objQuery.Condition = "TargetInstance ISA 'Win32_LogicalDisk' and TargetInstance.DriveType = 5"

            objManagementEventWatcher = New ManagementEventWatcher(objManagementScope, objQuery)

            ' CDREventArrived is raised on a WMI thread, not on the UI thread.
            AddHandler objManagementEventWatcher.EventArrived, AddressOf CDREventArrived
            objManagementEventWatcher.Start()
        Catch ex As Exception
            ' A watcher that could not start is dropped, so FormClosing does not stop it.
            objManagementEventWatcher = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Called on the WMI thread for each disc modification event. A volume name means a readable
    ''' disc, so the drive display is refreshed through Invoke on the UI thread. Otherwise the ready
    ''' flag is cleared so the wait in the click handler keeps waiting.
    ''' </summary>
    Public Sub CDREventArrived(ByVal sender As Object, ByVal e As EventArrivedEventArgs)
        Dim objPropertyData As PropertyData
        Dim objTargetInstance As ManagementBaseObject
        Dim objUpdateDriveLaufwerk As New updateDriveLaufwerk(AddressOf updateDriveLaufwerkWorker)


        objPropertyData = e.NewEvent.Properties.Item("TargetInstance")

        If Not objPropertyData Is Nothing Then
            objTargetInstance = objPropertyData.Value
            If Not objTargetInstance.Properties("VolumeName").Value Is Nothing Then
                Invoke(objUpdateDriveLaufwerk, objTargetInstance.Properties("DeviceID").Value.ToString)
            Else
                blnDatenträgerBereit = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs on the UI thread, reached via Invoke or SelectedIndexChanged. Label and size reads
    ''' throw while no disc is readable, so "-" is shown instead. The ready flag is still set True
    ''' afterwards, even when those reads failed.
    ''' </summary>
    Private Sub updateDriveLaufwerkWorker(ByVal strLaufwerk As String)
        Dim objDriveInfo As DriveInfo

        Try
            DriveLaufwerk.Drive = strLaufwerk
        Catch ex As Exception
        End Try

        ' Laufwerkinformationen holen
        objDriveInfo = New DriveInfo(strLaufwerk)

        Try
            lblDatenträgerLabel.Text = objDriveInfo.VolumeLabel
        Catch ex As Exception
            lblDatenträgerLabel.Text = "-"
        End Try

        Try
            ' Shows the exact byte count with thousands separators, plus the size in GB with two
            ' decimals using the cache constant.
            lblDatenträgerGesamtgröße.Text = objDriveInfo.TotalSize.ToString("N0") & " Bytes (" & (objDriveInfo.TotalSize / objCacheBDO.BYTES_TO_GB).ToString("N2") & " GB)"
        Catch ex As Exception
            lblDatenträgerGesamtgröße.Text = "-"
        End Try

        blnDatenträgerBereit = True

    End Sub
    Private Delegate Sub updateDriveLaufwerk(ByVal strLaufwerk As String)
    Private Sub frmHinzufügen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Nothing when WMI could not be reached or the watcher not started in Load.
        If objManagementEventWatcher IsNot Nothing Then objManagementEventWatcher.Stop()

    End Sub
    ''' <summary>
    ''' Opens the drive as an MCI cdaudio device under an alias, opens the door, then closes the
    ''' alias. For example, "d" gives "open d: type cdaudio alias cdaudio". The reply length is 0,
    ''' so no replies are read, and drives that are not CD-ROM are ignored.
    ''' </summary>
    Private Sub auswerfen(ByVal strLaufwerk As String)
        Dim objDriveInfo As DriveInfo

        objDriveInfo = New DriveInfo(strLaufwerk)

        If objDriveInfo.DriveType = DriveType.CDRom Then
            Dim strBefehl As String
            Dim strRückgabe As String

            strBefehl = "open " & strLaufwerk & ": type cdaudio alias cdaudio"
            strRückgabe = Nothing
            mciSendString(strBefehl, strRückgabe, 0, 0)

            strBefehl = "set cdaudio door open"
            strRückgabe = Nothing
            mciSendString(strBefehl, strRückgabe, 0, 0)

            strBefehl = "close cdaudio"
            strRückgabe = Nothing
            mciSendString(strBefehl, strRückgabe, 0, 0)
        End If

    End Sub
	Private Sub cmdAbbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAbbrechen.Click

        Me.Close()

	End Sub
    ''' <summary>
    ''' Steps run in a fixed order: license check, serial read, duplicate or changed-disc
    ''' confirmation, name check, medium row, content scan, totals, wait, eject. Each early exit
    ''' resets the wait cursor itself.
    ''' </summary>
    Private Sub cmdHinzufügen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHinzufügen.Click
        Dim i As Integer
        Dim objCDRomDrive As ManagementObject
        Dim strLaufwerk As String
        Dim strSeriennummer As String
        Dim objDriveInfo As DriveInfo
        Dim lngCountMedien As Long

        Application.UseWaitCursor = True
        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 432)
        ' DoEvents lets the status text and cursor repaint before the blocking work starts.
        Application.DoEvents()

        ' In license mode 2, with more than three media already stored (for example four), the
        ' full-version dialog is shown instead. Its result goes to ändereLizenzdaten together with
        ' the standard language setting, and nothing is added.
        If objCacheBDO.Lizenz.getLicenseMode = 2 Then
            lngCountMedien = objCommon.objMedienTableAdapter.ScalarCount
            If lngCountMedien > 3 Then
                objCommon.ändereLizenzdaten(objCacheBDO.Lizenz.showFullVersionDialog( _
                    objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5501), _
                    objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5502), _
                    objCacheBDO.Adressdaten, _
                    objCacheBDO.ONLINE_BESTELL_URL, _
                    objCacheBDO.MUTEX), _
                    objCommon.holeEinstellung("StandardSprache").ToString)
                lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 435)
                Application.UseWaitCursor = False
                Exit Sub
            End If
        End If

        ' First two characters of the drive string, for example "d:". They also form the key of
        ' the WMI object path.
        strMedium = DriveLaufwerk.Drive.Substring(0, 2)

        ' Seriennummer ermitteln
        strSeriennummer = String.Empty
        ' Looks up the Win32_LogicalDisk instance by device ID. VolumeSerialNumber stays Nothing
        ' while the disc is unreadable, so the object is re-read every 100 ms. Every 20th try
        ' (about 2 s) the user is asked whether to keep waiting, and No cancels.
        objCDRomDrive = New ManagementObject("win32_logicaldisk.deviceid=""" & strMedium & """")
        While objCDRomDrive("VolumeSerialNumber") Is Nothing
            objCDRomDrive.Get()
            Thread.Sleep(100)
            Application.DoEvents()
            i += 1

            If i Mod 20 = 0 Then
                If MessageBox.Show(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 433), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 434), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 435)
                    Application.UseWaitCursor = False
                    Exit Sub
                End If
            End If
        End While
        strSeriennummer = objCDRomDrive("VolumeSerialNumber").ToString

        ' Medium überschreiben?
        If lngAlteMediumID = -1 Then
            ' Add mode asks for confirmation when this serial is already stored. Edit mode asks
            ' when the disc's serial differs from the stored one.
            If objCommon.objMedienTableAdapter.ScalarCountSeriennummer(strSeriennummer) > 0 Then
                If MessageBox.Show(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 436), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 437), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Application.UseWaitCursor = False
                    Exit Sub
                End If
            End If
        Else
            If strSeriennummer <> strAlteSeriennummer Then
                If MessageBox.Show(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 438), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 439), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Application.UseWaitCursor = False
                    Exit Sub
                End If
            End If
        End If

        ' Prüfen ob alle Eingaben gültig sind
        If txtBezeichnung.Text = String.Empty Then
            ' An empty name opens the help topic named by a resource string instead of showing a
            ' message.
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 440))
            Application.UseWaitCursor = False
            Exit Sub
        End If

        objStartzeit = Now

        ' Label and format of this drive go into the medium row. In add mode the row is inserted
        ' with -1 for total size, file count and folder count, which UpdateInhalt replaces after
        ' the scan. The new ID is taken as the table's highest ID.
        objDriveInfo = New DriveInfo(strMedium(0))

        ' Bei einem neuen Medium...
        If lngAlteMediumID = -1 Then
            ' Medium
            objCommon.objMedienTableAdapter.Insert(txtBezeichnung.Text, _
                                                   CInt(cboBenutzerfeld1.SelectedValue), _
                                                   CInt(cboBenutzerfeld2.SelectedValue), _
                                                   CInt(cboBenutzerfeld3.SelectedValue), _
                                                   txtBenutzerfeld4.Text, _
                                                   txtBenutzerfeld5.Text, _
                                                   -1, _
                                                   -1, _
                                                   -1, _
                                                   objDriveInfo.VolumeLabel, _
                                                   strSeriennummer, _
                                                   objDriveInfo.DriveFormat, _
                                                   txtBeschreibung.Text)

            ' Die zuletzt eingefügte Id ermitteln
            lngMediumID = CInt(objCommon.objMedienTableAdapter.ScalarMaxID)
        Else
            ' Edit mode keeps the existing ID, so the new content rows and UpdateAlles both target
            ' the same medium row.
            lngMediumID = lngAlteMediumID

            ' Inhalt löschen (sonst doppelte Einträge)
            objCommon.objInhaltTableAdapter.DeleteByMediumID(lngMediumID)
        End If

        ' Inhalt sammeln
        objSQLiteConnection = objCommon.holeSQLiteConnection()
        ' All raw inserts of the scan run on this connection inside one explicit transaction,
        ' which END TRANSACTION commits after the whole tree has been read. The shared command
        ' must have this connection before ForEachSubPath runs.
        objSQLiteConnection.Open()
        objSQLiteCommand.Connection = objSQLiteConnection
        objSQLiteCommand.CommandText = "BEGIN TRANSACTION;"
        objSQLiteCommand.ExecuteNonQuery()

        ' Sammelvariablen zurückstellen
        decSumDateigröße = 0
        ' The reset is needed because in add mode the form stays open for further discs, and these
        ' fields persist between clicks.
        lngCountDateien = 0
        lngCountOrdner = 0

        ' A parent ID of -1 tells ForEachSubPath to create the root row first.
        ForEachSubPath(strMedium, -1)

        objSQLiteCommand.CommandText = "END TRANSACTION;"
        objSQLiteCommand.ExecuteNonQuery()
        objSQLiteConnection.Close()

        ' Add mode writes only the totals. Edit mode rewrites every field of the same row,
        ' including the serial, label and format of the disc now read.
        If lngAlteMediumID = -1 Then
            ' Anzahl der Dateien und Ordner sowie der Gesamtgröße updaten
            objCommon.objMedienTableAdapter.UpdateInhalt(decSumDateigröße, lngCountDateien, lngCountOrdner, lngMediumID)
        Else
            ' MedienID sollte sich nicht ändern
            objCommon.objMedienTableAdapter.UpdateAlles(txtBezeichnung.Text, _
                                                   CInt(cboBenutzerfeld1.SelectedValue), _
                                                   CInt(cboBenutzerfeld2.SelectedValue), _
                                                   CInt(cboBenutzerfeld3.SelectedValue), _
                                                   txtBenutzerfeld4.Text, _
                                                   txtBenutzerfeld5.Text, _
                                                   decSumDateigröße, _
                                                   lngCountDateien, _
                                                   lngCountOrdner, _
                                                   objDriveInfo.VolumeLabel, _
                                                   strSeriennummer, _
                                                   objDriveInfo.DriveFormat, _
                                                   txtBeschreibung.Text, _
                                                   lngMediumID)
        End If

        ' %1 is the number of rows written, including the root; %2 is the elapsed seconds. For
        ' example, a root ID of 500 gives a start value of 499, and after 250 more inserts
        ' lngInhaltID is 750, so 251 is shown.
        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 441).Replace("%1", (lngInhaltID - lngInhaltIDAnfang).ToString("N0")).Replace("%2", (Now - objStartzeit).TotalSeconds.ToString)

        i = 0
        ' Waits up to 50 rounds of 100 ms (about 5 s) for the ready flag, then goes on either way.
        While blnDatenträgerBereit = False
            Thread.Sleep(100)
            Application.DoEvents()

            i += 1

            If i Mod 50 = 0 Then
                Exit While
            End If
        End While

        ' CD-Rom auswerfen
        auswerfen(strMedium(0))

        MsgBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 442), MsgBoxStyle.OkOnly, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 443))
        Application.UseWaitCursor = False

        ' Only edit mode closes the dialog; add mode stays open for the next disc.
        If lngAlteMediumID > -1 Then
            ' Medium wurde bearbeitet, Dialog schließen
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Recursive depth-first walk. A folder's files are written first, then each subfolder's row,
    ''' directly followed by that subfolder's own contents. A parent ID of -1 occurs only at the top
    ''' call and triggers the root row.
    ''' </summary>
    Private Sub ForEachSubPath(ByVal strElternOrdner As String, ByVal lngElternOrdnerID As Long)
        Dim Dateien() As String = Nothing
        Dim Ordner() As String = Nothing
        Dim i As Integer
        Dim objFileInfo As FileInfo
        Dim objFileAttributes As FileAttributes
        Dim Datum As DateTime
        Dim Dateigröße As Double

        ' Hauptordner eintragen
        If lngElternOrdnerID = -1 Then
            ' The root row has an empty name, the folder flag set, size -1, date 1970-01-01, path
            ' "\" and parent -1. Its ID is read back as the table's highest ID.
            objCommon.objInhaltTableAdapter.Insert(String.Empty, True, -1, New DateTime(1970, 1, 1), "\", -1, lngMediumID, String.Empty)

            lngInhaltID = CInt(objCommon.objInhaltTableAdapter.ScalarMaxID)
            lngInhaltIDAnfang = lngInhaltID - 1

            lngElternOrdnerID = lngInhaltID

            lngCountOrdner += 1
        End If

        ' The trailing backslash makes Substring(strElternOrdner.Length) yield bare names. For
        ' example, "d:" becomes "d:\".
        If Not strElternOrdner.EndsWith("\") Then
            strElternOrdner &= "\"
        End If

        Try
            ' An unreadable folder leaves Dateien as Nothing, and then both its files and its
            ' subfolders are skipped.
            Dateien = Directory.GetFiles(strElternOrdner, "*", SearchOption.TopDirectoryOnly)
        Catch ex As Exception
        End Try

        If Dateien IsNot Nothing Then

            For i = 0 To Dateien.Length - 1

                ' The date falls back from last write to creation time to 1970-01-01, and size
                ' falls back to 0. If FileInfo itself fails, the entry is still stored with Normal
                ' attributes and those defaults.
                Try
                    objFileInfo = New FileInfo(Dateien(i))

                    objFileAttributes = objFileInfo.Attributes

                    Try
                        Datum = objFileInfo.LastWriteTimeUtc
                    Catch
                        Try
                            Datum = objFileInfo.CreationTimeUtc
                        Catch
                            Datum = New DateTime(1970, 1, 1)
                        End Try
                    End Try

                    Try
                        Dateigröße = objFileInfo.Length
                    Catch
                        Dateigröße = 0
                    End Try
                Catch
                    objFileAttributes = FileAttributes.Normal
                    Datum = New DateTime(1970, 1, 1)
                    Dateigröße = 0
                End Try

                ' Reparse points are neither listed nor followed, so junctions and links are not
                ' walked.
                If (objFileAttributes And FileAttributes.ReparsePoint) <> FileAttributes.ReparsePoint Then

                    ' Core bereinigen
                    Dateien(i) = Dateien(i).Substring(strElternOrdner.Length)

                    ' Eintrag zur Datenbank hinzufügen
                    objSQLiteCommand.CommandText = objCacheBDO.SQL_INHALT_INSERT
                    objSQLiteCommand.Parameters.Clear()
                    objSQLiteCommand.Parameters.AddWithValue("@Name", Dateien(i))
                    objSQLiteCommand.Parameters.AddWithValue("@Ordner", False)
                    objSQLiteCommand.Parameters.AddWithValue("@Dateigroesse", Dateigröße)
                    objSQLiteCommand.Parameters.AddWithValue("@Datum", Datum)
                    ' Ordnerpfad is the parent path without the drive prefix. For example,
                    ' "d:\docs\" becomes "\docs\".
                    objSQLiteCommand.Parameters.AddWithValue("@Ordnerpfad", strElternOrdner.Substring(strMedium.Length))
                    objSQLiteCommand.Parameters.AddWithValue("@ElternID", lngElternOrdnerID)
                    objSQLiteCommand.Parameters.AddWithValue("@MediumID", lngMediumID)
                    objSQLiteCommand.Parameters.AddWithValue("@Beschreibung", String.Empty)
                    objSQLiteCommand.ExecuteNonQuery()

                    ' lngInhaltID is advanced to match the ID the inserted row is expected to
                    ' have.
                    lngInhaltID += 1
                    lngCountDateien += 1
                    decSumDateigröße += CDec(Dateigröße)

                    ' Nur den Status updaten
                    If (lngInhaltIDAnfang - lngInhaltID) Mod 100 = 0 Then
                        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 441).Replace("%1", (lngInhaltID - lngInhaltIDAnfang).ToString("N0")).Replace("%2", (Now - objStartzeit).TotalSeconds.ToString)
                        Application.DoEvents()
                    End If
                End If
            Next i

            ' Unterordner bearbeiten
            Ordner = Directory.GetDirectories(strElternOrdner, "*", SearchOption.TopDirectoryOnly)

            If Ordner IsNot Nothing Then

                ' Folders are read through FileInfo on the directory path for attributes and
                ' dates; their size is stored as -1.
                For i = 0 To Ordner.Length - 1

                    Try
                        objFileInfo = New FileInfo(Ordner(i))

                        objFileAttributes = objFileInfo.Attributes

                        Try
                            Datum = objFileInfo.LastWriteTimeUtc
                        Catch
                            Try
                                Datum = objFileInfo.CreationTimeUtc
                            Catch
                                Datum = New DateTime(1970, 1, 1)
                            End Try
                        End Try
                    Catch
                        objFileAttributes = FileAttributes.Normal
                        Datum = New DateTime(1970, 1, 1)
                    End Try

                    If (objFileAttributes And FileAttributes.ReparsePoint) <> FileAttributes.ReparsePoint Then

                        objSQLiteCommand.CommandText = objCacheBDO.SQL_INHALT_INSERT
                        objSQLiteCommand.Parameters.Clear()
                        objSQLiteCommand.Parameters.AddWithValue("@Name", Ordner(i).Substring(strElternOrdner.Length))
                        objSQLiteCommand.Parameters.AddWithValue("@Ordner", True)
                        objSQLiteCommand.Parameters.AddWithValue("@Dateigroesse", -1)
                        objSQLiteCommand.Parameters.AddWithValue("@Datum", Datum)
                        ' For a folder, Ordnerpfad is its own path without the drive prefix and
                        ' without a trailing backslash. For example, "d:\docs\sub" becomes
                        ' "\docs\sub".
                        objSQLiteCommand.Parameters.AddWithValue("@Ordnerpfad", Ordner(i).Substring(strMedium.Length))
                        objSQLiteCommand.Parameters.AddWithValue("@ElternID", lngElternOrdnerID)
                        objSQLiteCommand.Parameters.AddWithValue("@MediumID", lngMediumID)
                        objSQLiteCommand.Parameters.AddWithValue("@Beschreibung", String.Empty)
                        objSQLiteCommand.ExecuteNonQuery()

                        ' After this increment lngInhaltID equals this folder's ID, which the
                        ' recursive call below uses as the parent ID of its entries.
                        lngInhaltID += 1
                        lngCountOrdner += 1

                        ' Nur den Status updaten
                        If (lngInhaltIDAnfang - lngInhaltID) Mod 100 = 0 Then
                            lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 441).Replace("%1", (lngInhaltID - lngInhaltIDAnfang).ToString("N0")).Replace("%2", (Now - objStartzeit).TotalSeconds.ToString)
                            Application.DoEvents()
                        End If

                        ' in den Unterordner wechseln
                        ForEachSubPath(Ordner(i) & "\", lngInhaltID)
                    End If
                Next i

            End If
        End If

    End Sub
    Private Sub DriveLaufwerk_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DriveLaufwerk.SelectedIndexChanged

        ' The first character is the drive letter, which both the drive control and DriveInfo
        ' accept.
        updateDriveLaufwerkWorker(DriveLaufwerk.Drive(0))

    End Sub
End Class
