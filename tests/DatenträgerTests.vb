Imports System.IO

''' <summary>
''' Work on media: import, browse, change, search, print, export, delete, add and re-read. Each
''' test imports its own medium and removes it at its end.
''' </summary>
Public Class DatenträgerTests

    ''' <summary>
    ''' Builds a listing file and gives its path, for Importiere and for the import dialog alike.
    ''' The header line holds the product, the serial and the file system; after an empty line come
    ''' folder lines (path|size|date|description), then after another empty line the file lines,
    ''' which have an extra x field. Three folders and three files: \docs\a.txt 100 bytes with the
    ''' description "Datei A", \docs\sub\b.pdf 250, \docsx\c.txt 7. \docsx shares its first letters
    ''' with \docs, so a match on a prefix alone would take in its file.
    ''' </summary>
    Private Shared Function Disk(ByVal strName As String) As String
        Return Listing(strName, "SearchBackups|1234-ABCD|UDF", "",
            "\docs|0|2020-02-01 10:00:00|Dokumente", "\docs\sub|0|2020-02-01 10:00:00|", "\docsx|0|2020-02-01 10:00:00|", "",
            "\docs\a.txt|100|x|2020-02-01 10:00:00|Datei A", "\docs\sub\b.pdf|250|x|2020-03-01 11:30:00|", "\docsx\c.txt|7|x|2020-03-01 11:30:00|")
    End Function

    <Fact>
    Public Sub ImportierteDateienStehenImBaum()
        ' Importiere gives the ID of the new medium; every later lookup and Entferne in the
        ' Finally use that ID.
        Dim lngMedium As Long = Importiere(Disk("Disk07"))
        Try
            Ausführen(Sub()
                          Dim objMedium As dsSearchBackups.MedienRow = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)(0)
                          Assert.Equal("Disk07", objMedium.Bezeichnung)
                          Assert.Equal("1234-ABCD", objMedium.Seriennummer)
                          ' The total is the sum of the three file sizes: 100 + 250 + 7 = 357.
                          Assert.Equal(357.0, CDbl(objMedium("Gesamtgroesse")))
                          Assert.Equal(3L, CLng(objMedium("Dateianzahl")))
                          ' Three folder lines give four folders, so the count is one more than
                          ' the folder lines. The two listings at the end of this test follow the
                          ' same rule: one folder line gives 2, two give 3.
                          Assert.Equal(4L, CLng(objMedium("Ordneranzahl")))
                          ' The user fields left as offered: the first entry of each list, sorted by name.
                          Dim objDaten As New dsSearchBackups
                          Common.Instance.objBenutzerfeld1TableAdapter.Fill(objDaten.Benutzerfeld1)
                          Common.Instance.objBenutzerfeld2TableAdapter.Fill(objDaten.Benutzerfeld2)
                          Common.Instance.objBenutzerfeld3TableAdapter.Fill(objDaten.Benutzerfeld3)
                          ' Benutzerfeld1 to 3 are filled with no filter, so index 0 is the first
                          ' entry as these tables are ordered.
                          Assert.Equal(objDaten.Benutzerfeld1(0).ID, objMedium.Benutzerfeld1ID)
                          Assert.Equal(objDaten.Benutzerfeld2(0).ID, objMedium.Benutzerfeld2ID)
                          Assert.Equal(objDaten.Benutzerfeld3(0).ID, objMedium.Benutzerfeld3ID)
                          Dim nodMedium As TreeNode = WähleMedium(lngMedium)
                          Assert.Equal("Disk07", Hauptfenster().txtDatenträgerBezeichnung.Text)
                          nodMedium.Expand()
                          ' docs comes before docsx, and \docsx is its own folder and not a child
                          ' of \docs.
                          Assert.Equal({"docs", "docsx"}, From n As TreeNode In nodMedium.Nodes Select n.Text)
                          nodMedium.Nodes(0).Expand()
                          ' In a folder the subfolders come first and the files after them, so sub
                          ' stands before a.txt even though a sorts before s.
                          Assert.Equal({"sub", "a.txt"}, From n As TreeNode In nodMedium.Nodes(0).Nodes Select n.Text)
                          Baum().SelectedNode = nodMedium.Nodes(0)
                          ' A folder shows the sum and the count of the files right in it.
                          Assert.Equal("100", Hauptfenster().lblGröße.Text)
                          Assert.Equal("1", Hauptfenster().lblDateianzahl.Text)
                          Baum().SelectedNode = nodMedium.Nodes(0).Nodes(1)
                          Assert.Equal("Datei A", Hauptfenster().txtBeschreibung.Text)
                          ' When a file is selected, the folder count is shown as "-" and the
                          ' file's own description is filled in.
                          Assert.Equal("-", Hauptfenster().lblDateianzahl.Text)
                      End Sub)
        Finally
            Entferne(lngMedium)
        End Try

        ' A listing may end on its last line, with no empty line after it, and may have no files.
        For Each objFall In {New With {.Zeilen = "\a|0|2020-02-01 10:00:00|" & vbCrLf & vbCrLf & "\a\b.txt|1|x|2020-02-01 10:00:00|" & vbCrLf & "\a\c.txt|2|x|2020-02-01 10:00:00|", .Dateien = 2L, .Ordner = 2L},
                             New With {.Zeilen = "\a|0|2020-02-01 10:00:00|" & vbCrLf & "\a\b|0|2020-02-01 10:00:00|", .Dateien = 0L, .Ordner = 3L}}
            ' Both cases reuse the same temporary file name; WriteAllText replaces its content
            ' each time.
            Dim strDatei As String = Path.Combine(Path.GetTempPath(), "Ende.idx")
            ' The serial is 1 and no media name is given in the file; objFall.Zeilen follows the
            ' header and its empty line. In the second case the folder lines are the last lines,
            ' with neither an empty line nor any file line after them.
            File.WriteAllText(strDatei, "SearchBackups|1|UDF" & vbCrLf & vbCrLf & objFall.Zeilen)
            lngMedium = Importiere(strDatei)
            Dim objMedium As dsSearchBackups.MedienRow = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)(0)
            ' The medium is removed before the asserts, so a failing assert leaves nothing behind;
            ' the row already read keeps the counts that are checked.
            Entferne(lngMedium)
            Assert.Equal(objFall.Dateien, CLng(objMedium("Dateianzahl")))
            Assert.Equal(objFall.Ordner, CLng(objMedium("Ordneranzahl")))
        Next
    End Sub

    <Fact>
    Public Sub ImportOhneNameOhneDateiMitUnlesbaremDatumUndÜberDerGrenzeDerFreienVersion()
        ' One listing file serves both for the empty-name attempt and for the repeated imports up
        ' to the limit further down.
        Dim strDatei As String = Disk("Grenze")
        Ausführen(Sub() Hauptfenster().mnuDatenImportieren.PerformClick(), Datei(strDatei),
                  Sub(frmDialog)
                      Dim frmDaten As frmImport = CType(frmDialog, frmImport)
                      frmDaten.txtBezeichnung.Text = String.Empty
                      frmDaten.cmdImportieren.PerformClick()
                      ' An empty name stops the import with help text 1040 in place of an import.
                      Assert.Equal(Text(1040), LetzteHilfe())
                      frmDaten.Close()
                  End Sub)
        Ausführen(Sub()
                      ' A frmImport made directly, with a path that does not exist, answers the
                      ' import click with help text 1025.
                      Dim frmDaten As New frmImport()
                      frmDaten.txtImportdatei.Text = Path.Combine(Path.GetTempPath(), "fehlt.idx")
                      frmDaten.ShowDialog()
                  End Sub, Sub(frmDialog)
                               CType(frmDialog, frmImport).cmdImportieren.PerformClick()
                               Assert.Equal(Text(1025), LetzteHilfe())
                               frmDialog.Close()
                           End Sub)
        ' A date that can't be read ends the import with nothing of it stored.
        Dim lngVorher As Long = Medienanzahl()
        Ausführen(Sub() Hauptfenster().mnuDatenImportieren.PerformClick(),
                  Datei(Listing("Datum", "SearchBackups|1|UDF", "", "\docs|0|2020-02-01 10:00:00|", "\docs\x|0|kein Datum|", "", "\docs\a.txt|1|x|2020-02-01 10:00:00|")),
                  Sub(frmDialog)
                      Assert.ThrowsAny(Of InvalidCastException)(Sub() CType(frmDialog, frmImport).cmdImportieren.PerformClick())
                      frmDialog.Close()
                  End Sub)
        Assert.Equal(lngVorher, Medienanzahl())

        Dim lstNeu As New List(Of Long)
        Try
            ' The loop fills the store up to four media, however many were there before; each new
            ' ID is kept so the Finally removes only these.
            Do While Medienanzahl() < 4
                lstNeu.Add(Importiere(strDatei))
            Loop
            Dim strStatus As String = Nothing
            Ausführen(Sub() Hauptfenster().mnuDatenImportieren.PerformClick(), Datei(strDatei),
                      Sub(frmDialog)
                          Dim frmDaten As frmImport = CType(frmDialog, frmImport)
                          frmDaten.cmdImportieren.PerformClick()
                          ' The status text is copied into a local inside the dialog callback and
                          ' checked once the dialog is closed.
                          strStatus = frmDaten.lblStatus.Text
                          frmDaten.Close()
                      End Sub)
            ' The fifth import is refused with status 1035 and the count stays at 4. In the
            ' License class, init always refuses the key and sets the free mode.
            Assert.Equal(Text(1035), strStatus)
            Assert.Equal(4L, Medienanzahl())
        Finally
            lstNeu.ForEach(AddressOf Entferne)
        End Try
    End Sub

    <Fact>
    Public Sub DatenDesDatenträgersUndBeschreibungEinerDateiÄndern()
        Dim lngMedium As Long = Importiere(Disk("Disk08"))
        Try
            Ausführen(Sub()
                          Dim frmHaupt As frmHaupt = Hauptfenster()
                          WähleMedium(lngMedium)
                          ' The category before the change, so the assert after the save can show
                          ' it was not reset.
                          Dim lngKategorie As Long = Common.Instance.objMedienTableAdapter.ScalarBenutzerfeld1ID(lngMedium)
                          ' An action first (print the content, back), the box and the button clicked as its user
                          ' clicks them, leaves the medium's category as it is.
                          frmHaupt.cboDatenträgerAktion.Focus()
                          frmHaupt.cboDatenträgerAktion.SelectedIndex = 1
                          frmHaupt.cmdDatenträgerAktionAusführen.Focus()
                          frmHaupt.cmdDatenträgerAktionAusführen.PerformClick()
                          Application.OpenForms.OfType(Of frmDruckansicht)().Last().cmdZurück.PerformClick()
                          frmHaupt.txtDatenträgerBeschreibung.Text = "Urlaub 2020"
                          ' Writes the text into the bound data source now, so the row holds
                          ' "Urlaub 2020" when cmdDatenträgerÄndern saves it.
                          frmHaupt.txtDatenträgerBeschreibung.DataBindings("Text").WriteValue()
                          frmHaupt.cmdDatenträgerÄndern.PerformClick()
                          Dim objMedium As dsSearchBackups.MedienRow = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)(0)
                          Assert.Equal("Urlaub 2020", objMedium.Beschreibung)
                          Assert.Equal(lngKategorie, objMedium.Benutzerfeld1ID)
                          ' Tree nodes are looked up by key: the category ID at the top level, the
                          ' medium ID below it. After the change the medium's node is expanded
                          ' again.
                          Dim nodMedium As TreeNode = Baum().Nodes(objMedium.Benutzerfeld1ID.ToString()).Nodes(lngMedium.ToString())
                          Assert.True(nodMedium.IsExpanded)

                          nodMedium.Nodes(0).Expand()
                          ' Index 1 is a.txt, because the subfolder sub comes first under docs.
                          Dim nodDatei As TreeNode = nodMedium.Nodes(0).Nodes(1)
                          Baum().SelectedNode = nodDatei
                          frmHaupt.txtBeschreibung.Text = "Brief"
                          frmHaupt.cmdÄndern.PerformClick()
                          ' Single fails unless exactly one content row of this medium is named
                          ' a.txt, so a second stored copy would fail the test too.
                          Dim objDatei As dsSearchBackups.InhaltRow = (From r As dsSearchBackups.InhaltRow In Common.Instance.objInhaltTableAdapter.GetDataByMediumID(lngMedium).Rows Where r.Name = "a.txt").Single()
                          Assert.Equal("Brief", objDatei.Beschreibung)
                      End Sub)
        Finally
            Entferne(lngMedium)
        End Try
    End Sub

    <Fact>
    Public Sub SuchenÖffnetDenBaumBeimTreffer()
        Dim lngMedium As Long = Importiere(Disk("Disk09"))
        Try
            Dim intTreffer As Integer = -1
            Ausführen(Sub() Hauptfenster().cmdDateienOrdnerSuchen.PerformClick(),
                      Sub(frmDialog)
                          Dim frmSuche As frmSuchen = CType(frmDialog, frmSuchen)
                          frmSuche.txtSuchbegriff.Text = String.Empty
                          frmSuche.cmdSuchen.PerformClick()
                          ' An empty search term is refused with help text 920.
                          Assert.Equal(Text(920), LetzteHilfe())
                          frmSuche.txtSuchbegriff.Text = "gibt es nicht"
                          frmSuche.cmdSuchen.PerformClick()
                          Assert.Equal(0, frmSuche.lvwErgebnisse.Items.Count)
                          ' The upper-case part "B.PD" still finds b.pdf, so the search takes no
                          ' note of case and matches inside a name; the count of 1 shows that
                          ' nothing else matches.
                          frmSuche.txtSuchbegriff.Text = "B.PD"
                          frmSuche.cmdSuchen.PerformClick()
                          intTreffer = frmSuche.lvwErgebnisse.Items.Count
                          frmSuche.lvwErgebnisse.Items(0).Selected = True
                          frmSuche.cmdZeigeInhalt.PerformClick()
                      End Sub)
            Assert.Equal(1, intTreffer)
            Ausführen(Sub()
                          ' After cmdZeigeInhalt the tree has opened from the medium down to the
                          ' hit: medium, docs, sub, and in it b.pdf.
                          Dim nodMedium As TreeNode = Baum().Nodes(Common.Instance.objMedienTableAdapter.ScalarBenutzerfeld1ID(lngMedium).ToString()).Nodes(lngMedium.ToString())
                          Assert.True(nodMedium.IsExpanded)
                          Assert.True(nodMedium.Nodes(0).Nodes(0).IsExpanded)
                          Assert.Equal("b.pdf", nodMedium.Nodes(0).Nodes(0).Nodes(0).Text)
                      End Sub)

            Ausführen(Sub() Hauptfenster().mnuDatenträgerSchnellsuche.PerformClick(),
                      Sub(frmDialog)
                          Dim frmSuche As frmSchnellsuche = CType(frmDialog, frmSchnellsuche)
                          ' "Disk[" finds no medium and throws nothing, even with the open
                          ' bracket.
                          frmSuche.txtBezeichnung.Text = "Disk["
                          Assert.Equal(0, frmSuche.lstDatenträger.Items.Count)
                          ' Lower-case "disk09" selects the medium named "Disk09".
                          frmSuche.txtBezeichnung.Text = "disk09"
                          Assert.Equal("Disk09", frmSuche.lstDatenträger.Text)
                          frmSuche.cmdZeigeDatenträger.PerformClick()
                      End Sub)
            Ausführen(Sub() Assert.True(Baum().Nodes(Common.Instance.objMedienTableAdapter.ScalarBenutzerfeld1ID(lngMedium).ToString()).Nodes(lngMedium.ToString()).IsExpanded))
        Finally
            Entferne(lngMedium)
        End Try
    End Sub

    ''' <summary>
    ''' Prints a preview as its user does, on the default printer (CUPS's PDF printer, which tests/run
    ''' sets up), and gives the text of the PDF that comes out, as pdftotext lays it out.
    ''' </summary>
    Private Shared Function Gedruckt(ByVal frmVorschau As frmDruckansicht) As String
        ' CUPS's PDF printer writes into ~/PDF. The names of the PDFs already there are taken
        ' first, so the new one can be told apart from them.
        Dim objOrdner As New DirectoryInfo(Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"))
        Dim lstVorher As New List(Of String)
        If objOrdner.Exists Then lstVorher.AddRange(From f As FileInfo In objOrdner.GetFiles("*.pdf") Select f.Name)
        Ausführen(Sub() frmVorschau.cmdDrucken.PerformClick(), Antwort(DialogResult.OK))
        ' 120 tries of 500 ms each wait for up to a minute before the TimeoutException.
        For i As Integer = 1 To 120
            Threading.Thread.Sleep(500)
            objOrdner.Refresh()
            Dim objNeu As FileInfo = If(objOrdner.Exists, objOrdner.GetFiles("*.pdf").FirstOrDefault(Function(f) Not lstVorher.Contains(f.Name)), Nothing)
            ' The PDF is whole once CUPS has no job left.
            If objNeu IsNot Nothing AndAlso Ausgabe("lpstat", "-o") = String.Empty Then Return Ausgabe("pdftotext", "-layout """ & objNeu.FullName & """ -")
        Next
        Throw New TimeoutException("No PDF came out in " & objOrdner.FullName)
    End Function

    Private Shared Function Ausgabe(ByVal strProgramm As String, ByVal strArgumente As String) As String
        ' The output is read to its end before WaitForExit; a process whose output fills the pipe
        ' would otherwise wait on a reader that is itself waiting on it.
        Dim objProzess As Process = Process.Start(New ProcessStartInfo(strProgramm, strArgumente) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim strAusgabe As String = objProzess.StandardOutput.ReadToEnd()
        objProzess.WaitForExit()
        Return strAusgabe
    End Function

    <Fact>
    Public Sub DruckansichtUndDruckÜberMehrereSeiten()
        Dim lstZeilen As New List(Of String) From {"SearchBackups|77|UDF", "", "\viele|0|2020-02-01 10:00:00|", ""}
        For i As Integer = 1 To 120
            lstZeilen.Add("\viele\datei" & i & ".txt|" & i & "|x|2020-02-01 10:00:00|")
        Next
        Dim lngMedium As Long = Importiere(Listing("Viele", lstZeilen.ToArray()))
        Try
            Dim frmInfos As frmDruckansicht = Nothing, frmInhalt As frmDruckansicht = Nothing
            Dim strSeriennummer As String = Nothing
            Ausführen(Sub()
                          WähleMedium(lngMedium)
                          Hauptfenster().mnuDatenträgerinfosDrucken.PerformClick()
                          frmInfos = Application.OpenForms.OfType(Of frmDruckansicht)().Last()
                          ' The info table holds captions in column 0 and values in column 1; row
                          ' 0 holds the name and row 11 the serial.
                          Assert.Equal("Viele", frmInfos.ustDruckansicht.ValueText(1, 0))
                          Assert.Equal(Hauptfenster().lblDatenträgerSeriennummer.Text, frmInfos.ustDruckansicht.ValueText(1, 11))
                          ' The caption of the serial row, so the PDF can be searched for caption
                          ' and value on one line.
                          strSeriennummer = frmInfos.ustDruckansicht.ValueText(0, 11)

                          Hauptfenster().mnuDatenträgerinhaltDrucken.PerformClick()
                          frmInhalt = Application.OpenForms.OfType(Of frmDruckansicht)().Last()
                          ' In the contents table, row 0 is the heading, row 1 the folder, row 2
                          ' the first file, with the size in column 1.
                          Assert.Equal(Text(202), frmInhalt.ustDruckansicht.ValueText(0, 0))
                          Assert.Equal("\viele", frmInhalt.ustDruckansicht.ValueText(0, 1))
                          Assert.Equal("\viele\datei1.txt", frmInhalt.ustDruckansicht.ValueText(0, 2))
                          Assert.Equal("1", frmInhalt.ustDruckansicht.ValueText(1, 2))
                      End Sub)
            ' On paper, as on the screen.
            Dim strInfos As String = Gedruckt(frmInfos)
            Assert.Contains("Viele", strInfos)
            ' Caption and 77 with only white space between them means pdftotext laid them out on
            ' one line, as they stand side by side in the table.
            Assert.Matches(System.Text.RegularExpressions.Regex.Escape(strSeriennummer) & "\s+77\s", strInfos)
            Dim strInhalt As String = Gedruckt(frmInhalt)
            ' A folder is printed with "-" in place of a size.
            Assert.Matches("\\viele\s+-\s", strInhalt)
            Assert.Matches("\\viele\\datei17\.txt\s+17\s", strInhalt)
            ' The last of the 120 files is on paper too, so the printing went on past the first
            ' page.
            Assert.Matches("\\viele\\datei120\.txt\s+120\s", strInhalt)
            ' 121 rows of 14 pixels do not fit on one page of the print margins: pdftotext ends each page with a form feed.
            Assert.True(strInhalt.Split(ChrW(12)).Length > 2)
            Ausführen(Sub()
                          frmInfos.Close()
                          frmInhalt.Close()
                      End Sub)
        Finally
            Entferne(lngMedium)
        End Try
    End Sub

    <Fact>
    Public Sub InhaltAlsCSVExportierenMitÜberschreibenFrage()
        Dim lngMedium As Long = Importiere(Disk("Disk10"))
        ' File.Delete throws nothing on a missing file. With no file there, the first export asks
        ' no overwrite question.
        Dim strCSV As String = Path.Combine(Path.GetTempPath(), "Disk10.cvs")
        File.Delete(strCSV)
        Try
            Ausführen(Sub()
                          WähleMedium(lngMedium)
                          Hauptfenster().mnuDatenträgerinhaltCSVExport.PerformClick()
                      End Sub, Datei(strCSV))
            Dim strZeilen() As String = File.ReadAllLines(strCSV)
            Assert.Equal(Text(209), strZeilen(0))
            ' A heading line, three folders and three files.
            Assert.Equal(7, strZeilen.Length)
            ' The order is a folder, then its files, then its subfolders: \docs, \docs\a.txt,
            ' \docs\sub. A folder has -1 as its size.
            Assert.StartsWith("""\docs"",""-1"",""", strZeilen(1))
            Assert.StartsWith("""\docs\a.txt"",""100"",""", strZeilen(2))
            Assert.StartsWith("""\docs\sub"",""-1"",""", strZeilen(3))
            ' The file's description is the last field.
            Assert.EndsWith(""",""Datei A""", strZeilen(2))

            File.WriteAllText(strCSV, "alt")
            ' With the file already there, Yes and then No go to the questions that follow the
            ' choice of the file, and the old text must remain.
            Ausführen(Sub() Hauptfenster().mnuDatenträgerinhaltCSVExport.PerformClick(), Datei(strCSV), Antwort(DialogResult.Yes), Antwort(DialogResult.No))
            Assert.Equal("alt", File.ReadAllText(strCSV))
        Finally
            Entferne(lngMedium)
        End Try
    End Sub

    <Fact>
    Public Sub DatenträgerLöschenÜberMenüUndAktion()
        Dim lngErster As Long = Importiere(Disk("Disk11"))
        Dim lngZweiter As Long = Importiere(Disk("Disk12"))
        Try
            Ausführen(Sub()
                          Dim nodMedium As TreeNode = WähleMedium(lngErster)
                          Hauptfenster().mnuDatenträgerLöschen.PerformClick()
                          ' The medium's node is taken out of the tree, so it belongs to no
                          ' TreeView any longer.
                          Assert.Null(nodMedium.TreeView)
                          WähleMedium(lngZweiter)
                          ' Action 4 deletes the selected medium; each of the two deletions is
                          ' confirmed by one of the two Yes answers.
                          Hauptfenster().cboDatenträgerAktion.SelectedIndex = 4
                          Hauptfenster().cmdDatenträgerAktionAusführen.PerformClick()
                      End Sub, Antwort(DialogResult.Yes), Antwort(DialogResult.Yes))
            For Each lngMedium As Long In {lngErster, lngZweiter}
                ' The content rows go with the medium as well, not only the medium row.
                Assert.Equal(0, Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium).Rows.Count)
                Assert.Equal(0, Common.Instance.objInhaltTableAdapter.GetDataByMediumID(lngMedium).Rows.Count)
            Next
        Finally
            ' Entferne runs for both media even after the test deleted them, so it must cope with
            ' a medium that is already gone.
            Entferne(lngErster)
            Entferne(lngZweiter)
        End Try
    End Sub

    <Fact>
    Public Sub HinzufügenUndNeuEinlesenZeigenIhreDatenUndDieGrenze()
        ' Both starts of the dialog, as fügeNeuenDatenträgerHinzu and leseDatenträgerNeuEin make
        ' them, shown here without a modal loop (closing that loop from a test hangs under Mono;
        ' F4 and Escape from the keyboard open and close it).
        Dim lngMedium As Long = Importiere(Disk("Disk13"))
        Dim lstNeu As New List(Of Long) From {lngMedium}
        Try
            ' The re-read medium sits in the last category, the new one starts in the first.
            Dim objDaten As New dsSearchBackups
            Common.Instance.objBenutzerfeld1TableAdapter.Fill(objDaten.Benutzerfeld1)
            Dim tblMedien As dsSearchBackups.MedienDataTable = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)
            ' The last category is set here, so that the re-read dialog's choice (last) can be
            ' told apart from a new medium's default (first).
            tblMedien(0)("Benutzerfeld1ID") = objDaten.Benutzerfeld1(objDaten.Benutzerfeld1.Rows.Count - 1).ID
            Common.Instance.objMedienTableAdapter.Update(tblMedien)
            Ausführen(Sub()
                          Dim frmNeu As New frmHinzufügen()
                          frmNeu.Show()
                          ' Title 401 marks a new medium and title 402 a re-read; AlteMediumID
                          ' must be set before Show for the second.
                          Assert.Equal(Text(401), frmNeu.Text)
                          Assert.True(frmNeu.DriveLaufwerk.Items.Count > 0)
                          ' The caption is the user's name for the first field with a colon added.
                          Assert.Equal(Einstellung("Benutzerfeld1Name") & ":", frmNeu.lblBenutzerfeld1.Text)
                          Assert.Equal(objDaten.Benutzerfeld1(0).ID, CLng(frmNeu.cboBenutzerfeld1.SelectedValue))
                          frmNeu.Close()

                          frmNeu = New frmHinzufügen()
                          frmNeu.AlteMediumID = lngMedium
                          frmNeu.Show()
                          Assert.Equal(Text(402), frmNeu.Text)
                          Assert.Equal("Disk13", frmNeu.txtBezeichnung.Text)
                          Assert.Equal(tblMedien(0).Benutzerfeld1ID, CLng(frmNeu.cboBenutzerfeld1.SelectedValue))
                          frmNeu.Close()
                      End Sub)

            ' The free edition keeps four media at most.
            Do While Medienanzahl() < 4
                ' Copies of Disk14 fill the store up to four media; each ID goes into lstNeu.
                lstNeu.Add(Importiere(Disk("Disk14")))
            Loop
            Ausführen(Sub()
                          Dim frmNeu As New frmHinzufügen()
                          frmNeu.Show()
                          frmNeu.cmdHinzufügen.PerformClick()
                          ' Adding a fifth medium is refused with status 435, and the count is
                          ' still 4 afterwards.
                          Assert.Equal(Text(435), frmNeu.lblStatus.Text)
                          frmNeu.Close()
                      End Sub)
            Assert.Equal(4L, Medienanzahl())
        Finally
            ' lstNeu also holds the Disk13 medium from its start, so one pass removes every medium
            ' this test made.
            lstNeu.ForEach(AddressOf Entferne)
        End Try
    End Sub

End Class
