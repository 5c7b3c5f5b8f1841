Imports System.IO

Public Class DatenträgerTests

    Private Shared ReadOnly strDisk As String = Listing("Disk07", "SearchBackups|1234-ABCD|UDF", "",
        "\docs|0|2020-02-01 10:00:00|Dokumente", "\docs\sub|0|2020-02-01 10:00:00|", "\docsx|0|2020-02-01 10:00:00|", "",
        "\docs\a.txt|100|x|2020-02-01 10:00:00|Datei A", "\docs\sub\b.pdf|250|x|2020-03-01 11:30:00|", "\docsx\c.txt|7|x|2020-03-01 11:30:00|")

    <Fact>
    Public Sub ImportierteDateienStehenImBaum()
        Dim lngMedium As Long = Importiere(strDisk)
        Ausführen(Sub()
                      Dim objMedium As dsSearchBackups.MedienRow = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)(0)
                      Assert.Equal("Disk07", objMedium.Bezeichnung)
                      Assert.Equal(357.0, CDbl(objMedium("Gesamtgroesse")))
                      Assert.Equal(3L, CLng(objMedium("Dateianzahl")))
                      Assert.Equal(4L, CLng(objMedium("Ordneranzahl")))
                      Dim nodKategorie As TreeNode = Baum().Nodes(objMedium.Benutzerfeld1ID.ToString())
                      nodKategorie.Expand()
                      Dim nodMedium As TreeNode = nodKategorie.Nodes(lngMedium.ToString())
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
    End Sub

End Class
