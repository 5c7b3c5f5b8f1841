Imports System.Data.SQLite

''' <summary>
''' Searches the files and folders of all media by a part of their name. OK with a chosen entry
''' closes the form with DialogResult.OK and InhaltID set to that entry's ID.
''' </summary>
Public Class frmSuchen
    Private objCacheBDO As CacheBDO = CacheBDO.Instance
    Private objCommon As Common = Common.Instance
    Private objRDDLL As RDDLL = New RDDLL

    ''' <summary>
    ''' The ID of the chosen file or folder, -1 while none is chosen.
    ''' </summary>
    Public Property InhaltID() As Long = -1

    Private Sub frmSuchen_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        'F1 = Hilfe
        If e.KeyCode = Keys.F1 Then objCommon.öffneHilfe(Me.Text)
    End Sub

    Private Sub frmSuchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.SB

        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 901)
        Me.grpSuchbegriff.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 911)
        Me.cmdSuchen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 912)
        Me.colName.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 913)
        Me.colPfad.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 914)
        Me.colDatenträger.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 915)
        Me.cmdZeigeInhalt.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 916)
        Me.cmdAbbrechen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 917)

        Me.cmdSuchen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1009)
        Me.cmdZeigeInhalt.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1011)
        Me.cmdAbbrechen.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1003)
    End Sub

    ''' <summary>
    ''' Lists the files and folders whose name holds the search text, with their path and medium. The
    ''' root entry of a medium (parent ID -1) is no hit.
    ''' </summary>
    Private Sub cmdSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSuchen.Click
        Me.lvwErgebnisse.Items.Clear()
        If Me.txtSuchbegriff.Text = String.Empty Then
            objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 920))
            Exit Sub
        End If

        Application.UseWaitCursor = True
        Using objSQLiteConnection As SQLiteConnection = objCommon.holeSQLiteConnection()
            Dim objSQLiteCommand As New SQLiteCommand("SELECT Inhalt.ID, Inhalt.Name, Inhalt.Ordnerpfad, Medien.Bezeichnung FROM Inhalt INNER JOIN Medien ON Medien.ID = Inhalt.MediumID WHERE Inhalt.ElternID > -1 AND Inhalt.Name LIKE @Suchbegriff ORDER BY Inhalt.Name COLLATE NOCASE", objSQLiteConnection)
            objSQLiteCommand.Parameters.AddWithValue("@Suchbegriff", "%" & Me.txtSuchbegriff.Text & "%")
            objSQLiteConnection.Open()
            Using objReader As SQLiteDataReader = objSQLiteCommand.ExecuteReader()
                Do While objReader.Read()
                    Me.lvwErgebnisse.Items.Add(New ListViewItem(New String() {objReader.GetString(1), objReader.GetString(2), objReader.GetString(3)}) With {.Tag = objReader.GetInt64(0)})
                Loop
            End Using
        End Using
        Application.UseWaitCursor = False
    End Sub

    Private Sub lvwErgebnisse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwErgebnisse.SelectedIndexChanged
        Me.cmdZeigeInhalt.Enabled = Me.lvwErgebnisse.SelectedItems.Count > 0
    End Sub

    Private Sub cmdZeigeInhalt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZeigeInhalt.Click
        Me.InhaltID = CLng(Me.lvwErgebnisse.SelectedItems(0).Tag)
    End Sub

    Private Sub lvwErgebnisse_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwErgebnisse.MouseDoubleClick
        Me.cmdZeigeInhalt.PerformClick()
    End Sub
End Class
