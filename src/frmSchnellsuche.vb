Public Class frmSchnellsuche
    Private objCacheBDO As CacheBDO = CacheBDO.Instance
    Private objCommon As Common = Common.Instance
    Private objRDDLL As RDDLL = New RDDLL

    Public Sub New()

        ' Dieser Aufruf ist erforderlich.
        InitializeComponent()

    End Sub

    Private Sub frmSchnellsuche_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        'F1 = Hilfe
        If e.KeyCode = Keys.F1 Then objCommon.öffneHilfe(Me.Text)

        ' The form sees keys first (KeyPreview), so Up/Down typed in the search box move the list
        ' selection instead. e.Handled keeps the text box from also acting on the key.
        If lstDatenträger.Focused = False Then
            'Up-Taste
            If e.KeyCode = Keys.Up Then
                If lstDatenträger.Items.Count > 0 And lstDatenträger.SelectedIndex <> 0 Then lstDatenträger.SelectedIndex -= 1
                e.Handled = True
            End If

            'Down-Taste
            If e.KeyCode = Keys.Down Then
                If lstDatenträger.Items.Count > 0 And lstDatenträger.SelectedIndex <> lstDatenträger.Items.Count - 1 Then lstDatenträger.SelectedIndex += 1
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub frmSchnellsuche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Icon zuweisen
        Me.Icon = My.Resources.SB

        'Strings, Bitmaps und Icons  aus RessourceDLL holen
        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 701)
        Me.grpBezeichnung.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 711)
        Me.cmdZeigeDatenträger.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 712)
        Me.cmdAbbrechen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 713)

        Me.cmdZeigeDatenträger.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1011)
        Me.cmdAbbrechen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)

        'Laufwerke auffüllen
        objCommon.objMedienTableAdapter.Fill(DsSearchBackups.Medien)

        ' Run after filling so an empty catalogue starts with OK disabled.
        prüfeAuswahl()

    End Sub

    ''' <summary>
    ''' The filter's wildcard and bracket characters are put in brackets and single quotes are
    ''' doubled, so that they are searched for as typed. Empty text gives LIKE '%%', which shows
    ''' every medium again.
    ''' </summary>
    Private Sub txtBezeichnung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBezeichnung.TextChanged

        'Filter setzen
        Me.MedienBindingSource.Filter = "Bezeichnung LIKE '%" & System.Text.RegularExpressions.Regex.Replace(Me.txtBezeichnung.Text, "[\[\]*%]", "[$0]").Replace("'", "''") & "%'"

        'Ersten Eintrag aufrufen
        If Me.lstDatenträger.Items.Count > 0 Then Me.lstDatenträger.SelectedIndex = 0

        prüfeAuswahl()

    End Sub

    ''' <summary>
    ''' The OK button is the AcceptButton, so disabling it also stops Enter from closing with OK
    ''' when the list is empty.
    ''' </summary>
    Private Sub prüfeAuswahl()

        'Werte verfügbar
        If Me.lstDatenträger.SelectedIndex > -1 Then
            Me.cmdZeigeDatenträger.Enabled = True
        Else
            Me.cmdZeigeDatenträger.Enabled = False
        End If

    End Sub

    Private Sub lstDatenträger_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDatenträger.MouseDoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
