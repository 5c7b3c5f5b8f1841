' Holds the designer-managed half of the main window: its controls and menu items, the form's
' private working objects, and its construction and disposal. The constructor fills the object
' fields before InitializeComponent builds the controls, and Dispose releases the designer's
' component container before handing cleanup to the base form.
Option Strict Off
Option Explicit On

Imports System.Threading

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmHaupt
	Inherits System.Windows.Forms.Form

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets handlers declared with Handles bind to these controls, and assigning a new
	''' instance to a field moves those handlers to it.
	''' </summary>
	Public WithEvents cmdÄndern As System.Windows.Forms.Button
	Public WithEvents txtBeschreibung As System.Windows.Forms.TextBox
	Public WithEvents lblDateianzahl As System.Windows.Forms.Label
	Public WithEvents lblDateianzahlText As System.Windows.Forms.Label
	Public WithEvents lblGrößeText As System.Windows.Forms.Label
	Public WithEvents lblGröße As System.Windows.Forms.Label
	Public WithEvents lblDatum As System.Windows.Forms.Label
	Public WithEvents lblDatumText As System.Windows.Forms.Label
	Public WithEvents lblBeschreibungText As System.Windows.Forms.Label
	Public WithEvents mnuEnde As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDatenträgerHinzufügen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDatenträgerinfosDrucken As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDatenträgerinhaltDrucken As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAktion As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDateienOrdnerSuchen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSuchen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuOptionen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStatistik As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuExtras As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuInhalt As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuIndex As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHilfe As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Friend WithEvents mnuDatenbankOptimieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipHilfe As System.Windows.Forms.ToolTip

#Region "Member-Variablen"
    ''' <summary>
    ''' These fields are set in the constructor, before InitializeComponent runs; objMutex and the
    ''' flags below are not set here and keep Nothing, False and 0 until assigned.
    ''' </summary>
    Private objCacheBDO As CacheBDO
    Private objCommon As Common
    Private objRDDLL As RDDLL
    Private objFileImageIndex As Framework.FileImageIndex.FileImageIndex
    Private objMutex As Threading.Mutex

    Private blnGeladen As Boolean
    Private blnUpdateStarten As Boolean
    Private lngInhaltIDAktuell As Long
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        ' CacheBDO and Common come from their shared Instance properties, while RDDLL and
        ' FileImageIndex are created new for each form.
        objCacheBDO = CacheBDO.Instance
        objCommon = Common.Instance
        objRDDLL = New RDDLL
        objFileImageIndex = New Framework.FileImageIndex.FileImageIndex
        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are disposed only when Disposing is True, meaning an explicit Dispose call
		' rather than finalization.
		If Disposing Then
			' Components can be Nothing when the designer created no container.
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base form's cleanup runs in both cases, after the components have been released.
		MyBase.Dispose(Disposing)
	End Sub

End Class
