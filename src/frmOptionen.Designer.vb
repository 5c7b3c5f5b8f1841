<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public WithEvents cmdÜbernehmen As System.Windows.Forms.Button
    Public WithEvents cmdAbbrechen As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmdÜbernehmen = New System.Windows.Forms.Button
        Me.cmdAbbrechen = New System.Windows.Forms.Button
        Me.cboBenutzerfeld1 = New System.Windows.Forms.ComboBox
        Me.Benutzerfeld1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsSearchBackups = New SearchBackups.dsSearchBackups
        Me.cboBenutzerfeld3 = New System.Windows.Forms.ComboBox
        Me.Benutzerfeld3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboBenutzerfeld2 = New System.Windows.Forms.ComboBox
        Me.Benutzerfeld2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtBenutzerfeld1Name = New System.Windows.Forms.TextBox
        Me.txtBenutzerfeld2Name = New System.Windows.Forms.TextBox
        Me.txtBenutzerfeld4Name = New System.Windows.Forms.TextBox
        Me.txtBenutzerfeld3Name = New System.Windows.Forms.TextBox
        Me.txtBenutzerfeld5Name = New System.Windows.Forms.TextBox
        Me.lblBenutzerdefinierteFelderAnpassen = New System.Windows.Forms.Label
        Me.picBenutzerfeld1Löschen = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld1Ändern = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld2Löschen = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld2Ändern = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld3Löschen = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld3Ändern = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld3Hinzufügen = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld2Hinzufügen = New System.Windows.Forms.PictureBox
        Me.picBenutzerfeld1Hinzufügen = New System.Windows.Forms.PictureBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Benutzerfeld1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsSearchBackups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld1Löschen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld1Ändern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld2Löschen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld2Ändern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld3Löschen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld3Ändern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld3Hinzufügen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld2Hinzufügen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBenutzerfeld1Hinzufügen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdÜbernehmen
        '
        Me.cmdÜbernehmen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdÜbernehmen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdÜbernehmen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdÜbernehmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdÜbernehmen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdÜbernehmen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdÜbernehmen.Location = New System.Drawing.Point(16, 176)
        Me.cmdÜbernehmen.Name = "cmdÜbernehmen"
        Me.cmdÜbernehmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdÜbernehmen.Size = New System.Drawing.Size(105, 25)
        Me.cmdÜbernehmen.TabIndex = 8
        Me.cmdÜbernehmen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdÜbernehmen.UseVisualStyleBackColor = False
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAbbrechen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAbbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbbrechen.Location = New System.Drawing.Point(312, 176)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAbbrechen.Size = New System.Drawing.Size(105, 25)
        Me.cmdAbbrechen.TabIndex = 9
        Me.cmdAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAbbrechen.UseVisualStyleBackColor = False
        '
        'cboBenutzerfeld1
        '
        Me.cboBenutzerfeld1.DataSource = Me.Benutzerfeld1BindingSource
        Me.cboBenutzerfeld1.DisplayMember = "Auswahl"
        Me.cboBenutzerfeld1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBenutzerfeld1.FormattingEnabled = True
        Me.cboBenutzerfeld1.Location = New System.Drawing.Point(184, 40)
        Me.cboBenutzerfeld1.Name = "cboBenutzerfeld1"
        Me.cboBenutzerfeld1.Size = New System.Drawing.Size(173, 21)
        Me.cboBenutzerfeld1.TabIndex = 1
        Me.cboBenutzerfeld1.ValueMember = "ID"
        '
        'Benutzerfeld1BindingSource
        '
        Me.Benutzerfeld1BindingSource.DataMember = "Benutzerfeld1"
        Me.Benutzerfeld1BindingSource.DataSource = Me.dsSearchBackups
        '
        'dsSearchBackups
        '
        Me.dsSearchBackups.DataSetName = "dsSearchBackups"
        Me.dsSearchBackups.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cboBenutzerfeld3
        '
        Me.cboBenutzerfeld3.DataSource = Me.Benutzerfeld3BindingSource
        Me.cboBenutzerfeld3.DisplayMember = "Auswahl"
        Me.cboBenutzerfeld3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBenutzerfeld3.FormattingEnabled = True
        Me.cboBenutzerfeld3.Location = New System.Drawing.Point(184, 88)
        Me.cboBenutzerfeld3.Name = "cboBenutzerfeld3"
        Me.cboBenutzerfeld3.Size = New System.Drawing.Size(173, 21)
        Me.cboBenutzerfeld3.TabIndex = 5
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
        Me.cboBenutzerfeld2.Location = New System.Drawing.Point(184, 64)
        Me.cboBenutzerfeld2.Name = "cboBenutzerfeld2"
        Me.cboBenutzerfeld2.Size = New System.Drawing.Size(173, 21)
        Me.cboBenutzerfeld2.TabIndex = 3
        Me.cboBenutzerfeld2.ValueMember = "ID"
        '
        'Benutzerfeld2BindingSource
        '
        Me.Benutzerfeld2BindingSource.DataMember = "Benutzerfeld2"
        Me.Benutzerfeld2BindingSource.DataSource = Me.dsSearchBackups
        '
        'txtBenutzerfeld1Name
        '
        Me.txtBenutzerfeld1Name.Location = New System.Drawing.Point(16, 40)
        Me.txtBenutzerfeld1Name.Name = "txtBenutzerfeld1Name"
        Me.txtBenutzerfeld1Name.Size = New System.Drawing.Size(160, 20)
        Me.txtBenutzerfeld1Name.TabIndex = 0
        '
        'txtBenutzerfeld2Name
        '
        Me.txtBenutzerfeld2Name.Location = New System.Drawing.Point(16, 64)
        Me.txtBenutzerfeld2Name.Name = "txtBenutzerfeld2Name"
        Me.txtBenutzerfeld2Name.Size = New System.Drawing.Size(160, 20)
        Me.txtBenutzerfeld2Name.TabIndex = 2
        '
        'txtBenutzerfeld4Name
        '
        Me.txtBenutzerfeld4Name.Location = New System.Drawing.Point(16, 112)
        Me.txtBenutzerfeld4Name.Name = "txtBenutzerfeld4Name"
        Me.txtBenutzerfeld4Name.Size = New System.Drawing.Size(160, 20)
        Me.txtBenutzerfeld4Name.TabIndex = 6
        '
        'txtBenutzerfeld3Name
        '
        Me.txtBenutzerfeld3Name.Location = New System.Drawing.Point(16, 88)
        Me.txtBenutzerfeld3Name.Name = "txtBenutzerfeld3Name"
        Me.txtBenutzerfeld3Name.Size = New System.Drawing.Size(160, 20)
        Me.txtBenutzerfeld3Name.TabIndex = 4
        '
        'txtBenutzerfeld5Name
        '
        Me.txtBenutzerfeld5Name.Location = New System.Drawing.Point(16, 136)
        Me.txtBenutzerfeld5Name.Name = "txtBenutzerfeld5Name"
        Me.txtBenutzerfeld5Name.Size = New System.Drawing.Size(160, 20)
        Me.txtBenutzerfeld5Name.TabIndex = 7
        '
        'lblBenutzerdefinierteFelderAnpassen
        '
        Me.lblBenutzerdefinierteFelderAnpassen.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenutzerdefinierteFelderAnpassen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenutzerdefinierteFelderAnpassen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenutzerdefinierteFelderAnpassen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenutzerdefinierteFelderAnpassen.Location = New System.Drawing.Point(16, 16)
        Me.lblBenutzerdefinierteFelderAnpassen.Name = "lblBenutzerdefinierteFelderAnpassen"
        Me.lblBenutzerdefinierteFelderAnpassen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenutzerdefinierteFelderAnpassen.Size = New System.Drawing.Size(400, 17)
        Me.lblBenutzerdefinierteFelderAnpassen.TabIndex = 88
        '
        'picBenutzerfeld1Löschen
        '
        Me.picBenutzerfeld1Löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld1Löschen.Location = New System.Drawing.Point(400, 42)
        Me.picBenutzerfeld1Löschen.Name = "picBenutzerfeld1Löschen"
        Me.picBenutzerfeld1Löschen.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld1Löschen.TabIndex = 90
        Me.picBenutzerfeld1Löschen.TabStop = False
        '
        'picBenutzerfeld1Ändern
        '
        Me.picBenutzerfeld1Ändern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld1Ändern.Location = New System.Drawing.Point(380, 42)
        Me.picBenutzerfeld1Ändern.Name = "picBenutzerfeld1Ändern"
        Me.picBenutzerfeld1Ändern.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld1Ändern.TabIndex = 89
        Me.picBenutzerfeld1Ändern.TabStop = False
        '
        'picBenutzerfeld2Löschen
        '
        Me.picBenutzerfeld2Löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld2Löschen.Location = New System.Drawing.Point(400, 66)
        Me.picBenutzerfeld2Löschen.Name = "picBenutzerfeld2Löschen"
        Me.picBenutzerfeld2Löschen.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld2Löschen.TabIndex = 92
        Me.picBenutzerfeld2Löschen.TabStop = False
        '
        'picBenutzerfeld2Ändern
        '
        Me.picBenutzerfeld2Ändern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld2Ändern.Location = New System.Drawing.Point(380, 66)
        Me.picBenutzerfeld2Ändern.Name = "picBenutzerfeld2Ändern"
        Me.picBenutzerfeld2Ändern.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld2Ändern.TabIndex = 91
        Me.picBenutzerfeld2Ändern.TabStop = False
        '
        'picBenutzerfeld3Löschen
        '
        Me.picBenutzerfeld3Löschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld3Löschen.Location = New System.Drawing.Point(400, 90)
        Me.picBenutzerfeld3Löschen.Name = "picBenutzerfeld3Löschen"
        Me.picBenutzerfeld3Löschen.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld3Löschen.TabIndex = 94
        Me.picBenutzerfeld3Löschen.TabStop = False
        '
        'picBenutzerfeld3Ändern
        '
        Me.picBenutzerfeld3Ändern.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld3Ändern.Location = New System.Drawing.Point(380, 90)
        Me.picBenutzerfeld3Ändern.Name = "picBenutzerfeld3Ändern"
        Me.picBenutzerfeld3Ändern.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld3Ändern.TabIndex = 93
        Me.picBenutzerfeld3Ändern.TabStop = False
        '
        'picBenutzerfeld3Hinzufügen
        '
        Me.picBenutzerfeld3Hinzufügen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld3Hinzufügen.Location = New System.Drawing.Point(360, 90)
        Me.picBenutzerfeld3Hinzufügen.Name = "picBenutzerfeld3Hinzufügen"
        Me.picBenutzerfeld3Hinzufügen.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld3Hinzufügen.TabIndex = 97
        Me.picBenutzerfeld3Hinzufügen.TabStop = False
        '
        'picBenutzerfeld2Hinzufügen
        '
        Me.picBenutzerfeld2Hinzufügen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld2Hinzufügen.Location = New System.Drawing.Point(360, 66)
        Me.picBenutzerfeld2Hinzufügen.Name = "picBenutzerfeld2Hinzufügen"
        Me.picBenutzerfeld2Hinzufügen.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld2Hinzufügen.TabIndex = 96
        Me.picBenutzerfeld2Hinzufügen.TabStop = False
        '
        'picBenutzerfeld1Hinzufügen
        '
        Me.picBenutzerfeld1Hinzufügen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBenutzerfeld1Hinzufügen.Location = New System.Drawing.Point(360, 42)
        Me.picBenutzerfeld1Hinzufügen.Name = "picBenutzerfeld1Hinzufügen"
        Me.picBenutzerfeld1Hinzufügen.Size = New System.Drawing.Size(16, 16)
        Me.picBenutzerfeld1Hinzufügen.TabIndex = 95
        Me.picBenutzerfeld1Hinzufügen.TabStop = False
        '
        'frmOptionen
        '
        Me.AcceptButton = Me.cmdÜbernehmen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(432, 216)
        Me.Controls.Add(Me.picBenutzerfeld3Hinzufügen)
        Me.Controls.Add(Me.picBenutzerfeld2Hinzufügen)
        Me.Controls.Add(Me.picBenutzerfeld1Hinzufügen)
        Me.Controls.Add(Me.picBenutzerfeld3Löschen)
        Me.Controls.Add(Me.picBenutzerfeld3Ändern)
        Me.Controls.Add(Me.picBenutzerfeld2Löschen)
        Me.Controls.Add(Me.picBenutzerfeld2Ändern)
        Me.Controls.Add(Me.picBenutzerfeld1Löschen)
        Me.Controls.Add(Me.picBenutzerfeld1Ändern)
        Me.Controls.Add(Me.lblBenutzerdefinierteFelderAnpassen)
        Me.Controls.Add(Me.txtBenutzerfeld5Name)
        Me.Controls.Add(Me.txtBenutzerfeld4Name)
        Me.Controls.Add(Me.txtBenutzerfeld3Name)
        Me.Controls.Add(Me.txtBenutzerfeld2Name)
        Me.Controls.Add(Me.txtBenutzerfeld1Name)
        Me.Controls.Add(Me.cboBenutzerfeld1)
        Me.Controls.Add(Me.cboBenutzerfeld3)
        Me.Controls.Add(Me.cboBenutzerfeld2)
        Me.Controls.Add(Me.cmdÜbernehmen)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptionen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.Benutzerfeld1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsSearchBackups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Benutzerfeld3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Benutzerfeld2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld1Löschen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld1Ändern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld2Löschen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld2Ändern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld3Löschen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld3Ändern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld3Hinzufügen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld2Hinzufügen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBenutzerfeld1Hinzufügen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboBenutzerfeld1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBenutzerfeld3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBenutzerfeld2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtBenutzerfeld1Name As System.Windows.Forms.TextBox
    Friend WithEvents txtBenutzerfeld2Name As System.Windows.Forms.TextBox
    Friend WithEvents txtBenutzerfeld4Name As System.Windows.Forms.TextBox
    Friend WithEvents txtBenutzerfeld3Name As System.Windows.Forms.TextBox
    Friend WithEvents txtBenutzerfeld5Name As System.Windows.Forms.TextBox
    Public WithEvents lblBenutzerdefinierteFelderAnpassen As System.Windows.Forms.Label
    Friend WithEvents picBenutzerfeld1Löschen As System.Windows.Forms.PictureBox
    Friend WithEvents picBenutzerfeld1Ändern As System.Windows.Forms.PictureBox
    Friend WithEvents picBenutzerfeld2Löschen As System.Windows.Forms.PictureBox
    Friend WithEvents picBenutzerfeld2Ändern As System.Windows.Forms.PictureBox
    Friend WithEvents picBenutzerfeld3Löschen As System.Windows.Forms.PictureBox
    Friend WithEvents picBenutzerfeld3Ändern As System.Windows.Forms.PictureBox
    Friend WithEvents dsSearchBackups As SearchBackups.dsSearchBackups
    Friend WithEvents Benutzerfeld1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Benutzerfeld2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Benutzerfeld3BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents picBenutzerfeld3Hinzufügen As System.Windows.Forms.PictureBox
    Friend WithEvents picBenutzerfeld2Hinzufügen As System.Windows.Forms.PictureBox
    Friend WithEvents picBenutzerfeld1Hinzufügen As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
