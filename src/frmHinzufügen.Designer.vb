<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHinzufügen
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdAbbrechen As System.Windows.Forms.Button
	Public WithEvents cmdHinzufügen As System.Windows.Forms.Button
	Public WithEvents txtBeschreibung As System.Windows.Forms.TextBox
	Public WithEvents txtBezeichnung As System.Windows.Forms.TextBox
	Public WithEvents DriveLaufwerk As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
	Public WithEvents lblBeschreibung As System.Windows.Forms.Label
	Public WithEvents lblBezeichnung As System.Windows.Forms.Label
	Public WithEvents lblLaufwerk As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdAbbrechen = New System.Windows.Forms.Button
        Me.cmdHinzufügen = New System.Windows.Forms.Button
        Me.txtBeschreibung = New System.Windows.Forms.TextBox
        Me.txtBezeichnung = New System.Windows.Forms.TextBox
        Me.DriveLaufwerk = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.lblBeschreibung = New System.Windows.Forms.Label
        Me.lblBezeichnung = New System.Windows.Forms.Label
        Me.lblLaufwerk = New System.Windows.Forms.Label
        Me.dsSearchBackups = New dsSearchBackups
        Me.lblBenutzerfeld1 = New System.Windows.Forms.Label
        Me.lblBenutzerfeld2 = New System.Windows.Forms.Label
        Me.lblBenutzerfeld3 = New System.Windows.Forms.Label
        Me.txtBenutzerfeld4 = New System.Windows.Forms.TextBox
        Me.lblBenutzerfeld4 = New System.Windows.Forms.Label
        Me.cboBenutzerfeld1 = New System.Windows.Forms.ComboBox
        Me.Benutzerfeld1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboBenutzerfeld3 = New System.Windows.Forms.ComboBox
        Me.Benutzerfeld3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboBenutzerfeld2 = New System.Windows.Forms.ComboBox
        Me.Benutzerfeld2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtBenutzerfeld5 = New System.Windows.Forms.TextBox
        Me.lblBenutzerfeld5 = New System.Windows.Forms.Label
        Me.ssStatus = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblInfosZumEingelegtenDatenträger = New System.Windows.Forms.Label
        Me.lblDatenträgerGesamtgrößeText = New System.Windows.Forms.Label
        Me.lblDatenträgerGesamtgröße = New System.Windows.Forms.Label
        Me.lblDatenträgerLabelText = New System.Windows.Forms.Label
        Me.lblDatenträgerLabel = New System.Windows.Forms.Label
        CType(Me.dsSearchBackups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAbbrechen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAbbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbbrechen.Location = New System.Drawing.Point(472, 248)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAbbrechen.Size = New System.Drawing.Size(113, 25)
        Me.cmdAbbrechen.TabIndex = 9
        Me.cmdAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAbbrechen.UseVisualStyleBackColor = False
        '
        'cmdHinzufügen
        '
        Me.cmdHinzufügen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHinzufügen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHinzufügen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHinzufügen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHinzufügen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHinzufügen.Location = New System.Drawing.Point(472, 216)
        Me.cmdHinzufügen.Name = "cmdHinzufügen"
        Me.cmdHinzufügen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHinzufügen.Size = New System.Drawing.Size(113, 25)
        Me.cmdHinzufügen.TabIndex = 8
        Me.cmdHinzufügen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdHinzufügen.UseVisualStyleBackColor = False
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.AcceptsReturn = True
        Me.txtBeschreibung.BackColor = System.Drawing.SystemColors.Window
        Me.txtBeschreibung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBeschreibung.Location = New System.Drawing.Point(184, 224)
        Me.txtBeschreibung.MaxLength = 0
        Me.txtBeschreibung.Multiline = True
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBeschreibung.Size = New System.Drawing.Size(185, 49)
        Me.txtBeschreibung.TabIndex = 7
        '
        'txtBezeichnung
        '
        Me.txtBezeichnung.AcceptsReturn = True
        Me.txtBezeichnung.BackColor = System.Drawing.SystemColors.Window
        Me.txtBezeichnung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBezeichnung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBezeichnung.Location = New System.Drawing.Point(184, 48)
        Me.txtBezeichnung.MaxLength = 0
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBezeichnung.Size = New System.Drawing.Size(185, 20)
        Me.txtBezeichnung.TabIndex = 1
        '
        'DriveLaufwerk
        '
        Me.DriveLaufwerk.BackColor = System.Drawing.SystemColors.Window
        Me.DriveLaufwerk.Cursor = System.Windows.Forms.Cursors.Default
        Me.DriveLaufwerk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DriveLaufwerk.FormattingEnabled = True
        Me.DriveLaufwerk.Location = New System.Drawing.Point(184, 16)
        Me.DriveLaufwerk.Name = "DriveLaufwerk"
        Me.DriveLaufwerk.Size = New System.Drawing.Size(185, 21)
        Me.DriveLaufwerk.TabIndex = 0
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.BackColor = System.Drawing.SystemColors.Control
        Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBeschreibung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeschreibung.Location = New System.Drawing.Point(16, 224)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBeschreibung.Size = New System.Drawing.Size(160, 48)
        Me.lblBeschreibung.TabIndex = 7
        '
        'lblBezeichnung
        '
        Me.lblBezeichnung.BackColor = System.Drawing.SystemColors.Control
        Me.lblBezeichnung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBezeichnung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBezeichnung.Location = New System.Drawing.Point(16, 48)
        Me.lblBezeichnung.Name = "lblBezeichnung"
        Me.lblBezeichnung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBezeichnung.Size = New System.Drawing.Size(160, 17)
        Me.lblBezeichnung.TabIndex = 6
        '
        'lblLaufwerk
        '
        Me.lblLaufwerk.BackColor = System.Drawing.SystemColors.Control
        Me.lblLaufwerk.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLaufwerk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLaufwerk.Location = New System.Drawing.Point(16, 16)
        Me.lblLaufwerk.Name = "lblLaufwerk"
        Me.lblLaufwerk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLaufwerk.Size = New System.Drawing.Size(160, 17)
        Me.lblLaufwerk.TabIndex = 5
        '
        'dsSearchBackups
        '
        Me.dsSearchBackups.DataSetName = "dsSearchBackups"
        Me.dsSearchBackups.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblBenutzerfeld1
        '
        Me.lblBenutzerfeld1.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenutzerfeld1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenutzerfeld1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenutzerfeld1.Location = New System.Drawing.Point(16, 88)
        Me.lblBenutzerfeld1.Name = "lblBenutzerfeld1"
        Me.lblBenutzerfeld1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenutzerfeld1.Size = New System.Drawing.Size(160, 20)
        Me.lblBenutzerfeld1.TabIndex = 72
        Me.lblBenutzerfeld1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBenutzerfeld2
        '
        Me.lblBenutzerfeld2.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenutzerfeld2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenutzerfeld2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenutzerfeld2.Location = New System.Drawing.Point(16, 112)
        Me.lblBenutzerfeld2.Name = "lblBenutzerfeld2"
        Me.lblBenutzerfeld2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenutzerfeld2.Size = New System.Drawing.Size(160, 20)
        Me.lblBenutzerfeld2.TabIndex = 71
        Me.lblBenutzerfeld2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBenutzerfeld3
        '
        Me.lblBenutzerfeld3.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenutzerfeld3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenutzerfeld3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenutzerfeld3.Location = New System.Drawing.Point(16, 136)
        Me.lblBenutzerfeld3.Name = "lblBenutzerfeld3"
        Me.lblBenutzerfeld3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenutzerfeld3.Size = New System.Drawing.Size(160, 20)
        Me.lblBenutzerfeld3.TabIndex = 70
        Me.lblBenutzerfeld3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBenutzerfeld4
        '
        Me.txtBenutzerfeld4.Location = New System.Drawing.Point(184, 160)
        Me.txtBenutzerfeld4.Name = "txtBenutzerfeld4"
        Me.txtBenutzerfeld4.Size = New System.Drawing.Size(185, 20)
        Me.txtBenutzerfeld4.TabIndex = 5
        '
        'lblBenutzerfeld4
        '
        Me.lblBenutzerfeld4.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenutzerfeld4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenutzerfeld4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenutzerfeld4.Location = New System.Drawing.Point(16, 160)
        Me.lblBenutzerfeld4.Name = "lblBenutzerfeld4"
        Me.lblBenutzerfeld4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenutzerfeld4.Size = New System.Drawing.Size(160, 20)
        Me.lblBenutzerfeld4.TabIndex = 68
        Me.lblBenutzerfeld4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBenutzerfeld1
        '
        Me.cboBenutzerfeld1.DataSource = Me.Benutzerfeld1BindingSource
        Me.cboBenutzerfeld1.DisplayMember = "Auswahl"
        Me.cboBenutzerfeld1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBenutzerfeld1.FormattingEnabled = True
        Me.cboBenutzerfeld1.Location = New System.Drawing.Point(184, 88)
        Me.cboBenutzerfeld1.Name = "cboBenutzerfeld1"
        Me.cboBenutzerfeld1.Size = New System.Drawing.Size(185, 21)
        Me.cboBenutzerfeld1.TabIndex = 2
        Me.cboBenutzerfeld1.ValueMember = "ID"
        '
        'Benutzerfeld1BindingSource
        '
        Me.Benutzerfeld1BindingSource.DataMember = "Benutzerfeld1"
        Me.Benutzerfeld1BindingSource.DataSource = Me.dsSearchBackups
        '
        'cboBenutzerfeld3
        '
        Me.cboBenutzerfeld3.DataSource = Me.Benutzerfeld3BindingSource
        Me.cboBenutzerfeld3.DisplayMember = "Auswahl"
        Me.cboBenutzerfeld3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBenutzerfeld3.FormattingEnabled = True
        Me.cboBenutzerfeld3.Location = New System.Drawing.Point(184, 136)
        Me.cboBenutzerfeld3.Name = "cboBenutzerfeld3"
        Me.cboBenutzerfeld3.Size = New System.Drawing.Size(185, 21)
        Me.cboBenutzerfeld3.TabIndex = 4
        Me.cboBenutzerfeld3.ValueMember = "ID"
        '
        'Benutzerfeld3BindingSource
        '
        Me.Benutzerfeld3BindingSource.DataMember = "Benutzerfeld3"
        Me.Benutzerfeld3BindingSource.DataSource = Me.dsSearchBackups
        '
        'cboBenutzerfeld2
        '
        Me.cboBenutzerfeld2.DataSource = Me.Benutzerfeld2BindingSource
        Me.cboBenutzerfeld2.DisplayMember = "Auswahl"
        Me.cboBenutzerfeld2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBenutzerfeld2.FormattingEnabled = True
        Me.cboBenutzerfeld2.Location = New System.Drawing.Point(184, 112)
        Me.cboBenutzerfeld2.Name = "cboBenutzerfeld2"
        Me.cboBenutzerfeld2.Size = New System.Drawing.Size(185, 21)
        Me.cboBenutzerfeld2.TabIndex = 3
        Me.cboBenutzerfeld2.ValueMember = "ID"
        '
        'Benutzerfeld2BindingSource
        '
        Me.Benutzerfeld2BindingSource.DataMember = "Benutzerfeld2"
        Me.Benutzerfeld2BindingSource.DataSource = Me.dsSearchBackups
        '
        'txtBenutzerfeld5
        '
        Me.txtBenutzerfeld5.Location = New System.Drawing.Point(184, 184)
        Me.txtBenutzerfeld5.Name = "txtBenutzerfeld5"
        Me.txtBenutzerfeld5.Size = New System.Drawing.Size(185, 20)
        Me.txtBenutzerfeld5.TabIndex = 6
        '
        'lblBenutzerfeld5
        '
        Me.lblBenutzerfeld5.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenutzerfeld5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenutzerfeld5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenutzerfeld5.Location = New System.Drawing.Point(16, 184)
        Me.lblBenutzerfeld5.Name = "lblBenutzerfeld5"
        Me.lblBenutzerfeld5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenutzerfeld5.Size = New System.Drawing.Size(160, 20)
        Me.lblBenutzerfeld5.TabIndex = 63
        Me.lblBenutzerfeld5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ssStatus
        '
        Me.ssStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.ssStatus.Location = New System.Drawing.Point(0, 288)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(599, 22)
        Me.ssStatus.TabIndex = 73
        Me.ssStatus.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'lblInfosZumEingelegtenDatenträger
        '
        Me.lblInfosZumEingelegtenDatenträger.BackColor = System.Drawing.SystemColors.Control
        Me.lblInfosZumEingelegtenDatenträger.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInfosZumEingelegtenDatenträger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfosZumEingelegtenDatenträger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfosZumEingelegtenDatenträger.Location = New System.Drawing.Point(384, 16)
        Me.lblInfosZumEingelegtenDatenträger.Name = "lblInfosZumEingelegtenDatenträger"
        Me.lblInfosZumEingelegtenDatenträger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInfosZumEingelegtenDatenträger.Size = New System.Drawing.Size(208, 17)
        Me.lblInfosZumEingelegtenDatenträger.TabIndex = 74
        '
        'lblDatenträgerGesamtgrößeText
        '
        Me.lblDatenträgerGesamtgrößeText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerGesamtgrößeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerGesamtgrößeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerGesamtgrößeText.Location = New System.Drawing.Point(384, 48)
        Me.lblDatenträgerGesamtgrößeText.Name = "lblDatenträgerGesamtgrößeText"
        Me.lblDatenträgerGesamtgrößeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerGesamtgrößeText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerGesamtgrößeText.TabIndex = 78
        '
        'lblDatenträgerGesamtgröße
        '
        Me.lblDatenträgerGesamtgröße.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerGesamtgröße.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerGesamtgröße.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerGesamtgröße.Location = New System.Drawing.Point(480, 48)
        Me.lblDatenträgerGesamtgröße.Name = "lblDatenträgerGesamtgröße"
        Me.lblDatenträgerGesamtgröße.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerGesamtgröße.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerGesamtgröße.TabIndex = 77
        '
        'lblDatenträgerLabelText
        '
        Me.lblDatenträgerLabelText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerLabelText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerLabelText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerLabelText.Location = New System.Drawing.Point(384, 32)
        Me.lblDatenträgerLabelText.Name = "lblDatenträgerLabelText"
        Me.lblDatenträgerLabelText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerLabelText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerLabelText.TabIndex = 76
        '
        'lblDatenträgerLabel
        '
        Me.lblDatenträgerLabel.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerLabel.Location = New System.Drawing.Point(480, 32)
        Me.lblDatenträgerLabel.Name = "lblDatenträgerLabel"
        Me.lblDatenträgerLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerLabel.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerLabel.TabIndex = 75
        '
        'frmHinzufügen
        '
        Me.AcceptButton = Me.cmdHinzufügen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(599, 310)
        Me.Controls.Add(Me.lblDatenträgerGesamtgrößeText)
        Me.Controls.Add(Me.lblDatenträgerGesamtgröße)
        Me.Controls.Add(Me.lblDatenträgerLabelText)
        Me.Controls.Add(Me.lblDatenträgerLabel)
        Me.Controls.Add(Me.lblInfosZumEingelegtenDatenträger)
        Me.Controls.Add(Me.ssStatus)
        Me.Controls.Add(Me.lblBenutzerfeld1)
        Me.Controls.Add(Me.lblBenutzerfeld2)
        Me.Controls.Add(Me.lblBenutzerfeld3)
        Me.Controls.Add(Me.txtBenutzerfeld4)
        Me.Controls.Add(Me.lblBenutzerfeld4)
        Me.Controls.Add(Me.cboBenutzerfeld1)
        Me.Controls.Add(Me.cboBenutzerfeld3)
        Me.Controls.Add(Me.cboBenutzerfeld2)
        Me.Controls.Add(Me.txtBenutzerfeld5)
        Me.Controls.Add(Me.lblBenutzerfeld5)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdHinzufügen)
        Me.Controls.Add(Me.txtBeschreibung)
        Me.Controls.Add(Me.txtBezeichnung)
        Me.Controls.Add(Me.DriveLaufwerk)
        Me.Controls.Add(Me.lblBeschreibung)
        Me.Controls.Add(Me.lblBezeichnung)
        Me.Controls.Add(Me.lblLaufwerk)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHinzufügen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.dsSearchBackups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Benutzerfeld1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Benutzerfeld3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Benutzerfeld2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssStatus.ResumeLayout(False)
        Me.ssStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
    Friend WithEvents dsSearchBackups As dsSearchBackups
    Public WithEvents lblBenutzerfeld1 As System.Windows.Forms.Label
    Public WithEvents lblBenutzerfeld2 As System.Windows.Forms.Label
    Public WithEvents lblBenutzerfeld3 As System.Windows.Forms.Label
    Friend WithEvents txtBenutzerfeld4 As System.Windows.Forms.TextBox
    Public WithEvents lblBenutzerfeld4 As System.Windows.Forms.Label
    Friend WithEvents cboBenutzerfeld1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBenutzerfeld3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBenutzerfeld2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtBenutzerfeld5 As System.Windows.Forms.TextBox
    Public WithEvents lblBenutzerfeld5 As System.Windows.Forms.Label
    Friend WithEvents Benutzerfeld1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Benutzerfeld3BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Benutzerfeld2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ssStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents lblInfosZumEingelegtenDatenträger As System.Windows.Forms.Label
    Public WithEvents lblDatenträgerGesamtgrößeText As System.Windows.Forms.Label
    Public WithEvents lblDatenträgerGesamtgröße As System.Windows.Forms.Label
    Public WithEvents lblDatenträgerLabelText As System.Windows.Forms.Label
    Public WithEvents lblDatenträgerLabel As System.Windows.Forms.Label
End Class
