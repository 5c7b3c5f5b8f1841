Imports System.Globalization
Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub ErsterStartLegtDatenbankAnUndLäuftAlsFreieVersion()
        Dim frmHaupt As frmHaupt = Hauptfenster()
        Ausführen(Sub()
                      Assert.True(File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SearchBackups", "SearchBackups.sqlite")))
                      ' CustomerData.xml is taken over and deleted; the refused key gives way to the demo key.
                      Assert.False(File.Exists(Path.Combine(Programmordner, "CustomerData.xml")))
                      Assert.Equal("4711", Einstellung("Kundennummer"))
                      Assert.Equal("Müller", Einstellung("Lizenzname"))
                      Assert.Equal(CacheBDO.Instance.LIZENZSCHLÜSSEL_DEMO_MODUS, Einstellung("Lizenzschlüssel"))
                      ' The expected default language is "de" only when the installed UI culture
                      ' is German; any other two-letter code, such as "fr", must give "en".
                      Dim strSprache As String = CultureInfo.InstalledUICulture.TwoLetterISOLanguageName
                      Assert.Equal(If(strSprache = "de", "de", "en"), Einstellung("StandardSprache"))
                      Assert.Equal(Text(30), Einstellung("Benutzerfeld1Name"))
                      Dim objDaten As New dsSearchBackups
                      ' Fill returns the number of rows it loaded, so these three asserts check
                      ' how many entries the first start seeds into each user-field table: 6, 5
                      ' and 3.
                      Assert.Equal(6, Common.Instance.objBenutzerfeld1TableAdapter.Fill(objDaten.Benutzerfeld1))
                      Assert.Equal(5, Common.Instance.objBenutzerfeld2TableAdapter.Fill(objDaten.Benutzerfeld2))
                      Assert.Equal(3, Common.Instance.objBenutzerfeld3TableAdapter.Fill(objDaten.Benutzerfeld3))
                      Assert.Equal(Text(5016) & ": " & Text(5017), frmHaupt.lblLizenz.Text)
                      ' Six tree nodes match the six Benutzerfeld1 rows counted above; the second
                      ' test asserts the same equality between node count and row count.
                      Assert.Equal(6, Baum().Nodes.Count)
                      Assert.Equal(0L, lngMedienBeimStart)
                      Assert.Equal(Text(291), frmHaupt.ToolTipHilfe.GetToolTip(frmHaupt.cmdNeuenDatenträgerHinzufügen))
                      Assert.Equal(Text(5053), strHilfeBeimStart)
                  End Sub)
    End Sub

    <Fact>
    Public Sub SpätererStartSätNichtsNeu()
        ' The first window is only opened here, not kept, because the checks below read the
        ' database and a second window instead.
        Hauptfenster()
        Ausführen(Sub()
                      Dim objDaten As New dsSearchBackups
                      ' Category count, language and media count are taken before a second main
                      ' window is shown, so any re-seeding or reset at startup makes the
                      ' comparisons below fail.
                      Dim intKategorien As Integer = Common.Instance.objBenutzerfeld1TableAdapter.Fill(objDaten.Benutzerfeld1)
                      Dim strSprache As String = Einstellung("StandardSprache")
                      Dim lngMedien As Long = Medienanzahl()
                      Dim frmZweiter As New frmHaupt()
                      frmZweiter.Show()
                      Assert.Equal(intKategorien, Common.Instance.objBenutzerfeld1TableAdapter.Fill(objDaten.Benutzerfeld1))
                      Assert.Equal(strSprache, Einstellung("StandardSprache"))
                      Assert.Equal(lngMedien, Medienanzahl())
                      ' Find with True also searches nested controls, and (0) takes the first
                      ' match; this throws if no control named tvDatenträger exists.
                      Assert.Equal(intKategorien, CType(frmZweiter.Controls.Find("tvDatenträger", True)(0), TreeView).Nodes.Count)
                      frmZweiter.Hide()
                  End Sub)
    End Sub

End Class
