Imports System.Windows.Forms
Imports Framework
Imports System.Drawing
Imports System.Drawing.Printing

Public Class frmDruckansicht

#Region "Membervariables"

    Private objCacheBDO As CacheBDO = CacheBDO.Instance
    Private objCommon As Common = Common.Instance
    Private objRDDLL As New RDDLL
    ''' <summary>
    ''' Print positions carried across the PrintPage calls of one print job; BeginPrint sets both
    ''' back to zero so each new job starts from the origin.
    ''' </summary>
    Private intPrintPosX As Integer = 0
    Private intPrintPosY As Integer = 0

#End Region

#Region "Handles"

    Private Sub frmDruckansicht_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 opens help for the topic named by the form's current caption, which Load sets from
        ' the language resource file.
        If e.KeyCode = Keys.F1 Then objCommon.öffneHilfe(Me.Text)
    End Sub

    Private Sub frmDruckansicht_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.SB
        ' Captions come from the language-specific resource file and button images from the
        ' general resource file, each looked up by numeric ID.
        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 301)
        Me.cmdZurück.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 311)
        Me.cmdDrucken.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 312)
        Me.cmdZurück.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1015)
        Me.cmdDrucken.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1004)
    End Sub

    Private Sub cmdDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDrucken.Click
        ' Margins are in hundredths of an inch and are set on every click before the dialog opens,
        ' so earlier values are overwritten.
        Me.PrintDocument.DefaultPageSettings.Margins.Bottom = 60
        Me.PrintDocument.DefaultPageSettings.Margins.Left = 45
        Me.PrintDocument.DefaultPageSettings.Margins.Right = 45
        Me.PrintDocument.DefaultPageSettings.Margins.Top = 80
        Dim objPrintDialog As New Windows.Forms.PrintDialog
        objPrintDialog.Document = PrintDocument
        ' Only all pages or a page range can be chosen.
        objPrintDialog.AllowCurrentPage = False
        objPrintDialog.AllowSelection = False
        If objPrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument.Print()
        End If
    End Sub

    Private Sub PrintDocument_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.BeginPrint
        intPrintPosX = 0
        intPrintPosY = 0
    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        ' Draws the table inside the margin rectangle from the stored positions; while printTable
        ' returns True, PrintPage is raised again for another page.
        e.HasMorePages = ustDruckansicht.printTable(e.Graphics, e.MarginBounds, intPrintPosX, intPrintPosY)
    End Sub

    Private Sub cmdZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZurück.Click
        Me.Close()
    End Sub

#End Region

End Class
