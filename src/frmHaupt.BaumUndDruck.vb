' Extends the main form with the Help and licence menu handlers, a lazily loaded tree of stored
' backup media, an information panel driven by the tree selection, and print previews of a
' medium's details and contents. The tree has three node levels. Top-level nodes are named by a
' Benutzerfeld1 ID and tagged Datenträger. Below them are medium nodes named by medium ID and
' tagged Medium. Below those are folder and file nodes named by Inhalt ID, whose Tag holds their
' InhaltRow. Deeper levels are filled only on first expansion, by replacing an empty placeholder
' child. Selecting a medium moves MedienBindingSource to it, and the contents print reads the
' medium from that binding position.
Option Explicit On

Imports System.IO
Imports SearchBackups.frmHaupt.enumKnotenTyp
Imports Framework

Partial Friend Class frmHaupt
    Inherits System.Windows.Forms.Form

#Region "deklarationen"


#End Region
#Region "Designer Code"

#End Region
#Region "Menü '?'"
    ''' <summary>
    ''' zeigt das Indexfenster der Hilfe an
    ''' </summary>
    Public Sub mnuIndex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuIndex.Click
        ' Opens the help at the "Index" entry.
        objCommon.öffneHilfe("Index")
    End Sub

    ''' <summary>
    ''' zeigt den Info-Dialog an
    ''' </summary>
    Public Sub mnuInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInfo.Click
        ' Shows the info form non-modally through its default instance.
        frmInfo.Show()
    End Sub

    ''' <summary>
    ''' Zeigt den Bestell-Dialog der Vollverision an
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuVollversionBestellen_Click(sender As Object, e As EventArgs) Handles mnuVollversionBestellen.Click
        ' The full-version dialog is titled with resource strings 5501 and 5502. Whatever it
        ' returns is passed with the configured default language to ändereLizenzdaten, which
        ' stores the licence data.
        objCommon.ändereLizenzdaten(objCacheBDO.Lizenz.showFullVersionDialog( _
        objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5501), _
        objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5502), _
        objCacheBDO.Adressdaten, _
        objCacheBDO.ONLINE_BESTELL_URL, _
        objCacheBDO.MUTEX), _
        objCommon.holeEinstellung("StandardSprache").ToString)
    End Sub

    ''' <summary>
    ''' Ändert die Lizenzdaten
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuLizenzdatenÄndern_Click(sender As Object, e As EventArgs) Handles mnuLizenzdatenÄndern.Click
        ' In module-activated licence mode, the registration dialog is prefilled with the stored
        ' customer number, licensee name and key. Otherwise it opens empty. Both branches hand the
        ' dialog's result to ändereLizenzdaten.
        If objCacheBDO.Lizenz.getLicenseMode = License.LicenseMode.MODUL_ACTIVATED_LICENSE Then
            Dim objCustomerData As License.License.structCustomerData
            objCustomerData.strCustomerID = objCommon.holeEinstellung("Kundennummer").ToString
            objCustomerData.strLicenseeName = objCommon.holeEinstellung("Lizenzname").ToString
            objCustomerData.strLicenseKey = objCommon.holeEinstellung("Lizenzschlüssel").ToString
            objCommon.ändereLizenzdaten( _
            objCacheBDO.Lizenz.showRegistrationDialog(objCustomerData), _
            objCommon.holeEinstellung("StandardSprache").ToString)
        Else
            objCommon.ändereLizenzdaten(objCacheBDO.Lizenz.showRegistrationDialog, objCommon.holeEinstellung("StandardSprache").ToString)
        End If
    End Sub
