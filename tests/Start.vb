Imports System.IO

''' <summary>
''' The program as its user starts it, once for all tests: the first start on the fresh
''' application-data folder that the test command gives, with a CustomerData.xml beside the program,
''' answering No to the question about updates at every start.
''' </summary>
Friend Module Start

    Public ReadOnly Programmordner As String = SearchBackups.My.MyProject.Application.Info.DirectoryPath
    Public lngMedienBeimStart As Long = -1
    Private frmHauptfenster As frmHaupt

    Public Function Hauptfenster() As frmHaupt
        If frmHauptfenster Is Nothing Then
            File.WriteAllText(Path.Combine(Programmordner, "CustomerData.xml"),
                "<structCustomerData><strCustomerID>4711</strCustomerID><strLicenseeName>M&amp;#252;ller</strLicenseeName><strLicenseKey>KEY-1</strLicenseKey></structCustomerData>")
            Ausführen(Sub()
                          frmHauptfenster = SearchBackups.My.MyProject.Forms.frmHaupt
                          frmHauptfenster.Show()
                          lngMedienBeimStart = CLng(Common.Instance.objMedienTableAdapter.ScalarCount)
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

End Module
