Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' The jobs on media: import, browse, change, search, print, export, delete, add and re-read. Each
''' test imports its own medium and removes it at its end.
''' </summary>
Public Class DatenträgerTests

    Private Shared Function Disk(ByVal strName As String) As String
        Return Listing(strName, "SearchBackups|1234-ABCD|UDF", "",
            "\docs|0|2020-02-01 10:00:00|Dokumente", "\docs\sub|0|2020-02-01 10:00:00|", "\docsx|0|2020-02-01 10:00:00|", "",
            "\docs\a.txt|100|x|2020-02-01 10:00:00|Datei A", "\docs\sub\b.pdf|250|x|2020-03-01 11:30:00|", "\docsx\c.txt|7|x|2020-03-01 11:30:00|")
    End Function

    <Fact>
    Public Sub ImportierteDateienStehenImBaum()
        Dim lngMedium As Long = Importiere(Disk("Disk07"))
        Try
            Ausführen(Sub()
                          Dim objMedium As dsSearchBackups.MedienRow = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)(0)
                          Assert.Equal("Disk07", objMedium.Bezeichnung)
                          Assert.Equal("1234-ABCD", objMedium.Seriennummer)
                          Assert.Equal(357.0, CDbl(objMedium("Gesamtgroesse")))
                          Assert.Equal(3L, CLng(objMedium("Dateianzahl")))
                          Assert.Equal(4L, CLng(objMedium("Ordneranzahl")))
                          Dim nodMedium As TreeNode = WähleMedium(lngMedium)
                          Assert.Equal("Disk07", Hauptfenster().txtDatenträgerBezeichnung.Text)
                          nodMedium.Expand()
                          Assert.Equal({"docs", "docsx"}, From n As TreeNode In nodMedium.Nodes Select n.Text)
                          nodMedium.Nodes(0).Expand()
                          Assert.Equal({"sub", "a.txt"}, From n As TreeNode In nodMedium.Nodes(0).Nodes Select n.Text)
                          Baum().SelectedNode = nodMedium.Nodes(0)
                          ' A folder shows the sum and the count of the files right in it.
                          Assert.Equal("100", Hauptfenster().lblGröße.Text)
                          Assert.Equal("1", Hauptfenster().lblDateianzahl.Text)
                          Baum().SelectedNode = nodMedium.Nodes(0).Nodes(1)
                          Assert.Equal("Datei A", Hauptfenster().txtBeschreibung.Text)
                          Assert.Equal("-", Hauptfenster().lblDateianzahl.Text)
                      End Sub)
        Finally
            Entferne(lngMedium)
        End Try
    End Sub

    <Fact>
    Public Sub ImportOhneNameOhneDateiUndÜberDerGrenzeDerFreienVersion()
        Dim strDatei As String = Disk("Grenze")
        Ausführen(Sub() Hauptfenster().mnuDatenImportieren.PerformClick(), Datei(strDatei),
                  Sub(frmDialog)
                      Dim frmDaten As frmImport = CType(frmDialog, frmImport)
                      frmDaten.txtBezeichnung.Text = String.Empty
                      frmDaten.cmdImportieren.PerformClick()
                      Assert.Equal(Text(1040), LetzteHilfe())
                      frmDaten.Close()
                  End Sub)
        Ausführen(Sub()
                      Dim frmDaten As New frmImport()
                      frmDaten.txtImportdatei.Text = Path.Combine(Path.GetTempPath(), "fehlt.idx")
                      frmDaten.ShowDialog()
                  End Sub, Sub(frmDialog)
                               CType(frmDialog, frmImport).cmdImportieren.PerformClick()
                               Assert.Equal(Text(1025), LetzteHilfe())
                               frmDialog.Close()
                           End Sub)

        Dim lstNeu As New List(Of Long)
        Try
            Do While Medienanzahl() < 4
                lstNeu.Add(Importiere(strDatei))
            Loop
            Dim strStatus As String = Nothing
            Ausführen(Sub() Hauptfenster().mnuDatenImportieren.PerformClick(), Datei(strDatei),
                      Sub(frmDialog)
                          Dim frmDaten As frmImport = CType(frmDialog, frmImport)
                          frmDaten.cmdImportieren.PerformClick()
                          strStatus = frmDaten.lblStatus.Text
                          frmDaten.Close()
                      End Sub)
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
                          frmHaupt.txtDatenträgerBeschreibung.Text = "Urlaub 2020"
                          frmHaupt.txtDatenträgerBeschreibung.DataBindings("Text").WriteValue()
                          frmHaupt.cmdDatenträgerÄndern.PerformClick()
                          Dim objMedium As dsSearchBackups.MedienRow = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)(0)
                          Assert.Equal("Urlaub 2020", objMedium.Beschreibung)
                          Dim nodMedium As TreeNode = Baum().Nodes(objMedium.Benutzerfeld1ID.ToString()).Nodes(lngMedium.ToString())
                          Assert.True(nodMedium.IsExpanded)

                          nodMedium.Nodes(0).Expand()
                          Dim nodDatei As TreeNode = nodMedium.Nodes(0).Nodes(1)
                          Baum().SelectedNode = nodDatei
                          frmHaupt.txtBeschreibung.Text = "Brief"
                          frmHaupt.cmdÄndern.PerformClick()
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
                          Assert.Equal(Text(920), LetzteHilfe())
                          frmSuche.txtSuchbegriff.Text = "gibt es nicht"
                          frmSuche.cmdSuchen.PerformClick()
                          Assert.Equal(0, frmSuche.lvwErgebnisse.Items.Count)
                          frmSuche.txtSuchbegriff.Text = "B.PD"
                          frmSuche.cmdSuchen.PerformClick()
                          intTreffer = frmSuche.lvwErgebnisse.Items.Count
                          frmSuche.lvwErgebnisse.Items(0).Selected = True
                          frmSuche.cmdZeigeInhalt.PerformClick()
                      End Sub)
            Assert.Equal(1, intTreffer)
            Ausführen(Sub()
                          Dim nodMedium As TreeNode = Baum().Nodes(Common.Instance.objMedienTableAdapter.ScalarBenutzerfeld1ID(lngMedium).ToString()).Nodes(lngMedium.ToString())
                          Assert.True(nodMedium.IsExpanded)
                          Assert.True(nodMedium.Nodes(0).Nodes(0).IsExpanded)
                          Assert.Equal("b.pdf", nodMedium.Nodes(0).Nodes(0).Nodes(0).Text)
                      End Sub)

            Ausführen(Sub() Hauptfenster().mnuDatenträgerSchnellsuche.PerformClick(),
                      Sub(frmDialog)
                          Dim frmSuche As frmSchnellsuche = CType(frmDialog, frmSchnellsuche)
                          frmSuche.txtBezeichnung.Text = "disk09"
                          Assert.Equal("Disk09", frmSuche.lstDatenträger.Text)
                          frmSuche.cmdZeigeDatenträger.PerformClick()
                      End Sub)
            Ausführen(Sub() Assert.True(Baum().Nodes(Common.Instance.objMedienTableAdapter.ScalarBenutzerfeld1ID(lngMedium).ToString()).Nodes(lngMedium.ToString()).IsExpanded))
        Finally
            Entferne(lngMedium)
        End Try
    End Sub

    <Fact>
    Public Sub DruckansichtUndDruckÜberMehrereSeiten()
        Dim lstZeilen As New List(Of String) From {"SearchBackups|77|UDF", "", "\viele|0|2020-02-01 10:00:00|", ""}
        For i As Integer = 1 To 120
            lstZeilen.Add("\viele\datei" & i & ".txt|" & i & "|x|2020-02-01 10:00:00|")
        Next
        Dim lngMedium As Long = Importiere(Listing("Viele", lstZeilen.ToArray()))
        Try
            Dim objVorschau As New PreviewPrintController()
            Ausführen(Sub()
                          WähleMedium(lngMedium)
                          Hauptfenster().mnuDatenträgerinfosDrucken.PerformClick()
                          Dim frmInfos As frmDruckansicht = Application.OpenForms.OfType(Of frmDruckansicht)().Last()
                          Assert.Equal("Viele", frmInfos.ustDruckansicht.ValueText(1, 0))
                          Assert.Equal(Hauptfenster().lblDatenträgerSeriennummer.Text, frmInfos.ustDruckansicht.ValueText(1, 11))
                          frmInfos.Close()

                          Hauptfenster().mnuDatenträgerinhaltDrucken.PerformClick()
                          Dim frmInhalt As frmDruckansicht = Application.OpenForms.OfType(Of frmDruckansicht)().Last()
                          Assert.Equal(Text(202), frmInhalt.ustDruckansicht.ValueText(0, 0))
                          Assert.Equal("\viele\datei1.txt", frmInhalt.ustDruckansicht.ValueText(0, 2))
                          Assert.Equal("1", frmInhalt.ustDruckansicht.ValueText(1, 2))
                          frmInhalt.PrintDocument.PrintController = objVorschau
                          frmInhalt.cmdDrucken.PerformClick()
                      End Sub, Antwort(DialogResult.OK))
            ' 121 rows of 14 pixels do not fit on one page of the print margins.
            Assert.True(objVorschau.GetPreviewPageInfo().Length > 1)
        Finally
            Entferne(lngMedium)
        End Try
    End Sub

    <Fact>
    Public Sub InhaltAlsCSVExportierenMitÜberschreibenFrage()
        Dim lngMedium As Long = Importiere(Disk("Disk10"))
        Dim strCSV As String = Path.Combine(Path.GetTempPath(), "Disk10.cvs")
        File.Delete(strCSV)
        Try
            Ausführen(Sub()
                          WähleMedium(lngMedium)
                          Hauptfenster().mnuDatenträgerinhaltCSVExport.PerformClick()
                      End Sub, Datei(strCSV))
            Dim strZeilen() As String = File.ReadAllLines(strCSV)
            Assert.Equal(Text(209), strZeilen(0))
            Assert.Equal(7, strZeilen.Length)
            Assert.StartsWith("""\docs\a.txt"",""100"",""", strZeilen(2))
            Assert.EndsWith(""",""Datei A""", strZeilen(2))

            File.WriteAllText(strCSV, "alt")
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
                          Assert.Null(nodMedium.TreeView)
                          WähleMedium(lngZweiter)
                          Hauptfenster().cboDatenträgerAktion.SelectedIndex = 4
                          Hauptfenster().cmdDatenträgerAktionAusführen.PerformClick()
                      End Sub, Antwort(DialogResult.Yes), Antwort(DialogResult.Yes))
            For Each lngMedium As Long In {lngErster, lngZweiter}
                Assert.Equal(0, Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium).Rows.Count)
                Assert.Equal(0, Common.Instance.objInhaltTableAdapter.GetDataByMediumID(lngMedium).Rows.Count)
            Next
        Finally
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
            Ausführen(Sub()
                          Dim frmNeu As New frmHinzufügen()
                          frmNeu.Show()
                          Assert.Equal(Text(401), frmNeu.Text)
                          Assert.True(frmNeu.DriveLaufwerk.Items.Count > 0)
                          Assert.Equal(Einstellung("Benutzerfeld1Name") & ":", frmNeu.lblBenutzerfeld1.Text)
                          frmNeu.Close()

                          frmNeu = New frmHinzufügen()
                          frmNeu.AlteMediumID = lngMedium
                          frmNeu.Show()
                          Assert.Equal(Text(402), frmNeu.Text)
                          Assert.Equal("Disk13", frmNeu.txtBezeichnung.Text)
                          frmNeu.Close()
                      End Sub)

            ' The free edition keeps four media at most.
            Do While Medienanzahl() < 4
                lstNeu.Add(Importiere(Disk("Disk14")))
            Loop
            Ausführen(Sub()
                          Dim frmNeu As New frmHinzufügen()
                          frmNeu.Show()
                          frmNeu.cmdHinzufügen.PerformClick()
                          Assert.Equal(Text(435), frmNeu.lblStatus.Text)
                          frmNeu.Close()
                      End Sub)
            Assert.Equal(4L, Medienanzahl())
        Finally
            lstNeu.ForEach(AddressOf Entferne)
        End Try
    End Sub

End Class
