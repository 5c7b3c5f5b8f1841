Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblBenutzerfeld1 = New System.Windows.Forms.Label()
        Me.lblBenutzerfeld2 = New System.Windows.Forms.Label()
        Me.lblBenutzerfeld3 = New System.Windows.Forms.Label()
        Me.txtBenutzerfeld4 = New System.Windows.Forms.TextBox()
        Me.lblBenutzerfeld4 = New System.Windows.Forms.Label()
        Me.txtBenutzerfeld5 = New System.Windows.Forms.TextBox()
        Me.lblBenutzerfeld5 = New System.Windows.Forms.Label()
        Me.cmdAbbrechen = New System.Windows.Forms.Button()
        Me.cmdImportieren = New System.Windows.Forms.Button()
        Me.txtBeschreibung = New System.Windows.Forms.TextBox()
        Me.txtBezeichnung = New System.Windows.Forms.TextBox()
        Me.lblBeschreibung = New System.Windows.Forms.Label()
        Me.lblBezeichnung = New System.Windows.Forms.Label()
        Me.lblImportdatei = New System.Windows.Forms.Label()
        Me.txtImportdatei = New System.Windows.Forms.TextBox()
        Me.dsSearchBackups = New dsSearchBackups()
        Me.Benutzerfeld1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Benutzerfeld3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Benutzerfeld2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboBenutzerfeld1 = New System.Windows.Forms.ComboBox()
        Me.cboBenutzerfeld3 = New System.Windows.Forms.ComboBox()
        Me.cboBenutzerfeld2 = New System.Windows.Forms.ComboBox()
        Me.ssStatus = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.dsSearchBackups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssStatus.SuspendLayout()
        Me.SuspendLayout()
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
        Me.lblBenutzerfeld1.TabIndex = 90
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
        Me.lblBenutzerfeld2.TabIndex = 89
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
        Me.lblBenutzerfeld3.TabIndex = 88
        Me.lblBenutzerfeld3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBenutzerfeld4
        '
        Me.txtBenutzerfeld4.Location = New System.Drawing.Point(184, 160)
        Me.txtBenutzerfeld4.Name = "txtBenutzerfeld4"
        Me.txtBenutzerfeld4.Size = New System.Drawing.Size(185, 20)
        Me.txtBenutzerfeld4.TabIndex = 4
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
        Me.lblBenutzerfeld4.TabIndex = 86
        Me.lblBenutzerfeld4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBenutzerfeld5
        '
        Me.txtBenutzerfeld5.Location = New System.Drawing.Point(184, 184)
        Me.txtBenutzerfeld5.Name = "txtBenutzerfeld5"
        Me.txtBenutzerfeld5.Size = New System.Drawing.Size(185, 20)
        Me.txtBenutzerfeld5.TabIndex = 5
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
        Me.lblBenutzerfeld5.TabIndex = 81
        Me.lblBenutzerfeld5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAbbrechen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAbbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbbrechen.Location = New System.Drawing.Point(384, 248)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAbbrechen.Size = New System.Drawing.Size(113, 25)
        Me.cmdAbbrechen.TabIndex = 8
        Me.cmdAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAbbrechen.UseVisualStyleBackColor = False
        '
        'cmdImportieren
        '
        Me.cmdImportieren.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImportieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdImportieren.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdImportieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImportieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImportieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdImportieren.Location = New System.Drawing.Point(384, 216)
        Me.cmdImportieren.Name = "cmdImportieren"
        Me.cmdImportieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdImportieren.Size = New System.Drawing.Size(113, 25)
        Me.cmdImportieren.TabIndex = 7
        Me.cmdImportieren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdImportieren.UseVisualStyleBackColor = False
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
        Me.txtBeschreibung.TabIndex = 6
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
        Me.txtBezeichnung.TabIndex = 0
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.BackColor = System.Drawing.SystemColors.Control
        Me.lblBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBeschreibung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeschreibung.Location = New System.Drawing.Point(16, 224)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBeschreibung.Size = New System.Drawing.Size(160, 32)
        Me.lblBeschreibung.TabIndex = 80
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
        Me.lblBezeichnung.TabIndex = 79
        '
        'lblImportdatei
        '
        Me.lblImportdatei.BackColor = System.Drawing.SystemColors.Control
        Me.lblImportdatei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblImportdatei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblImportdatei.Location = New System.Drawing.Point(16, 16)
        Me.lblImportdatei.Name = "lblImportdatei"
        Me.lblImportdatei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblImportdatei.Size = New System.Drawing.Size(160, 17)
        Me.lblImportdatei.TabIndex = 78
        '
        'txtImportdatei
        '
        Me.txtImportdatei.AcceptsReturn = True
        Me.txtImportdatei.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtImportdatei.Enabled = False
        Me.txtImportdatei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImportdatei.Location = New System.Drawing.Point(184, 16)
        Me.txtImportdatei.MaxLength = 0
        Me.txtImportdatei.Name = "txtImportdatei"
        Me.txtImportdatei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtImportdatei.Size = New System.Drawing.Size(185, 20)
        Me.txtImportdatei.TabIndex = 91
        '
        'dsSearchBackups
        '
        Me.dsSearchBackups.DataSetName = "dsSearchBackups"
        Me.dsSearchBackups.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Benutzerfeld1BindingSource
        '
        Me.Benutzerfeld1BindingSource.DataMember = "Benutzerfeld1"
        Me.Benutzerfeld1BindingSource.DataSource = Me.dsSearchBackups
        '
        'Benutzerfeld3BindingSource
        '
        Me.Benutzerfeld3BindingSource.DataMember = "Benutzerfeld3"
        Me.Benutzerfeld3BindingSource.DataSource = Me.dsSearchBackups
        '
        'Benutzerfeld2BindingSource
        '
        Me.Benutzerfeld2BindingSource.DataMember = "Benutzerfeld2"
        Me.Benutzerfeld2BindingSource.DataSource = Me.dsSearchBackups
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
        Me.cboBenutzerfeld1.TabIndex = 1
        Me.cboBenutzerfeld1.ValueMember = "ID"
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
        Me.cboBenutzerfeld3.TabIndex = 3
        Me.cboBenutzerfeld3.ValueMember = "ID"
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
        Me.cboBenutzerfeld2.TabIndex = 2
        Me.cboBenutzerfeld2.ValueMember = "ID"
        '
        'ssStatus
        '
        Me.ssStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.ssStatus.Location = New System.Drawing.Point(0, 288)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(511, 22)
        Me.ssStatus.TabIndex = 95
        Me.ssStatus.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'frmImport
        '
        Me.AcceptButton = Me.cmdImportieren
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(511, 310)
        Me.Controls.Add(Me.ssStatus)
        Me.Controls.Add(Me.cboBenutzerfeld1)
        Me.Controls.Add(Me.cboBenutzerfeld3)
        Me.Controls.Add(Me.cboBenutzerfeld2)
        Me.Controls.Add(Me.txtImportdatei)
        Me.Controls.Add(Me.lblBenutzerfeld1)
        Me.Controls.Add(Me.lblBenutzerfeld2)
        Me.Controls.Add(Me.lblBenutzerfeld3)
        Me.Controls.Add(Me.txtBenutzerfeld4)
        Me.Controls.Add(Me.lblBenutzerfeld4)
        Me.Controls.Add(Me.txtBenutzerfeld5)
        Me.Controls.Add(Me.lblBenutzerfeld5)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdImportieren)
        Me.Controls.Add(Me.txtBeschreibung)
        Me.Controls.Add(Me.txtBezeichnung)
        Me.Controls.Add(Me.lblBeschreibung)
        Me.Controls.Add(Me.lblBezeichnung)
        Me.Controls.Add(Me.lblImportdatei)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport"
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

    Public WithEvents lblBenutzerfeld1 As System.Windows.Forms.Label
    Public WithEvents lblBenutzerfeld2 As System.Windows.Forms.Label
    Public WithEvents lblBenutzerfeld3 As System.Windows.Forms.Label
    Friend WithEvents txtBenutzerfeld4 As System.Windows.Forms.TextBox
    Public WithEvents lblBenutzerfeld4 As System.Windows.Forms.Label
    Friend WithEvents txtBenutzerfeld5 As System.Windows.Forms.TextBox
    Public WithEvents lblBenutzerfeld5 As System.Windows.Forms.Label
    Public WithEvents cmdAbbrechen As System.Windows.Forms.Button
    Public WithEvents cmdImportieren As System.Windows.Forms.Button
    Public WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Public WithEvents txtBezeichnung As System.Windows.Forms.TextBox
    Public WithEvents lblBeschreibung As System.Windows.Forms.Label
    Public WithEvents lblBezeichnung As System.Windows.Forms.Label
    Public WithEvents lblImportdatei As System.Windows.Forms.Label
    Public WithEvents txtImportdatei As System.Windows.Forms.TextBox
    Friend WithEvents dsSearchBackups As dsSearchBackups
    Friend WithEvents Benutzerfeld1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Benutzerfeld3BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Benutzerfeld2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cboBenutzerfeld1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBenutzerfeld3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBenutzerfeld2 As System.Windows.Forms.ComboBox
    Friend WithEvents ssStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
End Class
