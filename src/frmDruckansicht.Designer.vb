<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDruckansicht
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
        Me.ustDruckansicht = New Framework.UserControls.UserTable()
        Me.cmdDrucken = New System.Windows.Forms.Button()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.cmdZurück = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ustDruckansicht
        '
        Me.ustDruckansicht.DefaultValuePriority = Framework.UserControls.UserTable.enumDefaultValuePriority.Default
        Me.ustDruckansicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ustDruckansicht.GridColor = System.Drawing.Color.Black
        Me.ustDruckansicht.LicenseKey = Nothing
        Me.ustDruckansicht.Location = New System.Drawing.Point(8, 40)
        Me.ustDruckansicht.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ustDruckansicht.Name = "ustDruckansicht"
        Me.ustDruckansicht.NoControlUpdate = False
        Me.ustDruckansicht.Size = New System.Drawing.Size(748, 504)
        Me.ustDruckansicht.StaticColumnCount = 0
        Me.ustDruckansicht.StaticRowCount = 0
        Me.ustDruckansicht.TabIndex = 0
        '
        'cmdDrucken
        '
        Me.cmdDrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDrucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDrucken.Location = New System.Drawing.Point(644, 8)
        Me.cmdDrucken.Name = "cmdDrucken"
        Me.cmdDrucken.Size = New System.Drawing.Size(112, 24)
        Me.cmdDrucken.TabIndex = 2
        Me.cmdDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDrucken.UseVisualStyleBackColor = True
        '
        'PrintDocument
        '
        Me.PrintDocument.OriginAtMargins = True
        '
        'cmdZurück
        '
        Me.cmdZurück.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZurück.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZurück.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdZurück.Location = New System.Drawing.Point(8, 8)
        Me.cmdZurück.Name = "cmdZurück"
        Me.cmdZurück.Size = New System.Drawing.Size(112, 24)
        Me.cmdZurück.TabIndex = 1
        Me.cmdZurück.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdZurück.UseVisualStyleBackColor = True
        '
        'frmDruckansicht
        '
        Me.AcceptButton = Me.cmdZurück
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdZurück
        Me.ClientSize = New System.Drawing.Size(762, 551)
        Me.Controls.Add(Me.cmdZurück)
        Me.Controls.Add(Me.cmdDrucken)
        Me.Controls.Add(Me.ustDruckansicht)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDruckansicht"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ustDruckansicht As Framework.UserControls.UserTable
    Friend WithEvents cmdDrucken As System.Windows.Forms.Button
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdZurück As System.Windows.Forms.Button
End Class