#End Region
#Region "Treeview Datenträger"
    ''' <summary>
    ''' Fügt dem Treeview Objektknoten hinzu
    ''' </summary>
    ''' <param name="objNode">Überknoten</param>
    ''' <param name="lngMediumID">ID des Mediums</param>
    ''' <param name="lngInhaltID">ID des Inhaltes, dessen Kindknoten geholt werden sollen</param>
    Private Sub aktualisiereNode(ByVal objNode As TreeNode, ByVal lngMediumID As Long, ByVal lngInhaltID As Long)
        ' Loads the direct children of one Inhalt entry and appends them under objNode. Each child
        ' node is keyed by its row ID as a string, so later handlers can read the ID back from
        ' Node.Name. Its Tag holds the row itself, which is how the other handlers recognise
        ' folder and file nodes.
        Dim objTreeNode As TreeNode
        Dim dtInhalt As dsSearchBackups.InhaltDataTable
        Dim drInhalt As dsSearchBackups.InhaltRow
        Dim strIcon As String

        'Datenbankdaten abfragen
        dtInhalt = objCommon.objInhaltTableAdapter.GetDataByElternID(lngMediumID, lngInhaltID)

        'Knoten durch iterieren und hinzufügen
        For Each drInhalt In dtInhalt.Rows
            'Knoten hinzufügen
            objTreeNode = objNode.Nodes.Add(drInhalt.ID.ToString, drInhalt.Name)

            'überprüfen ob es ein Ordner ist
            If drInhalt.Ordner Then
                ' Folders get the closed-folder icon and an empty placeholder child. The
                ' placeholder makes the expand button appear, and BeforeExpand swaps it for the
                ' real contents.
                strIcon = "VerzeichnisGeschlossen"
                'Icons hinzufügen
                If Not tvDatenträger.ImageList.Images.ContainsKey(strIcon) Then
                    ' Icons are cached in the tree's ImageList by key, so the system folder icon
                    ' is fetched only once.
                    tvDatenträger.ImageList.Images.Add(strIcon, objFileImageIndex.GetFolderIcon(False))
                End If

                'Plusknöpf ehinzufügen
                objTreeNode.Nodes.Add(String.Empty)
            Else
                'der Key des Index ist die Erweiterung
                strIcon = Path.GetExtension(drInhalt.Name)
                ' Files use their extension as the image key, e.g. "report.pdf" gives ".pdf". All
                ' files of one extension then share a single fetched icon, and files without an
                ' extension share the "KeineErweiterung" entry.
                If strIcon.Length = 0 Then
                    'Datei ohne Erweiterung
                    strIcon = "KeineErweiterung"
                End If

                'Iconimage zum index hinzufügen
                If Not tvDatenträger.ImageList.Images.ContainsKey(strIcon) Then
                    ' The icon is looked up from the file name only the first time its extension
                    ' is seen.
                    tvDatenträger.ImageList.Images.Add(strIcon, objFileImageIndex.GetIconImage(drInhalt.Name))
                End If
            End If
            'Icons dem Knoten aufzeichnen
            objTreeNode.ImageIndex = tvDatenträger.ImageList.Images.IndexOfKey(strIcon)
            ' The same index is used for the selected state, so the icon does not change when the
            ' node is selected.
            objTreeNode.SelectedImageIndex = objTreeNode.ImageIndex

            'hängt den Datensatz an Knoten an
            objTreeNode.Tag = drInhalt
        Next
    End Sub

    ''' <summary>
    ''' Aktualisiert die Kindknoten
    ''' </summary>
    Private Sub tvDatenträger_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvDatenträger.BeforeExpand
        ' Loading happens only while the first child is still the unnamed placeholder. Real
        ' children are named by their IDs, so a node that was already filled is not queried again
        ' on later expansions.
        If e.Action = TreeViewAction.Expand And e.Node.Nodes(0).Name = String.Empty Then
            Dim drInhalt As dsSearchBackups.InhaltRow
            Dim enknotenTyp As enumKnotenTyp
            Dim objTreeNode As TreeNode
            Dim dtMedium As dsSearchBackups.MedienDataTable
            Dim drMedium As dsSearchBackups.MedienRow
            Dim lngInhaltID As Long
            Dim dtInhalt As dsSearchBackups.InhaltDataTable

            ' The wait cursor is set and DoEvents is called so the cursor is repainted before the
            ' database query blocks the UI thread.
            Application.UseWaitCursor = True
            Application.DoEvents()
            'Ersetzt den Platzhalterknoten durch die rwclichen Kinder
            e.Node.Nodes.RemoveAt(0)

            'wählt den richtigen Knotentyp heraus
            'Datenträger Umstand macht die Sache leider ein wenig komplizierrt
            drInhalt = Nothing
            ' The node type is found by trying to assign Tag to an InhaltRow. Folder and file
            ' nodes hold a row, so the assignment works and the type is OrdnerDatei. Datenträger
            ' and Medium nodes hold an enum value, so the conversion throws and the catch reads
            ' Tag as enumKnotenTyp instead.
            Try
                drInhalt = e.Node.Tag
                enknotenTyp = OrdnerDatei
            Catch ex As Exception
                enknotenTyp = e.Node.Tag
            End Try
            Select Case enknotenTyp
                ' A top-level node's Name is a Benutzerfeld1 ID, so its children are all media
                ' carrying that ID. Each medium node is named by its medium ID, gets a
                ' placeholder, and is tagged Medium.
                Case enumKnotenTyp.Datenträger
                    'füllt den Datenträgerknoten mit Medium / Datenträger-Knoten
                    'Datenbankdaten abfragen
                    dtMedium = objCommon.objMedienTableAdapter.GetDataByBenutzerfeld1ID(e.Node.Name)

                    'Knoten durchiterieren und hinzufügen
                    For Each drMedium In dtMedium.Rows
                        'Knoten hinzufügen
                        objTreeNode = e.Node.Nodes.Add(drMedium.ID.ToString, drMedium.Bezeichnung)

                        'Plusknöpf ehinzufügen
                        objTreeNode.Nodes.Add(String.Empty)

                        'Icons dem Knoten aufzeichnen
                        objTreeNode.ImageIndex = tvDatenträger.ImageList.Images.IndexOfKey("Datenträger")
                        objTreeNode.SelectedImageIndex = objTreeNode.ImageIndex

                        'hängt den Knotentypen an an
                        objTreeNode.Tag = enumKnotenTyp.Medium
                    Next
                ' A medium node's Name is the medium ID. Querying with parent -1 returns the
                ' medium's top entry, and the first returned row's ID becomes the parent whose
                ' children are listed.
                Case enumKnotenTyp.Medium
                    'nötige Informationen holen
                    dtInhalt = objCommon.objInhaltTableAdapter.GetDataByElternID(e.Node.Name, -1)
                    ' For example, if medium 7 has a top entry with ID 120, then the entries whose
                    ' parent is 120 become the first visible level under the medium node.
                    lngInhaltID = dtInhalt(0).ID

                    'füllt das Medium / Datenträger mit dem Grundverzeichnis
                    aktualisiereNode(e.Node, e.Node.Name, lngInhaltID)
                ' For a folder, the medium ID comes from the row in Tag and the parent ID from the
                ' node's Name.
                Case enumKnotenTyp.OrdnerDatei
                    'füllt den Ordner / Datei Knoten mit Dateien & Ordner
                    aktualisiereNode(e.Node, drInhalt.MediumID, e.Node.Name)
            End Select
            ' Reached only after one of the branches finished without throwing.
            Application.UseWaitCursor = False
        End If
    End Sub

    ''' <summary>
    ''' Setzt das Symbol auf nach dem Aufdröseln auf Ordner-Offen
    ''' </summary>
    Private Sub tvDatenträger_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvDatenträger.AfterExpand
        ' Refreshes the info panel for the expanded node and switches folder nodes that now have
        ' children to the open-folder icon.
        Dim drInhalt As dsSearchBackups.InhaltRow
        Dim enknotenTyp As enumKnotenTyp
        Dim strIcon As String

        'Informationen aktualisieren
        aktualisiereInformationen(e.Node)

        'wählt den richtigen Knotentyp heraus
        'Datenträger Umstand macht die Sache leider ein wenig komplizierrt
        drInhalt = Nothing
        ' Same Tag test as in BeforeExpand: a successful assignment means the node is a folder or
        ' file.
        Try
            drInhalt = e.Node.Tag
            enknotenTyp = OrdnerDatei
        Catch ex As Exception
            enknotenTyp = e.Node.Tag
        End Try

        'überprüfen ob es ein Ordner ist
        If enknotenTyp = OrdnerDatei Then
            ' A folder that turned out to be empty has no children left once its placeholder is
            ' removed, so it keeps the closed icon.
            If e.Node.Nodes.Count > 0 Then
                'es ist ein Ordner mit Inhalt
                strIcon = "VerzeichnisOffen"

                'Icons hinzufügen
                If Not tvDatenträger.ImageList.Images.ContainsKey(strIcon) Then
                    ' The open-folder icon is added to the ImageList the first time it is needed.
                    tvDatenträger.ImageList.Images.Add(strIcon, objFileImageIndex.GetFolderIcon(True))
                End If

                'Icons dem Knoten aufzeichnen
                e.Node.ImageIndex = tvDatenträger.ImageList.Images.IndexOfKey(strIcon)
                ' The selected icon follows the normal icon so that both states look alike.
                e.Node.SelectedImageIndex = e.Node.ImageIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Aktualisiert die Informationen aller Datenträgerinformationen
    ''' </summary>
    Private Sub tvDatenträger_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvDatenträger.AfterSelect
        'Informationen aktualisieren
        aktualisiereInformationen(e.Node)
    End Sub

    ''' <summary>
    ''' Aktualisiert das Symnbol auf Geschlossener Ordner
    ''' </summary>
    Private Sub tvDatenträger_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvDatenträger.AfterCollapse
        ' Switches a collapsed folder back to the closed icon.
        Dim drInhalt As dsSearchBackups.InhaltRow
        Dim enknotenTyp As enumKnotenTyp

        'wählt den richtigen Knotentyp heraus
        'Datenträger Umstand macht die Sache leider ein wenig komplizierrt
        drInhalt = Nothing
        ' Only folder and file nodes pass the assignment here. Medium and top-level nodes keep
        ' their icons.
        Try
            drInhalt = e.Node.Tag
            enknotenTyp = OrdnerDatei
        Catch ex As Exception
            enknotenTyp = e.Node.Tag
        End Try

        'überprüfen ob es ein Ordner ist
        If enknotenTyp = OrdnerDatei Then
            'Icons dem Knoten aufzeichnen
            e.Node.ImageIndex = tvDatenträger.ImageList.Images.IndexOfKey("VerzeichnisGeschlossen")
            ' The "VerzeichnisGeschlossen" key is already in the ImageList, because
            ' aktualisiereNode adds it whenever it creates a folder node, and only such nodes
            ' reach this branch.
            e.Node.SelectedImageIndex = e.Node.ImageIndex
        End If
    End Sub
