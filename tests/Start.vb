Imports System.IO

''' <summary>
''' The program as its user starts it, once for all tests: the first start on the fresh
''' application-data folder that the test command gives, with a CustomerData.xml beside the program,
''' answering No to the question about updates at every start.
''' </summary>
Friend Module Start

    Public ReadOnly Programmordner As String = SearchBackups.My.MyProject.Application.Info.DirectoryPath
    Public lngMedienBeimStart As Long = -1
    Public strHilfeBeimStart As String
    Private frmHauptfenster As frmHaupt
    Public blnGestartet As Boolean

    Public Function Hauptfenster() As frmHaupt
        If Not blnGestartet Then
            blnGestartet = True
            File.WriteAllText(Path.Combine(Programmordner, "CustomerData.xml"),
                "<structCustomerData><strCustomerID>4711</strCustomerID><strLicenseeName>M&amp;#252;ller</strLicenseeName><strLicenseKey>KEY-1</strLicenseKey></structCustomerData>")
            Ausführen(Sub()
                          frmHauptfenster = SearchBackups.My.MyProject.Forms.frmHaupt
                          frmHauptfenster.Show()
                          lngMedienBeimStart = CLng(Common.Instance.objMedienTableAdapter.ScalarCount)
                          strHilfeBeimStart = LetzteHilfe()
                      End Sub, Antwort(DialogResult.No))
        End If
        Return frmHauptfenster
    End Function

    Public Function Einstellung(ByVal strName As String) As String
        Return Common.Instance.holeEinstellung(strName).ToString()
    End Function

    Public Function Text(ByVal intID As Integer) As String
        Return New RDDLL().RDString(CacheBDO.Instance.PfadRessourceDateiSprache, intID)
    End Function

    Public Function Baum() As TreeView
        Return CType(Hauptfenster().Controls.Find("tvDatenträger", True)(0), TreeView)
    End Function

    ''' <summary>
    ''' The text of the newest window of the help stand-in.
    ''' </summary>
    Public Function LetzteHilfe() As String
        For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
            Dim frmOffen As Form = Application.OpenForms(i)
            If frmOffen.GetType() Is GetType(Form) AndAlso frmOffen.Controls.Count = 1 AndAlso TypeOf frmOffen.Controls(0) Is TextBox Then Return frmOffen.Controls(0).Text
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A handler for the file dialogs: types the file name and confirms.
    ''' </summary>
    Public Function Datei(ByVal strName As String) As Action(Of Form)
        Return Sub(frmDialog)
                   For Each objFeld As Control In frmDialog.Controls
                       If TypeOf objFeld Is ComboBox AndAlso CType(objFeld, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then objFeld.Text = strName
                   Next
                   CType(frmDialog.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Writes a listing file (.idx) as the program imports it: a header, the folders, the files.
    ''' </summary>
    Public Function Listing(ByVal strName As String, ByVal ParamArray strZeilen() As String) As String
        Dim strDatei As String = Path.Combine(Path.GetTempPath(), strName & ".idx")
        File.WriteAllText(strDatei, String.Join(vbCrLf, strZeilen) & vbCrLf & vbCrLf)
        Return strDatei
    End Function

    ''' <summary>
    ''' Imports a listing through Datei, Daten importieren, as its user does, the user fields left as
    ''' the dialog offers them, and gives the new medium's ID.
    ''' </summary>
    Public Function Importiere(ByVal strDatei As String) As Long
        Dim frmHaupt As frmHaupt = Hauptfenster()
        Ausführen(Sub() frmHaupt.mnuDatenImportieren.PerformClick(), Datei(strDatei),
                  Sub(frmDialog) CType(frmDialog, frmImport).cmdImportieren.PerformClick(), Antwort(DialogResult.OK))
        Return CLng(Common.Instance.objMedienTableAdapter.ScalarMaxID)
    End Function

    ''' <summary>
    ''' Selects a medium in the tree, under its category, as its user does.
    ''' </summary>
    Public Function WähleMedium(ByVal lngMedium As Long) As TreeNode
        Dim objMedium As dsSearchBackups.MedienRow = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)(0)
        Dim nodKategorie As TreeNode = Baum().Nodes(objMedium.Benutzerfeld1ID.ToString())
        nodKategorie.Expand()
        Baum().SelectedNode = nodKategorie.Nodes(lngMedium.ToString())
        Return Baum().SelectedNode
    End Function

    ''' <summary>
    ''' Removes a medium that a test imported, with its content, so that the next test finds the
    ''' catalogue as it was.
    ''' </summary>
    Public Sub Entferne(ByVal lngMedium As Long)
        Common.Instance.objInhaltTableAdapter.DeleteByMediumID(lngMedium)
        Dim tblMedien As dsSearchBackups.MedienDataTable = Common.Instance.objMedienTableAdapter.GetDataByID(lngMedium)
        For Each objZeile As DataRow In tblMedien.Rows
            objZeile.Delete()
        Next
        Common.Instance.objMedienTableAdapter.Update(tblMedien)
    End Sub

    Public Function Medienanzahl() As Long
        Return CLng(Common.Instance.objMedienTableAdapter.ScalarCount)
    End Function

End Module
