<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSuchen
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
        Me.grpSuchbegriff = New System.Windows.Forms.GroupBox
        Me.txtSuchbegriff = New System.Windows.Forms.TextBox
        Me.cmdSuchen = New System.Windows.Forms.Button
        Me.lvwErgebnisse = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colPfad = New System.Windows.Forms.ColumnHeader
        Me.colDatenträger = New System.Windows.Forms.ColumnHeader
        Me.cmdZeigeInhalt = New System.Windows.Forms.Button
        Me.cmdAbbrechen = New System.Windows.Forms.Button
        Me.grpSuchbegriff.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSuchbegriff
        '
        Me.grpSuchbegriff.Controls.Add(Me.txtSuchbegriff)
        Me.grpSuchbegriff.Controls.Add(Me.cmdSuchen)
        Me.grpSuchbegriff.Location = New System.Drawing.Point(16, 16)
        Me.grpSuchbegriff.Name = "grpSuchbegriff"
        Me.grpSuchbegriff.Size = New System.Drawing.Size(568, 48)
        Me.grpSuchbegriff.TabIndex = 0
        Me.grpSuchbegriff.TabStop = False
        '
        'txtSuchbegriff
        '
        Me.txtSuchbegriff.Location = New System.Drawing.Point(8, 18)
        Me.txtSuchbegriff.Name = "txtSuchbegriff"
        Me.txtSuchbegriff.Size = New System.Drawing.Size(424, 20)
        Me.txtSuchbegriff.TabIndex = 0
        '
        'cmdSuchen
        '
        Me.cmdSuchen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSuchen.Location = New System.Drawing.Point(440, 16)
        Me.cmdSuchen.Name = "cmdSuchen"
        Me.cmdSuchen.Size = New System.Drawing.Size(120, 23)
        Me.cmdSuchen.TabIndex = 1
        Me.cmdSuchen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSuchen.UseVisualStyleBackColor = True
        '
        'lvwErgebnisse
        '
        Me.lvwErgebnisse.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colPfad, Me.colDatenträger})
        Me.lvwErgebnisse.FullRowSelect = True
        Me.lvwErgebnisse.HideSelection = False
        Me.lvwErgebnisse.Location = New System.Drawing.Point(16, 72)
        Me.lvwErgebnisse.MultiSelect = False
        Me.lvwErgebnisse.Name = "lvwErgebnisse"
        Me.lvwErgebnisse.Size = New System.Drawing.Size(568, 288)
        Me.lvwErgebnisse.TabIndex = 1
        Me.lvwErgebnisse.UseCompatibleStateImageBehavior = False
        Me.lvwErgebnisse.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Width = 180
        '
        'colPfad
        '
        Me.colPfad.Width = 240
        '
        'colDatenträger
        '
        Me.colDatenträger.Width = 140
        '
        'cmdZeigeInhalt
        '
        Me.cmdZeigeInhalt.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdZeigeInhalt.Enabled = False
        Me.cmdZeigeInhalt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZeigeInhalt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdZeigeInhalt.Location = New System.Drawing.Point(16, 368)
        Me.cmdZeigeInhalt.Name = "cmdZeigeInhalt"
        Me.cmdZeigeInhalt.Size = New System.Drawing.Size(152, 23)
        Me.cmdZeigeInhalt.TabIndex = 2
        Me.cmdZeigeInhalt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdZeigeInhalt.UseVisualStyleBackColor = True
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbbrechen.Location = New System.Drawing.Point(432, 368)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.Size = New System.Drawing.Size(152, 23)
        Me.cmdAbbrechen.TabIndex = 3
        Me.cmdAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAbbrechen.UseVisualStyleBackColor = True
        '
        'frmSuchen
        '
        Me.AcceptButton = Me.cmdSuchen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(600, 407)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdZeigeInhalt)
        Me.Controls.Add(Me.lvwErgebnisse)
        Me.Controls.Add(Me.grpSuchbegriff)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSuchen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.grpSuchbegriff.ResumeLayout(False)
        Me.grpSuchbegriff.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSuchbegriff As System.Windows.Forms.GroupBox
    Friend WithEvents txtSuchbegriff As System.Windows.Forms.TextBox
    Friend WithEvents cmdSuchen As System.Windows.Forms.Button
    Friend WithEvents lvwErgebnisse As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPfad As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDatenträger As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdZeigeInhalt As System.Windows.Forms.Button
    Friend WithEvents cmdAbbrechen As System.Windows.Forms.Button
End Class