#End Region
#Region "Informationen"
    ''' <summary>
    ''' Aktualisiert alle Informationen bezüglich des ausgewählten Knotens
    ''' </summary>
    ''' <param name="objNode">Aktualisierender Knoten</param>
    Private Sub aktualisiereInformationen(ByVal objNode As TreeNode)
        ' Adjusts the panels, the menus and lngInhaltIDAktuell to the type of the given node. A
        ' top-level node disables both info groups and every medium menu entry. A medium node
        ' enables the medium group and its menus and moves the binding source to it. A folder or
        ' file node fills the size, count, date and description fields.
        Dim drInhalt As dsSearchBackups.InhaltRow
        Dim enknotenTyp As enumKnotenTyp

        'wählt den richtigen Knotentyp heraus
        'Datenträger Umstand macht die Sache leider ein wenig komplizierrt
        drInhalt = Nothing
        ' Same Tag test as in the expand handlers. drInhalt stays Nothing unless the node is a
        ' folder or file.
        Try
            drInhalt = objNode.Tag
            enknotenTyp = OrdnerDatei
        Catch ex As Exception
            enknotenTyp = objNode.Tag
        End Try

        ' Reset first, so the current Inhalt ID stays -1 unless a folder or file node is selected.
        lngInhaltIDAktuell = -1

        'einstellungen des gui neu anpassen
        Select Case enknotenTyp
            Case enumKnotenTyp.Datenträger
                'Know-How Gruppieren deaktivieren & Buttons deaktivieren
                grpInformationenZumDatenträger.Enabled = False
                mnuDatenträgerinfosDrucken.Enabled = False
                mnuDatenträgerinhaltDrucken.Enabled = False
                mnuDatenträgerinhaltCSVExport.Enabled = False
                mnuDatenträgerNeuEinlesen.Enabled = False
                mnuDatenträgerLöschen.Enabled = False
                'Verzeichnisspezifische Informationen deaktivieren
                grpInformationenZumOrdnerZurDatei.Enabled = False
            Case enumKnotenTyp.Medium
                'Wenn nötig Know-How Gruppieren deaktivieren & Buttons freischalten
                grpInformationenZumDatenträger.Enabled = True
                mnuDatenträgerinfosDrucken.Enabled = True
                mnuDatenträgerinhaltDrucken.Enabled = True
                mnuDatenträgerinhaltCSVExport.Enabled = True
                mnuDatenträgerNeuEinlesen.Enabled = True
                mnuDatenträgerLöschen.Enabled = True
                'Verzeichnisspepzifische Informationen deaktivieren
                grpInformationenZumOrdnerZurDatei.Enabled = False

                'Neues Medium auswählen
                MedienBindingSource.Position = MedienBindingSource.Find("ID", objNode.Name)
            Case enumKnotenTyp.OrdnerDatei
                'Verzeichnisspezifische Informationen freischalten
                grpInformationenZumOrdnerZurDatei.Enabled = True

                'lngInhaltID übertragen
                lngInhaltIDAktuell = objNode.Name

                'ändern der Standardinfos
                'Größe
                If drInhalt.Ordner Then
                    'Ordner
                    Try
                        ' For a folder, the size is the summed file size returned by the adapter
                        ' query for that folder ID, formatted with group separators, e.g. 1234567
                        ' prints as "1,234,567" under an English culture. Any failure of the query
                        ' or of the decimal conversion shows "0".
                        lblGröße.Text = CDec(objCommon.objInhaltTableAdapter.ScalarOrdnerSumDateigroesse(objNode.Name)).ToString("N0")
                    Catch ex As Exception
                        lblGröße.Text = "0"
                    End Try
                Else
                    'Datei
                    lblGröße.Text = CType(objNode.Tag, dsSearchBackups.InhaltRow).Dateigroesse.ToString("N0")
                End If

                'Dateianzahl
                If drInhalt.Ordner Then
                    'Ordner
                    Try
                        ' The file count for a folder comes from the adapter's count query. A
                        ' failure shows "0", and a file shows "-" instead of a count.
                        lblDateianzahl.Text = CDec(objCommon.objInhaltTableAdapter.ScalarOrdnerCountDateien(objNode.Name)).ToString("N0")
                    Catch ex As Exception
                        lblDateianzahl.Text = "0"
                    End Try
                Else
                    'Datei
                    lblDateianzahl.Text = "-"
                End If

                'Datum
                Try
                    ' The timestamp is shown as short date plus long time. If reading the date
                    ' from the row throws, "-" is shown.
                    lblDatum.Text = CType(objNode.Tag, dsSearchBackups.InhaltRow).Datum.ToShortDateString & " " & CType(objNode.Tag, dsSearchBackups.InhaltRow).Datum.ToLongTimeString
                Catch ex As Exception
                    lblDatum.Text = "-"
                End Try

                ' The description is read from the row held in the node's Tag.
                txtBeschreibung.Text = CType(objNode.Tag, dsSearchBackups.InhaltRow).Beschreibung
        End Select
    End Sub
