' Runs startup, language switching, layout, shutdown and the menu and button handlers of the main
' window, which shows catalogued media as a tree with categories at the top. On load it creates
' the database from a template if none exists, imports licence data from an XML file if one is
' present, and picks a language. It then starts the helper DLLs, may end early for a failed
' licence check or a pending update, and builds the tree. lesenMedienEin rebuilds only the
' category level, so findeInhalt and findeMedium reopen a node by expanding each level in turn by
' key. FormClosed closes the DLLs in reverse order, starts a flagged update and releases the mutex
' taken in Load.
Imports SearchBackups.frmHaupt.enumKnotenTyp
Imports System.Management
Imports System.Threading
Imports Microsoft.Win32
Imports System.IO
Imports System.Globalization
Imports System.Data.SQLite
Imports Framework.License.License
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization


Partial Friend Class frmHaupt
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
#End Region

#Region "Methoden"
    ''' <summary>
    ''' Saves edits to the current medium, then rebuilds the tree and reopens the node that was
    ''' selected. The ID is read before lesenMedienEin runs, because Fill and Nodes.Clear replace
    ''' both the data behind the binding source and the tree.
    ''' </summary>
    Private Sub cmdDatenträgerÄndern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDatenträgerÄndern.Click
        MedienBindingSource.EndEdit()
        objCommon.objMedienTableAdapter.Update(Me.dsSearchBackups.Medien)

        Dim blnInhalt As Boolean
        Dim lngID As Long
        ' A value above -1 means a content node is selected, so the path is rebuilt through
        ' findeInhalt. Otherwise the binding source's current Medien row supplies the medium ID.
        If lngInhaltIDAktuell > -1 Then
            lngID = lngInhaltIDAktuell
            blnInhalt = True
        Else
            lngID = CType(MedienBindingSource.Current, DataRowView)("ID")
        End If

        lesenMedienEin()

        If blnInhalt Then
            findeInhalt(lngID)
        Else
            findeMedium(lngID)
        End If
    End Sub

    Private Sub cmdÄndern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdÄndern.Click
        ' Requires a selected node whose Tag holds an InhaltRow. The in-memory row and the
        ' database row are both updated; the database row is matched by the node's Name, which
        ' holds the content ID as a string.
        CType(Me.tvDatenträger.SelectedNode.Tag, dsSearchBackups.InhaltRow).Beschreibung = Me.txtBeschreibung.Text
        objCommon.objInhaltTableAdapter.UpdateBeschreibung(Me.txtBeschreibung.Text, Me.tvDatenträger.SelectedNode.Name)
    End Sub

    Private Sub cmdNeuenDatenträgerHinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNeuenDatenträgerHinzufügen.Click
        ' Hides the hint balloon that frmHaupt_Shown shows when there are no media, so it does not
        ' stay on screen behind the dialog.
        ToolTipHilfe.Hide(cmdNeuenDatenträgerHinzufügen)
        fügeNeuenDatenträgerHinzu()
    End Sub

    Private Sub cmdDateienOrdnerSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDateienOrdnerSuchen.Click
        sucheDateienOrdner()
    End Sub

    Private Sub fügeNeuenDatenträgerHinzu()
        ' The tree is rebuilt after the dialog closes, whatever the dialog result, so a newly
        ' added medium shows under its category.
        frmHinzufügen.ShowDialog()
        lesenMedienEin()
    End Sub

    Private Sub sucheDateienOrdner()
        ' Jumps to the chosen entry only when the search dialog returns OK; its InhaltID is then
        ' passed on to findeInhalt.
        If frmSuchen.ShowDialog = DialogResult.OK Then
            findeInhalt(frmSuchen.InhaltID)
        End If
    End Sub

    ''' <summary>
    ''' Builds the key path from the category down to the content node, then expands one level at a
    ''' time. Example: content 7 has parent 4, 4 has parent 2, and 2 has parent -1. The list becomes
    ''' [7,4,2]; the topmost content ID 2 is dropped, giving [7,4]; medium 10 and its category 3 are
    ''' added, giving [7,4,10,3]; reversing gives [3,10,4,7].
    ''' </summary>
    Private Sub findeInhalt(ByVal lngInhaltID As Long)
        Dim lngMediumID As Long = objCommon.objInhaltTableAdapter.ScalarMediumID(lngInhaltID)
        Dim lngEinzelneID As Long
        Dim lstEinzelneID As New List(Of Long)

        lstEinzelneID.Add(lngInhaltID)
        lngEinzelneID = objCommon.objInhaltTableAdapter.ScalarElternID(lngInhaltID)

        ' The walk stops at the first ID of -1 or less, so the last entry in the list is the
        ' topmost content item of the chain. If the item has no parent, that entry is the item
        ' itself.
        Do While lngEinzelneID > -1
            lstEinzelneID.Add(lngEinzelneID)
            lngEinzelneID = objCommon.objInhaltTableAdapter.ScalarElternID(lngEinzelneID)
        Loop
        ' Removes that topmost content ID so the medium node takes its place in the path. Without
        ' this step the path would look for a content node keyed by it directly below the medium
        ' node.
        lstEinzelneID.RemoveAt(lstEinzelneID.Count - 1)
        lstEinzelneID.Add(lngMediumID)
        lstEinzelneID.Add(objCommon.objMedienTableAdapter.ScalarBenutzerfeld1ID(lngMediumID))
        lstEinzelneID.Reverse()
        ' Nodes.Item(key) returns Nothing when no child has that key, so each Expand must make the
        ' next level's node available before the loop looks it up. Otherwise the following Expand
        ' call throws.
        Dim nodKategorie As TreeNode = tvDatenträger.Nodes.Item(lstEinzelneID(0).ToString)
        nodKategorie.Expand()
        For i As Integer = 1 To lstEinzelneID.Count - 1
            nodKategorie = nodKategorie.Nodes.Item(lstEinzelneID(i).ToString)
            nodKategorie.Expand()
        Next
    End Sub

    ''' <summary>
    ''' Expands the medium's category, found through its Benutzerfeld1 ID, and then the medium node
    ''' below it. Both are found by their IDs converted to strings, the same keys lesenMedienEin and
    ''' findeInhalt use.
    ''' </summary>
    Private Sub findeMedium(ByVal lngMediumID As Long)
        Dim nodKategorie As TreeNode
        Dim nodMedium As TreeNode

        nodKategorie = tvDatenträger.Nodes.Item(objCommon.objMedienTableAdapter.ScalarBenutzerfeld1ID(lngMediumID).ToString)
        nodKategorie.Expand()
        nodMedium = nodKategorie.Nodes.Item(lngMediumID.ToString)
        nodMedium.Expand()
    End Sub

    Private Sub frmHaupt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim blnErsterStart As Boolean
        Dim blnUpdate As Boolean

        ' The named mutex is requested as initially owned by the UI thread and is released in
        ' frmHaupt_FormClosed.
        objMutex = New System.Threading.Mutex(True, objCacheBDO.MUTEX)
        Me.Icon = My.Resources.SB

        ' A missing database file marks the first start: the template database shipped in the
        ' program folder is copied into place, and later steps seed defaults.
        If Not My.Computer.FileSystem.FileExists(objCommon.holePfadZurDB) Then
            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\SearchBackups.sqlite", objCommon.holePfadZurDB)
            blnErsterStart = True
        End If

        ' An XML file of customer data in the program folder is read once into the settings table
        ' and then deleted; a failed delete is ignored. blnUpdate then stops the first-start
        ' branch from writing the trial licence key over the imported key.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\CustomerData.xml") Then
            Dim structLizenzdaten As New structCustomerData
            Dim fsCustomerData As New System.IO.FileStream(My.Application.Info.DirectoryPath & "\CustomerData.xml", FileMode.Open, FileAccess.Read)
            Dim objSerialisierer As New System.Xml.Serialization.XmlSerializer(structLizenzdaten.GetType)
            structLizenzdaten = objSerialisierer.Deserialize(fsCustomerData)
            fsCustomerData.Close()
            ' Resolves decimal character references in the licensee name, for example "&#252;"
            ' becomes Chr(252). Each "&#" must be followed by a ";" and a decimal number;
            ' otherwise Substring or the conversion for Chr throws.
            Do While structLizenzdaten.strLicenseeName.Contains("&#")
                Dim intPositionNotationAnfang As Integer = structLizenzdaten.strLicenseeName.IndexOf("&#")
                Dim strNotation As String = structLizenzdaten.strLicenseeName.Substring(intPositionNotationAnfang + 2, structLizenzdaten.strLicenseeName.IndexOf(";", intPositionNotationAnfang) - intPositionNotationAnfang - 2)
                structLizenzdaten.strLicenseeName = structLizenzdaten.strLicenseeName.Replace("&#" & strNotation & ";", Chr(strNotation))
            Loop
            objCommon.objEinstellungenTableAdapter.UpdateLizenzdaten(structLizenzdaten.strCustomerID, structLizenzdaten.strLicenseeName, structLizenzdaten.strLicenseKey)
            Try : My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\CustomerData.xml") : Catch ex As Exception : End Try

            blnUpdate = True
        End If

        ' On first start without imported data, the licence fields are left empty and the trial
        ' key constant is stored. The default language is the installed UI language if it is "en"
        ' or "de"; any other language, such as "fr", falls back to "en".
        If blnErsterStart Then
            If Not blnUpdate Then
                objCommon.objEinstellungenTableAdapter.UpdateLizenzdaten(String.Empty, String.Empty, objCacheBDO.LIZENZSCHLÜSSEL_TESTLIZENZ)
            End If

            If CultureInfo.InstalledUICulture.TwoLetterISOLanguageName = "en" Or CultureInfo.InstalledUICulture.TwoLetterISOLanguageName = "de" Then
                objCommon.objEinstellungenTableAdapter.UpdateStandardSprache(CultureInfo.InstalledUICulture.TwoLetterISOLanguageName)
            Else
                objCommon.objEinstellungenTableAdapter.UpdateStandardSprache("en")
            End If

        End If

        ' Builds the path of the shared resource file that supplies every RDPicture image below.
        ' The language-specific path is set inside setzeSprache.
        objCacheBDO.PfadRessourceDatei = My.Application.Info.DirectoryPath & objCacheBDO.BACKSLASH & objCacheBDO.DATEINAME_RESOURCEDATEI & objCacheBDO.DATEIERWEITERUNG_RESOURCEDATEI
        ' Passing True for blnProgrammstart only computes the language resource path, without
        ' calling ändereSprache or writing the setting back. On first start this call also seeds
        ' the user-field lists, which must happen before lesenMedienEin so that categories exist.
        setzeSprache(objCommon.holeEinstellung("StandardSprache").ToString, True, blnErsterStart)

        objCommon.initialisiereHepHelpDLL()
        ' If licence initialisation fails, the application exits, and Exit Sub keeps the rest of
        ' Load from running.
        If Not objCommon.initialisiereLicenseDLL(blnErsterStart, False) Then
            Application.Exit()
            Exit Sub
        End If

        objCommon.initialisiereErrorReportDLL()
        objCommon.initialisiereUpdateDLL()

        If blnErsterStart Then
            ' On first start, the automatic-update setting is seeded from
            ' objCommon.beimStartPrüfen before it is read below.
            objCommon.objEinstellungenTableAdapter.UpdateAutomatischesUpdate(objCommon.beimStartPrüfen)
        End If
        ' AndAlso means the update check runs only when automatic update is enabled. A positive
        ' result sets blnUpdateStarten so that frmHaupt_FormClosed launches the update after the
        ' DLLs are closed.
        If CBool(objCommon.holeEinstellung("AutomatischesUpdate")) AndAlso objCommon.aufUpdatesPrüfen(False) Then
            blnUpdateStarten = True
            Application.Exit()
            Exit Sub
        Else
            ' Setting Checked can raise mnuAutomatischesUpdate_CheckedChanged, which writes the
            ' value just read back to the settings.
            Me.mnuAutomatischesUpdate.Checked = CBool(objCommon.holeEinstellung("AutomatischesUpdate"))
        End If

        ' The image list and its "Kategorie" key must exist before lesenMedienEin, which looks up
        ' that key for every category node.
        tvDatenträger.ImageList = New ImageList

        tvDatenträger.ImageList.Images.Add("Kategorie", objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1051))
        tvDatenträger.ImageList.Images.Add("Datenträger", objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1052))

        ladeBenutzerfeldBezeichnungen()

        lesenMedienEin()

        Me.mnuDatenImportieren.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1021)
        Me.mnuDatenbankOptimieren.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1002)
        Me.mnuEnde.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1033)
        Me.mnuDateienOrdnerSuchen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1009)
        Me.mnuDatenträgerSchnellsuche.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1010)
        Me.mnuDatenträgerHinzufügen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1005)
        Me.mnuDatenträgerinfosDrucken.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1004)
        Me.mnuDatenträgerinhaltDrucken.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1004)
        Me.mnuDatenträgerinhaltCSVExport.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1022)
        Me.mnuDatenträgerNeuEinlesen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1006)
        Me.mnuDatenträgerLöschen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)
        Me.mnuSprache.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1034)
        Me.mnuDeutsch.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 9001)
        Me.mnuEnglish.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 9002)
        Me.mnuUpdate.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1035)
        Me.mnuJetztPrüfen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1035)
        Me.mnuOptionen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1012)
        Me.mnuStatistik.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1013)
        Me.mnuInhalt.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1031)
        Me.mnuIndex.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1031)
        Me.mnuInfo.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1032)
        Me.mnuLizenzdatenÄndern.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 5901)
        Me.mnuVollversionBestellen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 5902)

        Me.cmdDateienOrdnerSuchen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1009)
        Me.cmdDatenträgerSchnellsuche.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1010)
        Me.cmdNeuenDatenträgerHinzufügen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1005)
        Me.cmdDatenträgerAktionAusführen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1011)
        Me.cmdDatenträgerÄndern.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1001)
        Me.cmdÄndern.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1001)

        ' blnGeladen is set only after the tree and images are ready, so Layout events raised
        ' earlier in Load are ignored by erstelleLayout.
        blnGeladen = True
        erstelleLayout()
    End Sub

    ''' <summary>
    ''' Loads every caption from the language resource file into the menus, buttons, labels and
    ''' tooltip. When blnProgrammstart is False the change comes from the menu: ändereSprache is
    ''' called first, and the choice is saved afterwards.
    ''' </summary>
    Private Sub setzeSprache(ByVal strSpracheID As String, ByVal blnProgrammstart As Boolean, ByVal blnErsterStart As Boolean)
        If blnProgrammstart Then
            objCacheBDO.PfadRessourceDateiSprache = My.Application.Info.DirectoryPath & objCacheBDO.BACKSLASH & objCacheBDO.DATEINAME_RESOURCEDATEI_SPRACHE & strSpracheID & objCacheBDO.DATEIERWEITERUNG_RESOURCEDATEI
        Else
            objCommon.ändereSprache(strSpracheID)
        End If

        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1)
        Me.mnuDatei.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 101)
        Me.mnuDatenImportieren.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 128)
        Me.mnuDatenbankOptimieren.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 129)
        Me.mnuEnde.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 102)
        Me.mnuSuchen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 103)
        Me.mnuDateienOrdnerSuchen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 104)
        Me.mnuDatenträgerSchnellsuche.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 105)
        Me.mnuAktion.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 106)
        Me.mnuDatenträgerHinzufügen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 107)
        Me.mnuDatenträgerinfosDrucken.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 108)
        Me.mnuDatenträgerinhaltDrucken.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 109)
        Me.mnuDatenträgerinhaltCSVExport.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 110)
        Me.mnuDatenträgerNeuEinlesen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 111)
        Me.mnuDatenträgerLöschen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 112)
        Me.mnuExtras.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 113)
        Me.mnuSprache.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 114)
        Me.mnuDeutsch.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 115)
        Me.mnuEnglish.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 116)
        Me.mnuUpdate.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 117)
        Me.mnuJetztPrüfen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 118)
        Me.mnuAutomatischesUpdate.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 119)
        Me.mnuOptionen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 120)
        Me.mnuStatistik.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 121)
        Me.mnuHilfe.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 122)
        Me.mnuInhalt.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 123)
        Me.mnuIndex.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 124)
        Me.mnuInfo.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 125)
        Me.mnuLizenzdatenÄndern.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 126)
        Me.mnuVollversionBestellen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 127)

        Me.cmdDateienOrdnerSuchen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 161)
        Me.cmdDatenträgerSchnellsuche.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 162)
        Me.cmdNeuenDatenträgerHinzufügen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 163)

        Me.grpInformationenZumDatenträger.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 165)
        Me.lblDatenträgerGrößeText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 166)
        Me.lblDatenträgerDateianzahlText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 167)
        Me.lblDatenträgerOrdneranzahlText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 168)
        Me.lblDatenträgerLabelText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 169)
        Me.lblDatenträgerSeriennummerText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 170)
        Me.lblDatenträgerDateisystemText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 171)
        Me.lblDatenträgerAktion.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 174)
        ' The action list is cleared and refilled with the five strings 175 to 179, and selection
        ' 0 is set again. A language change therefore resets the chosen action to the first entry.
        Me.cboDatenträgerAktion.Items.Clear()
        For i As Integer = 175 To 179
            Me.cboDatenträgerAktion.Items.Add(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, i))
        Next
        Me.cboDatenträgerAktion.SelectedIndex = 0
        Me.cmdDatenträgerAktionAusführen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 180)
        Me.lblDatenträgerWeitereDaten.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 181)
        Me.cmdDatenträgerÄndern.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 182)
        Me.lblDatenträgerBezeichnungText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 183)
        Me.lblDatenträgerBeschreibungText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 184)

        Me.grpInformationenZumOrdnerZurDatei.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 185)
        Me.lblGrößeText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 186)
        Me.lblDateianzahlText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 187)
        Me.lblDatumText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 188)
        Me.lblBeschreibungText.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 189)
        Me.cmdÄndern.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 190)

        ToolTipHilfe.SetToolTip(Me.cmdNeuenDatenträgerHinzufügen, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 291))

        ' First start only: the five user-field names are stored in the chosen language. The lists
        ' for fields 1, 2 and 3 get 6, 5 and 3 entries from the resource IDs 31–36, 41–45 and
        ' 51–53; field 1's entries become the tree's categories.
        If blnErsterStart Then
            objCommon.objEinstellungenTableAdapter.UpdateBenutzerfelder(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 30), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 40), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 50), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 61), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 62))
            For i As Integer = 31 To 36
                objCommon.objBenutzerfeld1TableAdapter.Insert(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, i))
            Next
            For i As Integer = 41 To 45
                objCommon.objBenutzerfeld2TableAdapter.Insert(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, i))
            Next
            For i As Integer = 51 To 53
                objCommon.objBenutzerfeld3TableAdapter.Insert(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, i))
            Next
        End If

        ' Only "de" and "en" change the check marks; any other ID leaves both items as they were.
        Select Case strSpracheID
            Case "de"
                Me.mnuDeutsch.Checked = True
                Me.mnuEnglish.Checked = False
            Case "en"
                Me.mnuDeutsch.Checked = False
                Me.mnuEnglish.Checked = True
        End Select

        ' Only a menu-driven change saves the language as the default and refreshes the licence
        ' information. At startup the language was already read from the settings.
        If Not blnProgrammstart Then
            objCommon.objEinstellungenTableAdapter.UpdateStandardSprache(strSpracheID)
            objCommon.holeLizenzinfo()
        End If
    End Sub

    ''' <summary>
    ''' Sizes the tree relative to the client area minus fixed margins, for example 1000×700 gives
    ''' 760×572. The zero-size check skips states such as a minimized window, where the subtraction
    ''' would give negative sizes.
    ''' </summary>
    Private Sub erstelleLayout()
        If blnGeladen And Me.DisplayRectangle.Width > 0 And Me.DisplayRectangle.Height > 0 Then
            tvDatenträger.Width = Me.DisplayRectangle.Width - 240
            tvDatenträger.Height = Me.DisplayRectangle.Height - 128
        End If
    End Sub

    Private Sub frmHaupt_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' When no media are catalogued yet, the add button's tooltip text is shown at once as a
        ' hint; cmdNeuenDatenträgerHinzufügen_Click hides it again.
        If CLng(objCommon.objMedienTableAdapter.ScalarCount) = 0 Then
            ToolTipHilfe.Show(ToolTipHilfe.GetToolTip(cmdNeuenDatenträgerHinzufügen), cmdNeuenDatenträgerHinzufügen)
        End If
    End Sub

    Private Sub frmHaupt_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        erstelleLayout()
    End Sub

    Private Sub frmHaupt_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Layout is suspended while the user drags the border and resumed at the end, so
        ' erstelleLayout runs once per resize instead of on every intermediate size.
        Me.SuspendLayout()
    End Sub

    Private Sub frmHaupt_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.ResumeLayout()
    End Sub

    Private Sub frmHaupt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The DLLs are closed in the reverse order of their initialisation in Load.
        objCommon.schließeUpdateDLL()
        objCommon.schließeErrorReportDLL()
        objCommon.schließeLicenseDLL()
        objCommon.schließeHepHelpDLL()

        ' Set by the startup update check or by mnuJetztPrüfen_Click; the update starts only after
        ' the helper DLLs are closed.
        If blnUpdateStarten Then
            objCommon.starteUpdate()
        End If

        ' Release errors are ignored. End then ends the process immediately, so nothing after this
        ' handler runs.
        Try : objMutex.ReleaseMutex() : Catch ex As Exception : End Try
        End
    End Sub

    ''' <summary>
    ''' Each label is the stored field name followed by the colon constant. This is called again
    ''' after the options dialog so renamed fields show at once.
    ''' </summary>
    Private Sub ladeBenutzerfeldBezeichnungen()
        lblDatenträgerBenutzerfeld1Text.Text = objCommon.holeEinstellung("Benutzerfeld1Name").ToString & objCacheBDO.DOPPELPUNKT
        lblDatenträgerBenutzerfeld2Text.Text = objCommon.holeEinstellung("Benutzerfeld2Name").ToString & objCacheBDO.DOPPELPUNKT
        lblDatenträgerBenutzerfeld3Text.Text = objCommon.holeEinstellung("Benutzerfeld3Name").ToString & objCacheBDO.DOPPELPUNKT
        lblDatenträgerBenutzerfeld4Text.Text = objCommon.holeEinstellung("Benutzerfeld4Name").ToString & objCacheBDO.DOPPELPUNKT
        lblDatenträgerBenutzerfeld5Text.Text = objCommon.holeEinstellung("Benutzerfeld5Name").ToString & objCacheBDO.DOPPELPUNKT
    End Sub

    ''' <summary>
    ''' Refills the three user-field lookup tables and Medien, then rebuilds only the top level of
    ''' the tree: one node per Benutzerfeld1 row, keyed by its ID as a string. All open and selected
    ''' nodes are lost, which is why callers reopen their target afterwards.
    ''' </summary>
    Private Sub lesenMedienEin()
        objCommon.objBenutzerfeld1TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld1)
        objCommon.objBenutzerfeld2TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld2)
        objCommon.objBenutzerfeld3TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld3)
        objCommon.objMedienTableAdapter.Fill(Me.dsSearchBackups.Medien)

        Me.tvDatenträger.Nodes.Clear()

        Dim nodKategorie As TreeNode
        For Each drwAktuell As dsSearchBackups.Benutzerfeld1Row In Me.dsSearchBackups.Benutzerfeld1.Rows
            nodKategorie = Me.tvDatenträger.Nodes.Add(drwAktuell.ID.ToString, drwAktuell.Auswahl)
            ' The empty child gives each category node an expand glyph even though no medium nodes
            ' are added here.
            nodKategorie.Nodes.Add(String.Empty)
            nodKategorie.ImageIndex = Me.tvDatenträger.ImageList.Images.IndexOfKey("Kategorie")
            nodKategorie.SelectedImageIndex = nodKategorie.ImageIndex
            ' Category nodes get enumKnotenTyp.Datenträger in Tag, while content nodes hold an
            ' InhaltRow there (see cmdÄndern_Click). Code that reads Tag must tell the two apart.
            nodKategorie.Tag = enumKnotenTyp.Datenträger
        Next
    End Sub

    Private Sub mnuDatenImportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenImportieren.Click
        importiereDaten()
    End Sub

    Private Sub mnuDatenbankOptimieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenbankOptimieren.Click
        optimiereDatenbank()
    End Sub

    Public Sub mnuEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnde.Click
        Me.Close()
    End Sub

    Public Sub mnuDateienOrdnerSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDateienOrdnerSuchen.Click
        sucheDateienOrdner()
    End Sub

    Public Sub mnuDatenträgerSchnellsuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenträgerSchnellsuche.Click
        öffneDatenträgerSchnellsuche()
    End Sub

    Public Sub mnuDatenträgerHinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenträgerHinzufügen.Click
        fügeNeuenDatenträgerHinzu()
    End Sub

    Private Sub mnuDatenträgerinfosDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenträgerinfosDrucken.Click
        druckeDatenträgerinfos()
    End Sub

    Private Sub mnuDatenträgerinhaltDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenträgerinhaltDrucken.Click
        druckeDatenträgerinhalt()
    End Sub

    Private Sub mnuDatenträgerinhaltCSVExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenträgerinhaltCSVExport.Click
        exportiereDatenträgerinhaltAlsCSV()
    End Sub

    Private Sub mnuDatenträgerNeuEinlesen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenträgerNeuEinlesen.Click
        leseDatenträgerNeuEin()
    End Sub

    Private Sub mnuDatenträgerLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDatenträgerLöschen.Click
        löscheDatenträger()
    End Sub

    Private Sub mnuDeutsch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeutsch.Click
        setzeSprache("de", False, False)
    End Sub

    Private Sub mnuEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnglish.Click
        setzeSprache("en", False, False)
    End Sub

    Private Sub mnuJetztPrüfen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJetztPrüfen.Click
        ' Passing True runs the check in interactive mode; a found update takes the same
        ' exit-then-update path as the startup check.
        If objCommon.aufUpdatesPrüfen(True) Then
            blnUpdateStarten = True
            Application.Exit()
        Else
        End If
    End Sub

    Private Sub mnuAutomatischesUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutomatischesUpdate.CheckedChanged
        objCommon.objEinstellungenTableAdapter.UpdateAutomatischesUpdate(Me.mnuAutomatischesUpdate.Checked)
    End Sub

    Public Sub mnuOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionen.Click
        ' After the dialog closes, labels and tree are reloaded from the settings and lookup
        ' tables so they reflect whatever the dialog stored.
        frmOptionen.ShowDialog()
        ladeBenutzerfeldBezeichnungen()
        lesenMedienEin()
    End Sub

    Public Sub mnuStatistik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStatistik.Click
        frmStatistik.ShowDialog()
    End Sub

    Public Sub mnuInhalt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInhalt.Click
        objCommon.öffneHilfe(String.Empty)
    End Sub
#End Region
End Class
