<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchnellsuche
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
        Me.components = New System.ComponentModel.Container
        Me.MedienBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSearchBackups = New SearchBackups.dsSearchBackups
        Me.MedienTableAdapter = New SearchBackups.dsSearchBackupsTableAdapters.MedienTableAdapter
        Me.lstDatenträger = New System.Windows.Forms.ListBox
        Me.grpBezeichnung = New System.Windows.Forms.GroupBox
        Me.txtBezeichnung = New System.Windows.Forms.TextBox
        Me.cmdZeigeDatenträger = New System.Windows.Forms.Button
        Me.cmdAbbrechen = New System.Windows.Forms.Button
        CType(Me.MedienBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSearchBackups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBezeichnung.SuspendLayout()
        Me.SuspendLayout()
        '
        'MedienBindingSource
        '
        Me.MedienBindingSource.DataMember = "Medien"
        Me.MedienBindingSource.DataSource = Me.DsSearchBackups
        '
        'DsSearchBackups
        '
        Me.DsSearchBackups.DataSetName = "dsSearchBackups"
        Me.DsSearchBackups.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MedienTableAdapter
        '
        Me.MedienTableAdapter.ClearBeforeFill = True
        '
        'lstDatenträger
        '
        Me.lstDatenträger.DataSource = Me.MedienBindingSource
        Me.lstDatenträger.DisplayMember = "Bezeichnung"
        Me.lstDatenträger.FormattingEnabled = True
        Me.lstDatenträger.Location = New System.Drawing.Point(16, 64)
        Me.lstDatenträger.Name = "lstDatenträger"
        Me.lstDatenträger.Size = New System.Drawing.Size(368, 264)
        Me.lstDatenträger.TabIndex = 1
        Me.lstDatenträger.ValueMember = "ID"
        '
        'grpBezeichnung
        '
        Me.grpBezeichnung.Controls.Add(Me.txtBezeichnung)
        Me.grpBezeichnung.Location = New System.Drawing.Point(16, 16)
        Me.grpBezeichnung.Name = "grpBezeichnung"
        Me.grpBezeichnung.Size = New System.Drawing.Size(368, 44)
        Me.grpBezeichnung.TabIndex = 0
        Me.grpBezeichnung.TabStop = False
        '
        'txtBezeichnung
        '
        Me.txtBezeichnung.Location = New System.Drawing.Point(8, 16)
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.Size = New System.Drawing.Size(352, 20)
        Me.txtBezeichnung.TabIndex = 0
        '
        'cmdZeigeDatenträger
        '
        Me.cmdZeigeDatenträger.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdZeigeDatenträger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZeigeDatenträger.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdZeigeDatenträger.Location = New System.Drawing.Point(16, 336)
        Me.cmdZeigeDatenträger.Name = "cmdZeigeDatenträger"
        Me.cmdZeigeDatenträger.Size = New System.Drawing.Size(152, 23)
        Me.cmdZeigeDatenträger.TabIndex = 2
        Me.cmdZeigeDatenträger.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdZeigeDatenträger.UseVisualStyleBackColor = True
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbbrechen.Location = New System.Drawing.Point(232, 336)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.Size = New System.Drawing.Size(152, 23)
        Me.cmdAbbrechen.TabIndex = 3
        Me.cmdAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAbbrechen.UseVisualStyleBackColor = True
        '
        'frmSchnellsuche
        '
        Me.AcceptButton = Me.cmdZeigeDatenträger
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(400, 375)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdZeigeDatenträger)
        Me.Controls.Add(Me.grpBezeichnung)
        Me.Controls.Add(Me.lstDatenträger)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSchnellsuche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.MedienBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSearchBackups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBezeichnung.ResumeLayout(False)
        Me.grpBezeichnung.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsSearchBackups As SearchBackups.dsSearchBackups
    Friend WithEvents MedienBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MedienTableAdapter As SearchBackups.dsSearchBackupsTableAdapters.MedienTableAdapter
    Friend WithEvents lstDatenträger As System.Windows.Forms.ListBox
    Friend WithEvents grpBezeichnung As System.Windows.Forms.GroupBox
    Friend WithEvents txtBezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents cmdZeigeDatenträger As System.Windows.Forms.Button
    Friend WithEvents cmdAbbrechen As System.Windows.Forms.Button
End Class
