''' <summary>
''' Dialog that maintains three pick lists and five custom field captions, with all visible text and
''' pictures loaded at run time from resource files in the current language. On load, the three
''' tables of dsSearchBackups are filled through the shared table adapters in objCommon, and their
''' binding sources drive the three combo boxes. The five text boxes are read from stored settings
''' and written back together by cmdÜbernehmen. Each list has add, change and delete picture buttons
''' that write to the database at once, refill the table and reposition the binding source on the
''' affected "Auswahl" value. Deletion is refused while rows counted by objMedienTableAdapter still
''' reference the entry, or when only one entry is left.
''' </summary>
Friend Class frmOptionen
#Region "Declarations"
    ''' <summary>
    ''' Supplies both resource paths: PfadRessourceDateiSprache for localized strings and
    ''' PfadRessourceDatei for pictures.
    ''' </summary>
    Private objCacheBDO As CacheBDO = CacheBDO.Instance
    ''' <summary>
    ''' Shared instance holding every table adapter this form reads or writes, plus the help and
    ''' settings helpers.
    ''' </summary>
    Private objCommon As Common = Common.Instance
    ''' <summary>
    ''' Reads strings and pictures by numeric id from the paths in objCacheBDO.
    ''' </summary>
    Private objRDDLL As New RDDLL
#End Region

    ''' <summary>
    ''' The form caption set in Load (string 601) is passed as the help key, so the topic follows
    ''' the loaded language.
    ''' </summary>
    Private Sub frmOptionen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            objCommon.öffneHilfe(Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' Saves all five caption boxes in one call and leaves the form open. The three lists are not
    ''' saved here because their buttons already write each change to the database.
    ''' </summary>
    Private Sub cmdÜbernehmen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdÜbernehmen.Click
        objCommon.objEinstellungenTableAdapter.UpdateBenutzerfelder(txtBenutzerfeld1Name.Text, txtBenutzerfeld2Name.Text, txtBenutzerfeld3Name.Text, txtBenutzerfeld4Name.Text, txtBenutzerfeld5Name.Text)
    End Sub

    Private Sub frmOptionen_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.SB
        ' Captions and labels come first. The same string ids are reused for every row, so adding
        ' a fourth row means reusing 691, 692 and 693 for tooltips and 1005, 1001 and 1003 for
        ' images.
        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 601)
        lblBenutzerdefinierteFelderAnpassen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 611)
        cmdÜbernehmen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 612)
        cmdAbbrechen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 613)

        ' Each of the three rows gets the same add (691), change (692) and delete (693) tooltips.
        ToolTip.SetToolTip(Me.picBenutzerfeld1Hinzufügen, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 691))
        ToolTip.SetToolTip(Me.picBenutzerfeld1Ändern, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 692))
        ToolTip.SetToolTip(Me.picBenutzerfeld1Löschen, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 693))

        ToolTip.SetToolTip(Me.picBenutzerfeld2Hinzufügen, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 691))
        ToolTip.SetToolTip(Me.picBenutzerfeld2Ändern, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 692))
        ToolTip.SetToolTip(Me.picBenutzerfeld2Löschen, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 693))

        ToolTip.SetToolTip(Me.picBenutzerfeld3Hinzufügen, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 691))
        ToolTip.SetToolTip(Me.picBenutzerfeld3Ändern, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 692))
        ToolTip.SetToolTip(Me.picBenutzerfeld3Löschen, objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 693))

        picBenutzerfeld1Hinzufügen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1005)
        picBenutzerfeld1Ändern.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1001)
        picBenutzerfeld1Löschen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)

        picBenutzerfeld2Hinzufügen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1005)
        picBenutzerfeld2Ändern.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1001)
        picBenutzerfeld2Löschen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)

        picBenutzerfeld3Hinzufügen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1005)
        picBenutzerfeld3Ändern.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1001)
        picBenutzerfeld3Löschen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)

        cmdÜbernehmen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1007)
        ' The cancel button shows picture 1003, the same one used for the delete buttons.
        cmdAbbrechen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)

        ' The tables are filled before selecting, so the bound combo boxes have items. The Count >
        ' 0 checks leave an empty list unselected, because setting SelectedIndex 0 on an empty
        ' ComboBox throws ArgumentOutOfRangeException.
        objCommon.objBenutzerfeld3TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld3)
        objCommon.objBenutzerfeld2TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld2)
        objCommon.objBenutzerfeld1TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld1)
        If cboBenutzerfeld1.Items.Count > 0 Then
            cboBenutzerfeld1.SelectedIndex = 0
        End If
        If cboBenutzerfeld2.Items.Count > 0 Then
            cboBenutzerfeld2.SelectedIndex = 0
        End If
        If cboBenutzerfeld3.Items.Count > 0 Then
            cboBenutzerfeld3.SelectedIndex = 0
        End If
        ' Keys Benutzerfeld1Name to Benutzerfeld5Name fill the boxes in the same order that
        ' cmdÜbernehmen passes them back to UpdateBenutzerfelder.
        Me.txtBenutzerfeld1Name.Text = objCommon.holeEinstellung("Benutzerfeld1Name").ToString
        Me.txtBenutzerfeld2Name.Text = objCommon.holeEinstellung("Benutzerfeld2Name").ToString
        Me.txtBenutzerfeld3Name.Text = objCommon.holeEinstellung("Benutzerfeld3Name").ToString
        Me.txtBenutzerfeld4Name.Text = objCommon.holeEinstellung("Benutzerfeld4Name").ToString
        Me.txtBenutzerfeld5Name.Text = objCommon.holeEinstellung("Benutzerfeld5Name").ToString
    End Sub

    ''' <summary>
    ''' InputBox returns an empty string both for Cancel and for an empty entry, so both abort the
    ''' add. Duplicates are not checked. After the insert, the refill shows the new row, and Find
    ''' selects the first row whose Auswahl equals the text.
    ''' </summary>
    Private Sub picBenutzerfeld1Hinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld1Hinzufügen.Click
        Dim neuerWert As String
        neuerWert = InputBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 621), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 622))
        If neuerWert = String.Empty Then Exit Sub
        objCommon.objBenutzerfeld1TableAdapter.Insert(neuerWert)
        objCommon.objBenutzerfeld1TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld1)
        Me.Benutzerfeld1BindingSource.Position = Me.Benutzerfeld1BindingSource.Find("Auswahl", neuerWert)
    End Sub

    ''' <summary>
    ''' Works only with a selection. The prompt is prefilled with the current text, and the row is
    ''' updated by its key from SelectedValue, not by its old text. After the refill, the new text
    ''' is selected again.
    ''' </summary>
    Private Sub picBenutzerfeld1Ändern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld1Ändern.Click
        If cboBenutzerfeld1.SelectedIndex > -1 Then
            Dim neuerWert As String
            neuerWert = InputBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 623), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 624), cboBenutzerfeld1.Text)
            If neuerWert = String.Empty Then Exit Sub
            objCommon.objBenutzerfeld1TableAdapter.UpdateByID(neuerWert, cboBenutzerfeld1.SelectedValue)
            objCommon.objBenutzerfeld1TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld1)
            Me.Benutzerfeld1BindingSource.Position = Me.Benutzerfeld1BindingSource.Find("Auswahl", neuerWert)
        End If
    End Sub

    Private Sub picBenutzerfeld1Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld1Löschen.Click
        ' Two guards protect deletion. If any counted rows still use this key, message 625 is
        ' shown. With a count of 0 but only one entry (Count = 1), message 626 is shown instead,
        ' so the list never becomes empty.
        If objCommon.objMedienTableAdapter.ScalarCountBenutzerfeld1ID(cboBenutzerfeld1.SelectedValue) = 0 Then
            If Me.Benutzerfeld1BindingSource.Count > 1 Then
                ' RemoveCurrent only marks the row deleted in the dataset. EndEdit commits the
                ' edit, and Update then sends the deletion to the database.
                Me.Benutzerfeld1BindingSource.RemoveCurrent()
                Me.Benutzerfeld1BindingSource.EndEdit()
                objCommon.objBenutzerfeld1TableAdapter.Update(Me.dsSearchBackups)
            Else
                objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 626))
            End If
        Else
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 625))
        End If
    End Sub

    ''' <summary>
    ''' Same add flow as list 1, using the Benutzerfeld2 adapter, table and binding source.
    ''' </summary>
    Private Sub picBenutzerfeld2Hinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld2Hinzufügen.Click
        Dim neuerWert As String
        neuerWert = InputBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 621), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 622))
        If neuerWert = String.Empty Then Exit Sub
        objCommon.objBenutzerfeld2TableAdapter.Insert(neuerWert)
        objCommon.objBenutzerfeld2TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld2)
        Me.Benutzerfeld2BindingSource.Position = Me.Benutzerfeld2BindingSource.Find("Auswahl", neuerWert)
    End Sub

    ''' <summary>
    ''' Same change flow as list 1: the row is updated by its key from
    ''' cboBenutzerfeld2.SelectedValue, then the list is refilled and reselected.
    ''' </summary>
    Private Sub picBenutzerfeld2Ändern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld2Ändern.Click
        If cboBenutzerfeld2.SelectedIndex > -1 Then
            Dim neuerWert As String
            neuerWert = InputBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 623), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 624), cboBenutzerfeld2.Text)
            If neuerWert = String.Empty Then Exit Sub
            objCommon.objBenutzerfeld2TableAdapter.UpdateByID(neuerWert, cboBenutzerfeld2.SelectedValue)
            objCommon.objBenutzerfeld2TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld2)
            Me.Benutzerfeld2BindingSource.Position = Me.Benutzerfeld2BindingSource.Find("Auswahl", neuerWert)
        End If
    End Sub

    Private Sub picBenutzerfeld2Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld2Löschen.Click
        ' Same two delete guards as list 1, using ScalarCountBenutzerfeld2ID and the one-entry
        ' minimum.
        If objCommon.objMedienTableAdapter.ScalarCountBenutzerfeld2ID(cboBenutzerfeld2.SelectedValue) = 0 Then
            If Me.Benutzerfeld2BindingSource.Count > 1 Then
                Me.Benutzerfeld2BindingSource.RemoveCurrent()
                Me.Benutzerfeld2BindingSource.EndEdit()
                objCommon.objBenutzerfeld2TableAdapter.Update(Me.dsSearchBackups)
            Else
                objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 626))
            End If
        Else
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 625))
        End If
    End Sub

    ''' <summary>
    ''' Same add flow for list 3. A cancelled or empty input leaves the database untouched.
    ''' </summary>
    Private Sub picBenutzerfeld3Hinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld3Hinzufügen.Click
        Dim neuerWert As String
        neuerWert = InputBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 621), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 622))
        If neuerWert = String.Empty Then Exit Sub
        objCommon.objBenutzerfeld3TableAdapter.Insert(neuerWert)
        objCommon.objBenutzerfeld3TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld3)
        Me.Benutzerfeld3BindingSource.Position = Me.Benutzerfeld3BindingSource.Find("Auswahl", neuerWert)
    End Sub

    ''' <summary>
    ''' Same change flow for list 3, keyed by cboBenutzerfeld3.SelectedValue.
    ''' </summary>
    Private Sub picBenutzerfeld3Ändern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld3Ändern.Click
        If cboBenutzerfeld3.SelectedIndex > -1 Then
            Dim neuerWert As String
            neuerWert = InputBox(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 623), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 624), cboBenutzerfeld3.Text)
            If neuerWert = String.Empty Then Exit Sub
            objCommon.objBenutzerfeld3TableAdapter.UpdateByID(neuerWert, cboBenutzerfeld3.SelectedValue)
            objCommon.objBenutzerfeld3TableAdapter.Fill(Me.dsSearchBackups.Benutzerfeld3)
            Me.Benutzerfeld3BindingSource.Position = Me.Benutzerfeld3BindingSource.Find("Auswahl", neuerWert)
        End If
    End Sub

    Private Sub picBenutzerfeld3Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBenutzerfeld3Löschen.Click
        ' Same delete guards for list 3: the entry is removed only when ScalarCountBenutzerfeld3ID
        ' returns 0 and at least two entries exist.
        If objCommon.objMedienTableAdapter.ScalarCountBenutzerfeld3ID(cboBenutzerfeld3.SelectedValue) = 0 Then
            If Me.Benutzerfeld3BindingSource.Count > 1 Then
                Me.Benutzerfeld3BindingSource.RemoveCurrent()
                Me.Benutzerfeld3BindingSource.EndEdit()
                objCommon.objBenutzerfeld3TableAdapter.Update(Me.dsSearchBackups)
            Else
                objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 626))
            End If
        Else
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 625))
        End If
    End Sub
End Class
