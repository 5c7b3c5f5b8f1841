''' <summary>
''' Shows summary statistics about the catalogued media in a form. Captions, button images and
''' status texts come from resource files through RDDLL, using paths held by the CacheBDO singleton.
''' Pressing the refresh button runs four scalar queries through the table adapters shared by the
''' Common singleton, derives per-medium averages from them and reads the database file's size. The
''' progress bar is stepped after each stage and the message loop is pumped so the form repaints
''' while the UI thread is blocked. F1 opens help keyed by the window title, which the Load handler
''' replaces with a localized caption.
''' </summary>
Friend Class frmStatistik
    Inherits System.Windows.Forms.Form

    Dim objCacheBDO As CacheBDO = CacheBDO.Instance
    Dim objCommon As Common = Common.Instance

    Dim objRDDLL As New RDDLL

    Private Sub frmStatistik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' The help topic follows Me.Text, so it depends on the caption loaded from resource
            ' 801 in the current language.
            objCommon.öffneHilfe(Me.Text)
        End If
    End Sub

    Private Sub cmdAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub cmdStatistikAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStatistikAktualisieren.Click

        ' UseWaitCursor affects every open form of the application and is switched back off only
        ' at the end of this handler.
        Application.UseWaitCursor = True

        ' The start time is used at the end to report the elapsed seconds in the status label.
        Dim gesamtzeit As Date = Now()

        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 831) 'Aktualisiere Statistik...
        pbStatus.Value = 0
        ' DoEvents lets the status label and progress bar repaint before the next blocking query
        ' starts.
        Application.DoEvents()

        Dim medienanzahl As Integer = CInt(objCommon.objMedienTableAdapter.ScalarCount())
        pbStatus.PerformStep()
        Application.DoEvents()

        ' The byte total is kept as Decimal so large sums stay exact before they are formatted and
        ' divided.
        Dim gesamtgröße As Decimal = CDec(objCommon.objInhaltTableAdapter.ScalarSumDateigroesse())
        pbStatus.PerformStep()
        Application.DoEvents()

        Dim gesamtzahlOrdner As Integer = CInt(objCommon.objInhaltTableAdapter.ScalarCountOrdner())
        pbStatus.PerformStep()
        Application.DoEvents()

        Dim gesamtzahlDateien As Integer = CInt(objCommon.objInhaltTableAdapter.ScalarCountDateien())
        pbStatus.PerformStep()
        Application.DoEvents()

        lblAnzahl.Text = medienanzahl.ToString("N0")
        lblGesamtgröße.Text = gesamtgröße.ToString("N0") & " Bytes (" & Decimal.Divide(gesamtgröße, objCacheBDO.BYTES_TO_GB).ToString("N2") & " GB" & ")"
        lblGesamtanzahlOrdner.Text = gesamtzahlOrdner.ToString("N0")
        lblGesamtanzahlDateien.Text = gesamtzahlDateien.ToString("N0")

        ' With no media the averages are 0, because Decimal.Divide would throw on a zero divisor
        ' and the counts would give NaN.
        Dim durchschnittsgröße As Double = If(medienanzahl = 0, 0, Convert.ToDouble(Decimal.Divide(gesamtgröße, medienanzahl)))
        ' In VB, "/" on two Integers yields a Double, so 7 folders over 2 media gives 3.5, not 3.
        Dim durchschnittsanzahlOrdner As Double = If(medienanzahl = 0, 0, gesamtzahlOrdner / medienanzahl)
        Dim durchschnittsanzahlDateien As Double = If(medienanzahl = 0, 0, gesamtzahlDateien / medienanzahl)

        ' The average is already a Double here, so the GB figure uses Double division rather than
        ' Decimal.Divide.
        lblDurchschnittsgröße.Text = durchschnittsgröße.ToString("N2") & " Bytes (" & (durchschnittsgröße / objCacheBDO.BYTES_TO_GB).ToString("N2") & " GB" & ")"
        lblDurchschnittsanzahlOrdner.Text = durchschnittsanzahlOrdner.ToString("N2")
        lblDurchschnittsanzahlDateien.Text = durchschnittsanzahlDateien.ToString("N2")
        pbStatus.PerformStep()
        Application.DoEvents()

        ' This measures the database file on disk at the path returned by holePfadZurDB, so it
        ' reports storage size, not row data.
        Dim fiDatenbank As New IO.FileInfo(objCommon.holePfadZurDB)
        lblDatenbankgröße.Text = fiDatenbank.Length.ToString("N0") & " Bytes (" & (fiDatenbank.Length / objCacheBDO.BYTES_TO_MB).ToString("N2") & " MB)"

        pbStatus.PerformStep()

        ' The %1 placeholder in resource text 832 receives the unformatted elapsed seconds, so the
        ' value can carry many decimal places.
        lblStatus.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 832).Replace("%1", (Now() - gesamtzeit).TotalSeconds.ToString())

        Application.UseWaitCursor = False
    End Sub

    Private Sub frmStatistik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.SB
        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 801)

        Me.cmdStatistikAktualisieren.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 811)
        Me.cmdAbbrechen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 812)
        Me.lblAnzahlText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 813)
        Me.lblGesamtgrößeText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 814)
        Me.lblGesamtanzahlOrdnerText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 815)
        Me.lblGesamtanzahlDateienText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 816)
        Me.lblDurchschnittsgrößeText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 817)
        Me.lblDurchschnittsanzahlOrdnerText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 818)
        Me.lblDurchschnittsanzahlDateienText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 819)
        Me.lblDatenbankgrößeText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 820)

        ' Button images come from PfadRessourceDatei rather than the language file, so they stay
        ' the same in every language.
        Me.cmdStatistikAktualisieren.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1014)
        Me.cmdAbbrechen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)
    End Sub
End Class
