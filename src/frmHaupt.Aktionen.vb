' The partial form holds the menu actions for the selected medium and for the database. They
' export a medium's content rows to a quoted comma-separated text file, re-read or delete a
' medium, import index files and compact the SQLite database. The medium actions read the medium
' ID from MedienBindingSource.Current, so a medium row must be current before they run.
' User-visible texts come from objRDDLL.RDString with numeric resource keys. Longer steps switch
' Application.UseWaitCursor on and back off when they finish.
Imports System.Data.SQLite
Imports System.Windows.Forms.Keys

Partial Friend Class frmHaupt
    Inherits System.Windows.Forms.Form

#Region "Variablen"

#End Region

#Region "Menü"

#Region "Datei"

#Region "Aktionen"

#Region "Datenträger"

    ''' <summary>
    ''' Alle Inhalte eines Datenträgers als Textdatei ausgeben.
    ''' </summary>
    Private Sub exportiereDatenträgerinhaltAlsCSV()
        Dim objFileDialog As New SaveFileDialog
        objFileDialog.Title = cboDatenträgerAktion.SelectedItem.ToString
        objFileDialog.Filter = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 206)
        objFileDialog.DefaultExt = ".cvs"
        objFileDialog.AddExtension = True
        objFileDialog.FileName = lblDatenträgerLabel.Text

        If objFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim objStreamWriter As System.IO.StreamWriter
            Dim objDatenTabelle As dsSearchBackups.InhaltDataTable

            Application.UseWaitCursor = True

            ' Asks separately before overwriting an existing file; answering No resets the wait
            ' cursor and leaves without touching the file.
            If System.IO.File.Exists(objFileDialog.FileName) Then
                If MessageBox.Show(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 207), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 208), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Application.UseWaitCursor = False
                    Exit Sub
                End If
            End If

            ' All content rows of the current medium are loaded by its ID before the target file
            ' is opened.
            objDatenTabelle = objCommon.objInhaltTableAdapter.GetDataByMediumID(CType(CType(MedienBindingSource.Current, DataRowView)("ID"), Long))

            Try
                ' CreateText creates or truncates the file; if that throws, a help entry is
                ' opened, the wait cursor is reset and nothing is written.
                objStreamWriter = System.IO.File.CreateText(objFileDialog.FileName)
            Catch ex As Exception
                objCommon.öffneHilfe(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 212))
                Application.UseWaitCursor = False
                Exit Sub
            End Try

            ' A header line from the resources is written before the data rows.
            objStreamWriter.WriteLine(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 209))

            For Each objDatenZeile As dsSearchBackups.InhaltRow In objDatenTabelle.Rows
                ' Each field is wrapped in double quotes and separated by commas. A folder row
                ' holds its own path; a file row's path and name are joined. The date uses the
                ' current culture's short date plus long time, e.g. "…","1024","…","…".
                objStreamWriter.WriteLine("""" & If(objDatenZeile.Ordner, objDatenZeile.Ordnerpfad, objDatenZeile.Ordnerpfad & objDatenZeile.Name) & """,""" & objDatenZeile.Dateigroesse.ToString & """,""" & objDatenZeile.Datum.ToShortDateString & " " & objDatenZeile.Datum.ToLongTimeString() & """,""" & objDatenZeile.Beschreibung & """")
            Next

            ' Closing flushes the buffered text to disk; without it the last rows could be missing
            ' from the file.
            objStreamWriter.Close()

            Application.UseWaitCursor = False
        End If
    End Sub

    ''' <summary>
    ''' Datenträger neu einlesen. Geänderte Dateien werden aktualisiert
    ''' </summary>
    Private Sub leseDatenträgerNeuEin()
        Dim objFormHinzufügen As New frmHinzufügen()
        ' The current medium's ID is handed to the add dialog through AlteMediumID before it is
        ' shown modally; the dialog is disposed as soon as it closes.
        objFormHinzufügen.AlteMediumID = CType(CType(MedienBindingSource.Current, DataRowView)("ID"), Long)

        objFormHinzufügen.ShowDialog()
        objFormHinzufügen.Dispose()
    End Sub

    ''' <summary>
    ''' Einen Datenträger in der Datenbank löschen
    ''' </summary>
    Private Sub löscheDatenträger()
        ' Order matters: content rows are deleted by medium ID first, then the medium row is
        ' removed and committed with EndEdit, and only then does Update write the deletion to the
        ' database.
        If MessageBox.Show(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 210), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 211), MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            'Daten aus Inhalt löschen
            objCommon.objInhaltTableAdapter.DeleteByMediumID(CType(MedienBindingSource.Current("ID"), Long))
            'Daten aus Medientabelle löschen und aktualisieren
            MedienBindingSource.RemoveCurrent()
            MedienBindingSource.EndEdit()
            objCommon.objMedienTableAdapter.Update(Me.dsSearchBackups.Medien)

            'Aktiven Knoten löschen
            tvDatenträger.SelectedNode.Remove()
        End If
    End Sub

#End Region

#Region "Daten"

    ''' <summary>
    ''' Daten importieren, welche über die eigene Idx-Dateien ausgegeben werden können
    ''' </summary>
    Private Sub importiereDaten()
        Dim objOpenFileDialog As New OpenFileDialog()
        objOpenFileDialog.Title = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 213)
        objOpenFileDialog.Filter = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 214)
        objOpenFileDialog.DefaultExt = ".idx"
        objOpenFileDialog.AddExtension = True
        ' With several files selected, each gets its own modal import dialog, one after another.
        objOpenFileDialog.Multiselect = True


        If objOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            For Each importdatei As String In objOpenFileDialog.FileNames
                Dim objFormular As New frmImport()
                objFormular.txtImportdatei.Text = importdatei

                objFormular.ShowDialog()
                objFormular.Dispose()
            Next

            ' The medium list is reloaded once, after all import dialogs have closed.
            lesenMedienEin()
        End If
    End Sub

#End Region


#Region "Datenbank"

    ''' <summary>
    ''' Optimiert die Datenbank unter Verwendung der SQLite "Vacuum"-Anweisung.
    ''' </summary>
    Private Sub optimiereDatenbank()
        If MessageBox.Show(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 215), objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 216), MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Application.UseWaitCursor = True
            ' DoEvents lets the wait cursor appear before VACUUM blocks the UI thread.
            Application.DoEvents()

            Dim objSQLiteCommand As New SQLiteCommand
            Dim objSQLiteConnection As SQLiteConnection = objCommon.holeSQLiteConnection()

            objSQLiteConnection.Open()
            objSQLiteCommand.Connection = objSQLiteConnection
            ' SQLite's VACUUM rebuilds the database file and releases unused pages; it runs on its
            ' own connection, which is opened and closed here.
            objSQLiteCommand.CommandText = "VACUUM;"
            objSQLiteCommand.ExecuteNonQuery()
            objSQLiteConnection.Close()

            Application.UseWaitCursor = False
        End If
    End Sub

#End Region

#End Region

#End Region

#End Region

    ''' <summary>
    ''' Kinds of nodes in the medium tree, with explicit integer values for kategorie, medium,
    ''' folder/file and the separate Medium entry.
    ''' </summary>
    Friend Enum enumKnotenTyp As Integer
        Kategorie = 0
        Datenträger = 1
        OrdnerDatei = 2
        Medium = 3
    End Enum

End Class
