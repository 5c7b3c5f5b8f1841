Imports System.IO
Imports System.Reflection

''' <summary>
''' The menus Datei, Extras and ?, and the program's public calls.
''' </summary>
Public Class MenüTests

    ''' <summary>
    ''' Raises the protected Control.OnClick through reflection, because picture boxes such as the
    ''' Hinzufügen, Ändern and Löschen icons have no PerformClick; Invoke dispatches virtually, so a
    ''' form's own override still runs.
    ''' </summary>
    Private Shared Sub Klicke(ByVal objSteuerelement As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(objSteuerelement, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Calls the protected OnKeyDown with Keys.F1 directly on the form, so the form's key handling
    ''' runs without a real keystroke or focus.
    ''' </summary>
    Private Shared Sub DrückeF1(ByVal frmFenster As Form)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frmFenster, {New KeyEventArgs(Keys.F1)})
    End Sub

    ''' <summary>
    ''' Builds a handler for the Programm queue that fills the dialog's first TextBox and confirms
    ''' with OK; a dialog without a TextBox makes First throw, which Programm turns into a cancelled
    ''' window and a failed test.
    ''' </summary>
    Private Shared Function Eingabe(ByVal strText As String) As Action(Of Form)
        Return Sub(frmDialog)
                   frmDialog.Controls.OfType(Of TextBox)().First().Text = strText
                   frmDialog.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>
    ''' Fills a fresh table on each call, so the list reflects what the database holds now rather
    ''' than any bound copy, in the adapter's row order; the field-1 table type is used for
    ''' whichever field's adapter is passed.
    ''' </summary>
    Private Shared Function Einträge(ByVal objAdapter As dsSearchBackupsTableAdapters.BenutzerfeldTableAdapter) As List(Of String)
        Dim tblEinträge As New dsSearchBackups.Benutzerfeld1DataTable
        objAdapter.Fill(tblEinträge)
        Return (From r As dsSearchBackups.BenutzerfeldRow In tblEinträge.Rows Select r.Auswahl).ToList()
    End Function

    <Fact>
    Public Sub SpracheUmschalten()
        ' Records whether German is stored so the Finally can restore it; the Try always ends on
        ' English, so a click is needed only when German was the setting.
        Ausführen(Sub()
                      Dim frmHaupt As frmHaupt = Hauptfenster()
                      Dim blnDeutsch As Boolean = Einstellung("StandardSprache") = "de"
                      Try
                          frmHaupt.mnuDeutsch.PerformClick()
                          Assert.Equal("&Datei", frmHaupt.mnuDatei.Text)
                          ' This label text holds only while the licence is in freeware mode, as
                          ' the start leaves it.
                          Assert.Equal("Freie Version: höchstens 4 Datenträger", frmHaupt.lblLizenz.Text)
                          Assert.Equal("de", Einstellung("StandardSprache"))
                          Assert.True(frmHaupt.mnuDeutsch.Checked)
                          frmHaupt.mnuEnglish.PerformClick()
                          Assert.Equal("&File", frmHaupt.mnuDatei.Text)
                          Assert.Equal("en", Einstellung("StandardSprache"))
                          Assert.False(frmHaupt.mnuDeutsch.Checked)
                      Finally
                          If blnDeutsch Then frmHaupt.mnuDeutsch.PerformClick()
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub JedeTextnummerStehtInBeidenSprachdateien()
        Dim objRDDLL As New RDDLL
        ' For each language, every ID in its file must also resolve in the other file: a line
        ' "12=Text" in SB-de.rd requires ID 12 to give a non-empty string from SB-en.rd, and the
        ' reverse.
        For Each strSprache As String In {"de", "en"}
            Dim strAndere As String = Path.Combine(Programmordner, "SB-" & If(strSprache = "de", "en", "de") & ".rd")
            For Each strZeile As String In File.ReadAllLines(Path.Combine(Programmordner, "SB-" & strSprache & ".rd"))
                ' Each line must have the form number=text; a line without "=" makes IndexOf
                ' return -1 and Substring throw, and a non-numeric prefix makes CInt throw.
                Dim intID As Integer = CInt(strZeile.Substring(0, strZeile.IndexOf("=")))
                Assert.NotEqual(String.Empty, objRDDLL.RDString(strAndere, intID))
            Next
        Next
        ' An ID that is missing from the file yields an empty string rather than an exception.
        Assert.Equal(String.Empty, objRDDLL.RDString(Path.Combine(Programmordner, "SB-de.rd"), 99999))
        Assert.Equal(New Size(16, 16), objRDDLL.RDPicture(Path.Combine(Programmordner, "SB.rd"), 1051).Size)
    End Sub

    <Fact>
    Public Sub UpdatePrüfenUndAutomatischesUpdate()
        ' Update.txt beside the program holds the version on offer: 99.0 is newer than the
        ' program, 1.0 older.
        Dim strAngebot As String = Path.Combine(Programmordner, "Update.txt")
        Dim strFrage As String = Nothing
        ' The check opens one dialog; the handler records its caption and confirms it with OK.
        Ausführen(Sub() Hauptfenster().mnuJetztPrüfen.PerformClick(), Sub(frmDialog)
                                                                       strFrage = frmDialog.Text
                                                                       frmDialog.DialogResult = DialogResult.OK
                                                                   End Sub)
        Assert.Equal("Update", strFrage)
        Try
            File.WriteAllText(strAngebot, "99.0")
            Dim blnJa, blnNein As Boolean
            ' With a newer version on offer, the call asks; Yes makes it return True and No makes
            ' the second call return False.
            Ausführen(Sub() blnJa = Common.Instance.aufUpdatesPrüfen(False), Antwort(DialogResult.Yes))
            Ausführen(Sub() blnNein = Common.Instance.aufUpdatesPrüfen(True), Antwort(DialogResult.No))
            Assert.True(blnJa)
            Assert.False(blnNein)
            File.WriteAllText(strAngebot, "1.0")
            ' No handler is queued, so any dialog shown here would be cancelled and reported as
            ' unexpected; an older offer must give False.
            Ausführen(Sub() blnJa = Common.Instance.aufUpdatesPrüfen(False))
            Assert.False(blnJa)
        Finally
            File.Delete(strAngebot)
        End Try

        ' The updater that the program starts before it ends: the stand-in Update.exe, with five arguments.
        Common.Instance.starteUpdate()
        ' Waits for the new process to appear; pgrep -af prints each PID with its full command
        ' line, so the arguments can be compared.
        Threading.Thread.Sleep(2000)
        Dim objSuche As Process = Process.Start(New ProcessStartInfo("pgrep", "-af Update.exe") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim strProzesse As String = objSuche.StandardOutput.ReadToEnd()
        ' Ends the process so it does not outlive the test.
        Process.Start("pkill", "-f Update.exe").WaitForExit()
        ' The expected arguments, in order and separated by single spaces: language, download URL,
        ' mutex name, licence key, host ID.
        Assert.Contains("Update.exe " & Einstellung("StandardSprache") & " " & CacheBDO.Instance.DOWNLOAD_URL & " " & CacheBDO.Instance.MUTEX & " " & Einstellung("Lizenzschlüssel") & " " & CacheBDO.Instance.Lizenz.getHostID(), strProzesse)

        Ausführen(Sub()
                      Dim objMenü As ToolStripMenuItem = Hauptfenster().mnuAutomatischesUpdate
                      Dim blnVorher As Boolean = CBool(Common.Instance.holeEinstellung("AutomatischesUpdate"))
                      ' Clicking twice must invert the setting and then restore it, so the test
                      ' leaves the stored value as it found it.
                      objMenü.PerformClick()
                      Assert.Equal(Not blnVorher, CBool(Common.Instance.holeEinstellung("AutomatischesUpdate")))
                      objMenü.PerformClick()
                      Assert.Equal(blnVorher, CBool(Common.Instance.holeEinstellung("AutomatischesUpdate")))
                  End Sub)
    End Sub

    <Fact>
    Public Sub OptionenFeldnamenUndEinträge()
        ' Starts the program first, since the adapter below comes from Common.Instance.
        Hauptfenster()
        Dim objFeld3 As dsSearchBackupsTableAdapters.BenutzerfeldTableAdapter = Common.Instance.objBenutzerfeld3TableAdapter
        ' Snapshot of field 3's entries, compared against after the edits and used to restore them
        ' at the end.
        Dim lstVorher As List(Of String) = Einträge(objFeld3)
        Dim strName5 As String = Einstellung("Benutzerfeld5Name")
        ' Listing lines: a header, a blank line, one folder, a blank line, one file; the returned
        ' ID is what Entferne removes.
        Dim lngMedium As Long = Importiere(Listing("Optionen", "SearchBackups|5|UDF", "", "\a|0|2020-02-01 10:00:00|", "", "\a\b.txt|1|x|2020-02-01 10:00:00|"))
        Try
            ' Add, rename and delete an entry; an entry in use stays; the names are stored on OK. The
            ' dialog is shown without a modal loop (closing that loop after input boxes hangs under Mono).
            Ausführen(Sub()
                          ' The handlers passed with this block answer the input boxes in order:
                          ' the first Hinzufügen and Ändern boxes get Cancel, then the next
                          ' Hinzufügen receives Keller and the next Ändern receives Dachboden.
                          Dim frmOpt As New frmOptionen()
                          frmOpt.Show()
                          ' An input box cancelled leaves the entries as they are.
                          Klicke(frmOpt.picBenutzerfeld3Hinzufügen)
                          Klicke(frmOpt.picBenutzerfeld3Ändern)
                          Assert.Equal(lstVorher, Einträge(objFeld3))
                          Klicke(frmOpt.picBenutzerfeld3Hinzufügen)
                          Assert.Contains("Keller", Einträge(objFeld3))
                          Assert.Equal("Keller", frmOpt.cboBenutzerfeld3.Text)
                          ' Ändern works on the entry selected in the combo box, which after the
                          ' add is Keller, so Keller is renamed rather than a new entry added.
                          Klicke(frmOpt.picBenutzerfeld3Ändern)
                          Assert.Contains("Dachboden", Einträge(objFeld3))
                          Assert.DoesNotContain("Keller", Einträge(objFeld3))
                          ' Deleting the selected Dachboden must bring the list back to the
                          ' snapshot exactly, order included.
                          Klicke(frmOpt.picBenutzerfeld3Löschen)
                          Assert.Equal(lstVorher, Einträge(objFeld3))
                          frmOpt.cboBenutzerfeld1.SelectedIndex = 0
                          ' Deleting the first entry of field 1 is refused, and the reason appears
                          ' in the help window as text 625 of the current language file.
                          Klicke(frmOpt.picBenutzerfeld1Löschen)
                          Assert.Equal(Text(625), LetzteHilfe())
                          frmOpt.txtBenutzerfeld5Name.Text = "Regal-Nr"
                          ' cmdÜbernehmen stores the field names; the check follows after
                          ' Ausführen returns.
                          frmOpt.cmdÜbernehmen.PerformClick()
                          frmOpt.Close()
                      End Sub, Antwort(DialogResult.Cancel), Antwort(DialogResult.Cancel), Eingabe("Keller"), Eingabe("Dachboden"))
            Assert.Equal("Regal-Nr", Einstellung("Benutzerfeld5Name"))
        Finally
            ' The medium goes first; then all five names are written back, field 5 with its saved
            ' value and the others as they are now stored.
            Entferne(lngMedium)
            Common.Instance.objEinstellungenTableAdapter.UpdateBenutzerfelder(Einstellung("Benutzerfeld1Name"), Einstellung("Benutzerfeld2Name"), Einstellung("Benutzerfeld3Name"), Einstellung("Benutzerfeld4Name"), strName5)
        End Try

        ' The last entry of a field stays.
        Try
            Ausführen(Sub()
                          Dim frmOpt As New frmOptionen()
                          frmOpt.Show()
                          ' Deletes until one entry remains, so that the next delete meets the
                          ' last entry.
                          Do While frmOpt.Benutzerfeld3BindingSource.Count > 1
                              Klicke(frmOpt.picBenutzerfeld3Löschen)
                          Loop
                          Klicke(frmOpt.picBenutzerfeld3Löschen)
                          ' The refusal shows text 626 in the help window and leaves exactly one
                          ' entry.
                          Assert.Equal(Text(626), LetzteHilfe())
                          Assert.Equal(1, Einträge(objFeld3).Count)
                          frmOpt.Close()
                      End Sub)
        Finally
            Dim lstJetzt As List(Of String) = Einträge(objFeld3)
            ' Except re-inserts only the snapshot entries that are now missing, so entries that
            ' survived are not duplicated.
            For Each strEintrag As String In lstVorher.Except(lstJetzt)
                objFeld3.Insert(strEintrag)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub StatistikUndDatenbankOptimieren()
        Dim lstZeilen As New List(Of String) From {"SearchBackups|9|UDF", "", "\viele|0|2020-02-01 10:00:00|", ""}
        For i As Integer = 1 To 400
            ' 400 files with long descriptions enlarge the database; once Entferne deletes them,
            ' the freed space is what the optimization below must reclaim for the file to shrink.
            lstZeilen.Add("\viele\datei" & i & ".txt|1000|x|2020-02-01 10:00:00|eine Beschreibung, die Platz braucht")
        Next
        Dim lngMedium As Long = Importiere(Listing("Statistik", lstZeilen.ToArray()))
        Try
            Ausführen(Sub() Hauptfenster().mnuStatistik.PerformClick(),
                      Sub(frmDialog)
                          Dim frmStat As frmStatistik = CType(frmDialog, frmStatistik)
                          frmStat.cmdStatistikAktualisieren.PerformClick()
                          ' N0 formats with the current culture's group separator, for example
                          ' 1234 as "1,234" under English formatting.
                          Assert.Equal(Medienanzahl().ToString("N0"), frmStat.lblAnzahl.Text)
                          Assert.Equal(CLng(Common.Instance.objInhaltTableAdapter.ScalarCountDateien).ToString("N0"), frmStat.lblGesamtanzahlDateien.Text)
                          ' Only the part of text 832 before its %1 placeholder is compared,
                          ' because the program fills the rest at run time.
                          Assert.StartsWith(Text(832).Substring(0, Text(832).IndexOf("%1")), frmStat.lblStatus.Text)
                          DrückeF1(frmStat)
                          Assert.Equal(Text(801), LetzteHilfe())
                          ' Cancel closes the dialog, letting the menu click in the action return.
                          frmStat.DialogResult = DialogResult.Cancel
                      End Sub)
        Finally
            Entferne(lngMedium)
        End Try

        Dim strDatenbank As String = Common.Instance.holePfadZurDB()
        Dim lngVorher As Long = New FileInfo(strDatenbank).Length
        ' Answering No must leave the file size unchanged, while Yes must make it smaller than
        ' before.
        Ausführen(Sub() Hauptfenster().mnuDatenbankOptimieren.PerformClick(), Antwort(DialogResult.No))
        Assert.Equal(lngVorher, New FileInfo(strDatenbank).Length)
        Ausführen(Sub() Hauptfenster().mnuDatenbankOptimieren.PerformClick(), Antwort(DialogResult.Yes))
        Assert.True(New FileInfo(strDatenbank).Length < lngVorher)
    End Sub

    <Fact>
    Public Sub HilfeUndInfo()
        Ausführen(Sub()
                      Dim frmHaupt As frmHaupt = Hauptfenster()
                      frmHaupt.mnuInhalt.PerformClick()
                      ' The contents page has a different name in each language, while "Index" is
                      ' the same in both.
                      Assert.Equal(If(Einstellung("StandardSprache") = "de", "Inhalt", "Contents"), LetzteHilfe())
                      frmHaupt.mnuIndex.PerformClick()
                      Assert.Equal("Index", LetzteHilfe())

                      frmHaupt.mnuInfo.PerformClick()
                      ' Single requires exactly one info window to be open.
                      Dim frmÜber As frmInfo = Application.OpenForms.OfType(Of frmInfo)().Single()
                      Dim objVersion As Version = SearchBackups.My.MyProject.Application.Info.Version
                      ' The version is shown as major.minor.build; the revision is not part of the
                      ' label.
                      Assert.Equal(Text(502) & " " & objVersion.Major & "." & objVersion.Minor & "." & objVersion.Build, frmÜber.lblVersion.Text)
                      Assert.Equal(Text(5016), frmÜber.lblLizenzname.Text)
                      Assert.Equal("(" & Text(5017) & ")", frmÜber.lblKundennummer.Text)
                      Assert.Equal("- " & Text(5019) & " 0 -", frmÜber.lblLizenzart.Text)
                      DrückeF1(frmÜber)
                      Assert.Equal(Text(501), LetzteHilfe())
                      ' The info window is not modal, so it is closed here rather than through a
                      ' dialog result.
                      frmÜber.Close()
                  End Sub)
    End Sub

    <Fact>
    Public Sub LizenzBleibtVerweigert()
        Ausführen(Sub()
                      Dim frmHaupt As frmHaupt = Hauptfenster()
                      ' The key before the clicks; neither menu may change it.
                      Dim strSchlüssel As String = Einstellung("Lizenzschlüssel")
                      ' The registration and order stand-ins answer unregistered and unpaid: nothing changes.
                      frmHaupt.mnuLizenzdatenÄndern.PerformClick()
                      frmHaupt.mnuVollversionBestellen.PerformClick()
                      Assert.Equal(strSchlüssel, Einstellung("Lizenzschlüssel"))

                      ' A stored key is refused at the next start of the licence and gives way to the demo key.
                      Common.Instance.objEinstellungenTableAdapter.UpdateLizenzdaten("4711", "Müller", "ABCD-EFGH-IJKL")
                      ' The call returns True even though the stored key is refused; the key is
                      ' replaced by the demo key, the mode becomes freeware and the main window's
                      ' licence label is updated.
                      Assert.True(Common.Instance.initialisiereLicenseDLL(False, False))
                      Assert.Equal(CacheBDO.Instance.LIZENZSCHLÜSSEL_DEMO_MODUS, Einstellung("Lizenzschlüssel"))
                      Assert.Equal(Framework.License.LicenseMode.freeware, CacheBDO.Instance.Lizenz.getLicenseMode())
                      Assert.Equal(Text(5016) & ": " & Text(5017), frmHaupt.lblLizenz.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ÖffentlicheAufrufe()
        ' License.dll beside the program is the stand-in, whose hash is neither of the maker's.
        Assert.False(Common.Instance.prüfeLizenzDLL())
        ' Each result code maps to its own message, while a code without an entry, such as
        ' success, gives "Unknown Error.".
        Assert.Equal("Connection with the Client Agent has timed out", quabeTixDllReader.GetErrorMessage(quabeTixDllReader.connResults.BKNO_TIME_OUT))
        Assert.Equal("The quabeTix ID is invalid", quabeTixDllReader.GetErrorMessage(quabeTixDllReader.quabeTixResults.BKNO_ID_FAILURE))
        Assert.Equal("Unknown Error.", quabeTixDllReader.GetErrorMessage(quabeTixDllReader.connResults.BKNO_SUCCESS))
    End Sub

End Class