#End Region
#Region "Datenträgerverwaltung"
    ''' <summary>
    ''' Öffnet die Datenträgerschnellsuche
    ''' </summary>
    Private Sub cmdDatenträgerSchnellsuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDatenträgerSchnellsuche.Click
        öffneDatenträgerSchnellsuche()
    End Sub

    ''' <summary>
    ''' Führt die Datenträgeraktion aus
    ''' </summary>
    Private Sub cmdDatenträgerAktionAusführen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDatenträgerAktionAusführen.Click
        ' The combo index chooses the action in list order: 0 prints the info, 1 prints the
        ' contents, 2 exports CSV, 3 re-reads the medium and 4 deletes it. Any other index,
        ' including -1 when nothing is selected, does nothing.
        Select Case cboDatenträgerAktion.SelectedIndex
            Case 0
                druckeDatenträgerinfos()
            Case 1
                druckeDatenträgerinhalt()
            Case 2
                exportiereDatenträgerinhaltAlsCSV()
            Case 3
                leseDatenträgerNeuEin()
            Case 4
                löscheDatenträger()
        End Select
    End Sub

    ''' <summary>
    ''' Öffnet die Datenträgerschnellsuche
    ''' </summary>
    Private Sub öffneDatenträgerSchnellsuche()
        ' Opens the quick search modally. On OK with a medium chosen, it expands the path to that
        ' medium in the tree.
        Dim objfrmSchnellsuche As frmSchnellsuche = New frmSchnellsuche

        ' Nothing happens unless the dialog returns OK and a list entry is selected.
        If objfrmSchnellsuche.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If objfrmSchnellsuche.lstDatenträger.SelectedIndex > -1 Then
                ' SelectedValue of the list is used as the medium ID.
                Dim lngMedienID As Long = objfrmSchnellsuche.lstDatenträger.SelectedValue
                Dim lngBenutzerfeldID As Long

                'Benutzerfeld1ID finden
                lngBenutzerfeldID = dsSearchBackups.Medien.FindByID(lngMedienID).Benutzerfeld1ID

                'Finden und öffnen des Treeview knoten
                tvDatenträger.Nodes(lngBenutzerfeldID.ToString).Expand()
                ' The medium node can be found by name only after the previous line has expanded
                ' its parent, because that expansion runs BeforeExpand, which creates the medium
                ' nodes.
                tvDatenträger.Nodes(lngBenutzerfeldID.ToString).Nodes(lngMedienID.ToString).Expand()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Druckt die Datenträgerinfos aus
    ''' </summary>
    Private Sub druckeDatenträgerinfos()
        'Variable
        Dim lngZeile As Integer
        ' Builds a two-column table of the selected medium's details in a new print preview
        ' window. The values are copied from the labels and inputs the form currently shows.
        Dim lngZeilenhöhe As Integer
        Dim objfrmDruckansicht As frmDruckansicht
        Dim objtmpDefaultColor As Color
        Dim objGraphics As Graphics

        ' The preview form is shown and DoEvents is called so it appears before the table is
        ' built.
        Application.UseWaitCursor = True

        objfrmDruckansicht = New frmDruckansicht
        objfrmDruckansicht.Show()
        Application.DoEvents()

        ' A Graphics object for this form is created only to measure text, and disposed right
        ' after.
        objGraphics = Graphics.FromHwnd(Me.Handle)
        'Anmerkung das ergebniss könnte auch immer 1 sein
        lngZeilenhöhe = CInt(Math.Ceiling(objGraphics.MeasureString(objCacheBDO.NULL, objCacheBDO.FontFett).Height)) + 1
        objGraphics.Dispose()

        With objfrmDruckansicht.ustDruckansicht
            .LicenseKey = objCacheBDO.LIZENZSCHLÜSSEL_USER_TABLE
            .BackColor = Color.White
            'Alle Werte zurrückstezen
            .clear()
            .GridLines = False

            'Alle Formate festlegen
            'Fett
            Dim objTemp As Framework.UserControls.UserTable.structField = .GlobalDefaultValue
            ' The global default format is copied, changed to bold, top-left aligned, and written
            ' back. The struct is edited as a copy and only takes effect through this
            ' reassignment.
            objTemp.Text.Font = objCacheBDO.FontFett
            objTemp.Text.TextFormat = New Drawing.StringFormat
            objTemp.Text.TextFormat.Alignment = StringAlignment.Near
            objTemp.Text.TextFormat.LineAlignment = StringAlignment.Near
            .GlobalDefaultValue = objTemp

            'Header (190113a)=Datenträgerinformationen
            .addFirstCell(250, lngZeilenhöhe)
            ' A single 250-wide cell receives the heading from resource string 201.
            .ValueText(0, 0) = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 201)
            ' Set to True after the heading, and reset to False only after the last value row is
            ' written.
            .NoControlUpdate = True

            'Inhalt
            'Normal
            .GridLines = True
            ' The table is cleared again and rebuilt with grid lines, a normal-weight font and
            ' vertically centred text for the value rows.
            .clear()
            .GridColor = Color.Black
            objTemp = .GlobalDefaultValue
            objTemp.Text.Font = objCacheBDO.FontNormal
            objTemp.Text.Color = Color.Black
            objTemp.Text.TextFormat = New Drawing.StringFormat
            objTemp.Text.TextFormat.Alignment = StringAlignment.Near
            objTemp.Text.TextFormat.LineAlignment = StringAlignment.Center
            .GlobalDefaultValue = objTemp
            ' The rows take their default formatting with the row-level priority.
            .DefaultValuePriority = Framework.UserControls.UserTable.enumDefaultValuePriority.Row

            'Hintergrundfarbe der Zeilenüberschrift
            objtmpDefaultColor = Color.FromArgb(230, 255, 230)
            'Bezeichnung
            .addFirstCell(200, lngZeilenhöhe)
            'Daten sollen Fett dargestellt werden
            objTemp = .DefaultColumnValue(0)
            ' Column 0 (width 200) holds the captions in bold on a light green background.
            objTemp.Backcolor = objtmpDefaultColor
            objTemp.Text.Color = Color.Black
            objTemp.Text.Font = objCacheBDO.FontFett
            .DefaultColumnValue(0) = objTemp
            'Inhalt
            .addColumn(500)
            'Standard Formatierung
            objTemp = .DefaultColumnValue(1)
            ' Column 1 (width 500) holds the values in the normal font on the same background.
            objTemp.Backcolor = objtmpDefaultColor
            objTemp.Text.Color = Color.Black
            .DefaultColumnValue(1) = objTemp

            'Bezeichnung, Wert
            .ValueText(0, lngZeile) = lblDatenträgerBezeichnungText.Text
            .ValueText(1, lngZeile) = txtDatenträgerBezeichnung.Text

            'Benutzerfeld 1, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerBenutzerfeld1Text.Text
            ' Benutzerfeld 1 to 3 are read from combo boxes and 4 and 5 from text boxes, each as
            ' currently displayed.
            .ValueText(1, lngZeile) = cboDatenträgerBenutzerfeld1.Text

            'Benutzerfeld 2, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerBenutzerfeld2Text.Text
            .ValueText(1, lngZeile) = cboDatenträgerBenutzerfeld2.Text

            'Benutzerfeld 3, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerBenutzerfeld3Text.Text
            .ValueText(1, lngZeile) = cboDatenträgerBenutzerfeld3.Text

            'Benutzerfeld 4, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerBenutzerfeld4Text.Text
            .ValueText(1, lngZeile) = txtDatenträgerBenutzerfeld4.Text

            'Benutzerfeld 5, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerBenutzerfeld5Text.Text
            .ValueText(1, lngZeile) = txtDatenträgerBenutzerfeld5.Text

            'Beschreibung, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerBeschreibungText.Text
            .ValueText(1, lngZeile) = txtDatenträgerBeschreibung.Text

            'Größe, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerGrößeText.Text
            ' Size, file count and folder count are copied as the label text already shown on the
            ' form, so no new query is run.
            .ValueText(1, lngZeile) = lblDatenträgerGröße.Text

            'Dateianzahl, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerDateianzahlText.Text
            .ValueText(1, lngZeile) = lblDatenträgerDateianzahl.Text

            'Ordneranzahl, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerOrdneranzahlText.Text
            .ValueText(1, lngZeile) = lblDatenträgerOrdneranzahl.Text

            'Label, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerLabelText.Text
            ' The last four rows, from Ordneranzahl to Dateisystem, complete 13 rows, indices 0 to
            ' 12.
            .ValueText(1, lngZeile) = lblDatenträgerLabel.Text

            'Seriennummer, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerSeriennummerText.Text
            .ValueText(1, lngZeile) = lblDatenträgerSeriennummer.Text

            'Dateisystem, Wert
            lngZeile = .addRow(lngZeilenhöhe)
            .ValueText(0, lngZeile) = lblDatenträgerDateisystemText.Text
            .ValueText(1, lngZeile) = lblDatenträgerDateisystem.Text

            ' Set back to False once all rows are written.
            .NoControlUpdate = False
        End With

        ' The wait cursor is cleared after the table is filled.
        Application.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Druckt den Datenträgerinhalt aus
    ''' </summary>
    Private Sub druckeDatenträgerinhalt()
        'Variable
        Dim dtInhalt As dsSearchBackups.InhaltDataTable
        ' Lists every Inhalt entry of the medium at MedienBindingSource.Current in a new print
        ' preview window. It uses the same heading setup as druckeDatenträgerinfos, then a
        ' four-column table of path, size, date and description.
        Dim drInhalt As dsSearchBackups.InhaltRow
        Dim lngZeile As Integer
        Dim lngZeilenhöhe As Integer
        Dim objfrmDruckansicht As frmDruckansicht
        Dim objtmpDefaultColor As Color
        Dim objGraphics As Graphics

        ' The preview window is shown and DoEvents is called before the table is filled.
        Application.UseWaitCursor = True

        objfrmDruckansicht = New frmDruckansicht
        objfrmDruckansicht.Show()
        Application.DoEvents()

        objGraphics = Graphics.FromHwnd(Me.Handle)
        'Anmerkung das ergebniss könnte auch immer 1 sein
        lngZeilenhöhe = CInt(Math.Ceiling(objGraphics.MeasureString(objCacheBDO.NULL, objCacheBDO.FontFett).Height)) + 1
        objGraphics.Dispose()

        With objfrmDruckansicht.ustDruckansicht
            .LicenseKey = objCacheBDO.LIZENZSCHLÜSSEL_USER_TABLE
            .BackColor = Color.White
            'Alle Werte zurrückstezen
            .clear()
            .GridLines = False

            'Alle Formate festlegen
            'Fett
            Dim objTemp As Framework.UserControls.UserTable.structField = .GlobalDefaultValue
            ' The heading is formatted bold and top-left aligned by writing the copied struct
            ' back.
            objTemp.Text.Font = objCacheBDO.FontFett
            objTemp.Text.TextFormat = New Drawing.StringFormat
            objTemp.Text.TextFormat.Alignment = StringAlignment.Near
            objTemp.Text.TextFormat.LineAlignment = StringAlignment.Near
            .GlobalDefaultValue = objTemp

            'Header (190113a)=Datenträgerinformationen
            .addFirstCell(250, lngZeilenhöhe)
            ' The heading text is resource string 201.
            .ValueText(0, 0) = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 201)
            .NoControlUpdate = True

            'Inhalt
            'Table Settings
            'Normal
            .GridLines = True
            .clear()
            ' StaticRowCount is set to 1. Row 0 receives the column titles from resource strings
            ' 202 to 205.
            .StaticRowCount = 1
            .GridColor = Color.Black
            objTemp = .GlobalDefaultValue
            objTemp.Text.Font = objCacheBDO.FontNormal
            objTemp.Text.Color = Color.Black
            objTemp.Text.TextFormat = New Drawing.StringFormat
            objTemp.Text.TextFormat.Alignment = StringAlignment.Near
            objTemp.Text.TextFormat.LineAlignment = StringAlignment.Center
            .GlobalDefaultValue = objTemp
            ' The remaining cells take their defaults with the row-level priority.
            .DefaultValuePriority = Framework.UserControls.UserTable.enumDefaultValuePriority.Row

            'Hintergrundfarbe der Zeilenüberschrift
            objtmpDefaultColor = Color.FromArgb(230, 255, 230)
            'Pfad
            .addFirstCell(450, lngZeilenhöhe)
            'Standard Formatierung
            objTemp = .DefaultColumnValue(0)
            ' Column 0 (width 450) is the path, on a light green background.
            objTemp.Backcolor = objtmpDefaultColor
            objTemp.Text.Color = Color.Black
            .DefaultColumnValue(0) = objTemp
            .ValueText(0, 0) = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 202)
            'Größe
            .addColumn(80)
            'Standard Formatierung
            objTemp = .DefaultColumnValue(1)
            objTemp.Backcolor = objtmpDefaultColor
            objTemp.Text.Color = Color.Black
            objTemp.Text.TextFormat = New Drawing.StringFormat
            ' Column 1 (width 80) is the size, right-aligned so that the digits line up.
            objTemp.Text.TextFormat.Alignment = StringAlignment.Far
            objTemp.Text.TextFormat.LineAlignment = StringAlignment.Center
            .DefaultColumnValue(1) = objTemp
            .ValueText(1, 0) = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 203)
            'Dateidatum
            .addColumn(110)
            'Standard Formatierung
            objTemp = .DefaultColumnValue(2)
            ' Column 2 (width 110) is the file date.
            objTemp.Backcolor = objtmpDefaultColor
            objTemp.Text.Color = Color.Black
            .DefaultColumnValue(2) = objTemp
            .ValueText(2, 0) = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 204)
            'Beschreibung
            .addColumn(80)
            'Standard Formatierung
            objTemp = .DefaultColumnValue(3)
            ' Column 3 (width 80) is the description.
            objTemp.Backcolor = objtmpDefaultColor
            objTemp.Text.Color = Color.Black
            .DefaultColumnValue(3) = objTemp
            .ValueText(3, 0) = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 205)

            'Device & Format
            objTemp = .DefaultRowValue(0)
            ' Row 0 gets a light blue background, set through the row default, to set the titles
            ' apart.
            objTemp.Backcolor = Color.FromArgb(230, 230, 255)
            objTemp.Text.Color = Color.Black
            .DefaultRowValue(0) = objTemp

            '"werden angehängt
            dtInhalt = objCommon.objInhaltTableAdapter.GetDataByMediumID(CLng(CType(MedienBindingSource.Current, System.Data.DataRowView)("ID")))

            ' The medium ID is read from the current binding row, which aktualisiereInformationen
            ' set when the medium node was selected.
            For Each drInhalt In dtInhalt.Rows
                ' addRow returns the index of the new row, so the first entry lands in row 1 below
                ' the titles.
                lngZeile = .addRow(lngZeilenhöhe)

                'Pfad
                .ValueText(0, lngZeile) = If(drInhalt.Ordner, drInhalt.Ordnerpfad, drInhalt.Ordnerpfad & drInhalt.Name)

                'Größe
                If drInhalt.Dateigroesse > -1 Then
                    ' A negative size such as -1 prints "-". Sizes of 0 and above print with group
                    ' separators.
                    .ValueText(1, lngZeile) = drInhalt.Dateigroesse.ToString("N0")
                Else
                    .ValueText(1, lngZeile) = "-"
                End If

                'Dateidatum
                .ValueText(2, lngZeile) = drInhalt.Datum.ToShortDateString & " " & drInhalt.Datum.ToLongTimeString

                'Beschreibung
                .ValueText(3, lngZeile) = drInhalt.Beschreibung
            Next

            ' Set back to False once all entries are written.
            .NoControlUpdate = False
        End With

        ' The wait cursor is cleared after the last row is added.
        Application.UseWaitCursor = False
    End Sub
#End Region
End Class
