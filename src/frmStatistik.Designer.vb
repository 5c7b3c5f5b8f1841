<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistik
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
    Public WithEvents cmdStatistikAktualisieren As System.Windows.Forms.Button
    Public WithEvents cmdAbbrechen As System.Windows.Forms.Button
    Public WithEvents lblDurchschnittsanzahlDateien As System.Windows.Forms.Label
    Public WithEvents lblDurchschnittsanzahlOrdner As System.Windows.Forms.Label
    Public WithEvents lblDurchschnittsgröße As System.Windows.Forms.Label
    Public WithEvents lblGesamtanzahlDateien As System.Windows.Forms.Label
    Public WithEvents lblGesamtanzahlOrdner As System.Windows.Forms.Label
    Public WithEvents lblGesamtgröße As System.Windows.Forms.Label
    Public WithEvents lblAnzahl As System.Windows.Forms.Label
    Public WithEvents lblDurchschnittsanzahlDateienText As System.Windows.Forms.Label
    Public WithEvents lblDurchschnittsanzahlOrdnerText As System.Windows.Forms.Label
    Public WithEvents lblDurchschnittsgrößeText As System.Windows.Forms.Label
    Public WithEvents lblGesamtanzahlDateienText As System.Windows.Forms.Label
    Public WithEvents lblGesamtanzahlOrdnerText As System.Windows.Forms.Label
    Public WithEvents lblGesamtgrößeText As System.Windows.Forms.Label
    Public WithEvents lblAnzahlText As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdStatistikAktualisieren = New System.Windows.Forms.Button
        Me.cmdAbbrechen = New System.Windows.Forms.Button
        Me.lblDurchschnittsanzahlDateien = New System.Windows.Forms.Label
        Me.lblDurchschnittsanzahlOrdner = New System.Windows.Forms.Label
        Me.lblDurchschnittsgröße = New System.Windows.Forms.Label
        Me.lblGesamtanzahlDateien = New System.Windows.Forms.Label
        Me.lblGesamtanzahlOrdner = New System.Windows.Forms.Label
        Me.lblGesamtgröße = New System.Windows.Forms.Label
        Me.lblAnzahl = New System.Windows.Forms.Label
        Me.lblDurchschnittsanzahlDateienText = New System.Windows.Forms.Label
        Me.lblDurchschnittsanzahlOrdnerText = New System.Windows.Forms.Label
        Me.lblDurchschnittsgrößeText = New System.Windows.Forms.Label
        Me.lblGesamtanzahlDateienText = New System.Windows.Forms.Label
        Me.lblGesamtanzahlOrdnerText = New System.Windows.Forms.Label
        Me.lblGesamtgrößeText = New System.Windows.Forms.Label
        Me.lblAnzahlText = New System.Windows.Forms.Label
        Me.ssStatus = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.pbStatus = New System.Windows.Forms.ToolStripProgressBar
        Me.lblDatenbankgröße = New System.Windows.Forms.Label
        Me.lblDatenbankgrößeText = New System.Windows.Forms.Label
        Me.ssStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdStatistikAktualisieren
        '
        Me.cmdStatistikAktualisieren.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatistikAktualisieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatistikAktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatistikAktualisieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatistikAktualisieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStatistikAktualisieren.Location = New System.Drawing.Point(16, 16)
        Me.cmdStatistikAktualisieren.Name = "cmdStatistikAktualisieren"
        Me.cmdStatistikAktualisieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatistikAktualisieren.Size = New System.Drawing.Size(112, 24)
        Me.cmdStatistikAktualisieren.TabIndex = 0
        Me.cmdStatistikAktualisieren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdStatistikAktualisieren.UseVisualStyleBackColor = False
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAbbrechen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAbbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAbbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbbrechen.Location = New System.Drawing.Point(424, 16)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAbbrechen.Size = New System.Drawing.Size(112, 24)
        Me.cmdAbbrechen.TabIndex = 1
        Me.cmdAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAbbrechen.UseVisualStyleBackColor = False
        '
        'lblDurchschnittsanzahlDateien
        '
        Me.lblDurchschnittsanzahlDateien.BackColor = System.Drawing.SystemColors.Control
        Me.lblDurchschnittsanzahlDateien.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDurchschnittsanzahlDateien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDurchschnittsanzahlDateien.Location = New System.Drawing.Point(280, 168)
        Me.lblDurchschnittsanzahlDateien.Name = "lblDurchschnittsanzahlDateien"
        Me.lblDurchschnittsanzahlDateien.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDurchschnittsanzahlDateien.Size = New System.Drawing.Size(209, 17)
        Me.lblDurchschnittsanzahlDateien.TabIndex = 17
        Me.lblDurchschnittsanzahlDateien.Text = "-"
        '
        'lblDurchschnittsanzahlOrdner
        '
        Me.lblDurchschnittsanzahlOrdner.BackColor = System.Drawing.SystemColors.Control
        Me.lblDurchschnittsanzahlOrdner.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDurchschnittsanzahlOrdner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDurchschnittsanzahlOrdner.Location = New System.Drawing.Point(280, 152)
        Me.lblDurchschnittsanzahlOrdner.Name = "lblDurchschnittsanzahlOrdner"
        Me.lblDurchschnittsanzahlOrdner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDurchschnittsanzahlOrdner.Size = New System.Drawing.Size(209, 17)
        Me.lblDurchschnittsanzahlOrdner.TabIndex = 16
        Me.lblDurchschnittsanzahlOrdner.Text = "-"
        '
        'lblDurchschnittsgröße
        '
        Me.lblDurchschnittsgröße.BackColor = System.Drawing.SystemColors.Control
        Me.lblDurchschnittsgröße.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDurchschnittsgröße.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDurchschnittsgröße.Location = New System.Drawing.Point(280, 136)
        Me.lblDurchschnittsgröße.Name = "lblDurchschnittsgröße"
        Me.lblDurchschnittsgröße.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDurchschnittsgröße.Size = New System.Drawing.Size(209, 17)
        Me.lblDurchschnittsgröße.TabIndex = 15
        Me.lblDurchschnittsgröße.Text = "-"
        '
        'lblGesamtanzahlDateien
        '
        Me.lblGesamtanzahlDateien.BackColor = System.Drawing.SystemColors.Control
        Me.lblGesamtanzahlDateien.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesamtanzahlDateien.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamtanzahlDateien.Location = New System.Drawing.Point(280, 112)
        Me.lblGesamtanzahlDateien.Name = "lblGesamtanzahlDateien"
        Me.lblGesamtanzahlDateien.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGesamtanzahlDateien.Size = New System.Drawing.Size(209, 17)
        Me.lblGesamtanzahlDateien.TabIndex = 14
        Me.lblGesamtanzahlDateien.Text = "-"
        '
        'lblGesamtanzahlOrdner
        '
        Me.lblGesamtanzahlOrdner.BackColor = System.Drawing.SystemColors.Control
        Me.lblGesamtanzahlOrdner.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesamtanzahlOrdner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamtanzahlOrdner.Location = New System.Drawing.Point(280, 96)
        Me.lblGesamtanzahlOrdner.Name = "lblGesamtanzahlOrdner"
        Me.lblGesamtanzahlOrdner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGesamtanzahlOrdner.Size = New System.Drawing.Size(209, 17)
        Me.lblGesamtanzahlOrdner.TabIndex = 13
        Me.lblGesamtanzahlOrdner.Text = "-"
        '
        'lblGesamtgröße
        '
        Me.lblGesamtgröße.BackColor = System.Drawing.SystemColors.Control
        Me.lblGesamtgröße.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesamtgröße.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamtgröße.Location = New System.Drawing.Point(280, 80)
        Me.lblGesamtgröße.Name = "lblGesamtgröße"
        Me.lblGesamtgröße.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGesamtgröße.Size = New System.Drawing.Size(209, 17)
        Me.lblGesamtgröße.TabIndex = 12
        Me.lblGesamtgröße.Text = "-"
        '
        'lblAnzahl
        '
        Me.lblAnzahl.BackColor = System.Drawing.SystemColors.Control
        Me.lblAnzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnzahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnzahl.Location = New System.Drawing.Point(280, 56)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnzahl.Size = New System.Drawing.Size(209, 17)
        Me.lblAnzahl.TabIndex = 11
        Me.lblAnzahl.Text = "-"
        '
        'lblDurchschnittsanzahlDateienText
        '
        Me.lblDurchschnittsanzahlDateienText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDurchschnittsanzahlDateienText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDurchschnittsanzahlDateienText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDurchschnittsanzahlDateienText.Location = New System.Drawing.Point(64, 168)
        Me.lblDurchschnittsanzahlDateienText.Name = "lblDurchschnittsanzahlDateienText"
        Me.lblDurchschnittsanzahlDateienText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDurchschnittsanzahlDateienText.Size = New System.Drawing.Size(209, 17)
        Me.lblDurchschnittsanzahlDateienText.TabIndex = 10
        '
        'lblDurchschnittsanzahlOrdnerText
        '
        Me.lblDurchschnittsanzahlOrdnerText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDurchschnittsanzahlOrdnerText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDurchschnittsanzahlOrdnerText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDurchschnittsanzahlOrdnerText.Location = New System.Drawing.Point(64, 152)
        Me.lblDurchschnittsanzahlOrdnerText.Name = "lblDurchschnittsanzahlOrdnerText"
        Me.lblDurchschnittsanzahlOrdnerText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDurchschnittsanzahlOrdnerText.Size = New System.Drawing.Size(209, 17)
        Me.lblDurchschnittsanzahlOrdnerText.TabIndex = 9
        '
        'lblDurchschnittsgrößeText
        '
        Me.lblDurchschnittsgrößeText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDurchschnittsgrößeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDurchschnittsgrößeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDurchschnittsgrößeText.Location = New System.Drawing.Point(64, 136)
        Me.lblDurchschnittsgrößeText.Name = "lblDurchschnittsgrößeText"
        Me.lblDurchschnittsgrößeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDurchschnittsgrößeText.Size = New System.Drawing.Size(209, 17)
        Me.lblDurchschnittsgrößeText.TabIndex = 8
        '
        'lblGesamtanzahlDateienText
        '
        Me.lblGesamtanzahlDateienText.BackColor = System.Drawing.SystemColors.Control
        Me.lblGesamtanzahlDateienText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesamtanzahlDateienText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamtanzahlDateienText.Location = New System.Drawing.Point(64, 112)
        Me.lblGesamtanzahlDateienText.Name = "lblGesamtanzahlDateienText"
        Me.lblGesamtanzahlDateienText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGesamtanzahlDateienText.Size = New System.Drawing.Size(209, 17)
        Me.lblGesamtanzahlDateienText.TabIndex = 7
        '
        'lblGesamtanzahlOrdnerText
        '
        Me.lblGesamtanzahlOrdnerText.BackColor = System.Drawing.SystemColors.Control
        Me.lblGesamtanzahlOrdnerText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesamtanzahlOrdnerText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamtanzahlOrdnerText.Location = New System.Drawing.Point(64, 96)
        Me.lblGesamtanzahlOrdnerText.Name = "lblGesamtanzahlOrdnerText"
        Me.lblGesamtanzahlOrdnerText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGesamtanzahlOrdnerText.Size = New System.Drawing.Size(209, 17)
        Me.lblGesamtanzahlOrdnerText.TabIndex = 6
        '
        'lblGesamtgrößeText
        '
        Me.lblGesamtgrößeText.BackColor = System.Drawing.SystemColors.Control
        Me.lblGesamtgrößeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGesamtgrößeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGesamtgrößeText.Location = New System.Drawing.Point(64, 80)
        Me.lblGesamtgrößeText.Name = "lblGesamtgrößeText"
        Me.lblGesamtgrößeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGesamtgrößeText.Size = New System.Drawing.Size(209, 17)
        Me.lblGesamtgrößeText.TabIndex = 5
        '
        'lblAnzahlText
        '
        Me.lblAnzahlText.BackColor = System.Drawing.SystemColors.Control
        Me.lblAnzahlText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAnzahlText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnzahlText.Location = New System.Drawing.Point(64, 56)
        Me.lblAnzahlText.Name = "lblAnzahlText"
        Me.lblAnzahlText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnzahlText.Size = New System.Drawing.Size(209, 17)
        Me.lblAnzahlText.TabIndex = 4
        '
        'ssStatus
        '
        Me.ssStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.pbStatus})
        Me.ssStatus.Location = New System.Drawing.Point(0, 223)
        Me.ssStatus.Name = "ssStatus"
        Me.ssStatus.Size = New System.Drawing.Size(553, 22)
        Me.ssStatus.TabIndex = 74
        Me.ssStatus.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = False
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(150, 17)
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbStatus
        '
        Me.pbStatus.Maximum = 6
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(380, 16)
        Me.pbStatus.Step = 1
        '
        'lblDatenbankgröße
        '
        Me.lblDatenbankgröße.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenbankgröße.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenbankgröße.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenbankgröße.Location = New System.Drawing.Point(280, 192)
        Me.lblDatenbankgröße.Name = "lblDatenbankgröße"
        Me.lblDatenbankgröße.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenbankgröße.Size = New System.Drawing.Size(209, 17)
        Me.lblDatenbankgröße.TabIndex = 76
        Me.lblDatenbankgröße.Text = "-"
        '
        'lblDatenbankgrößeText
        '
        Me.lblDatenbankgrößeText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenbankgrößeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenbankgrößeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenbankgrößeText.Location = New System.Drawing.Point(64, 192)
        Me.lblDatenbankgrößeText.Name = "lblDatenbankgrößeText"
        Me.lblDatenbankgrößeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenbankgrößeText.Size = New System.Drawing.Size(209, 17)
        Me.lblDatenbankgrößeText.TabIndex = 75
        '
        'frmStatistik
        '
        Me.AcceptButton = Me.cmdStatistikAktualisieren
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdAbbrechen
        Me.ClientSize = New System.Drawing.Size(553, 245)
        Me.Controls.Add(Me.lblDatenbankgröße)
        Me.Controls.Add(Me.lblDatenbankgrößeText)
        Me.Controls.Add(Me.ssStatus)
        Me.Controls.Add(Me.cmdStatistikAktualisieren)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.lblDurchschnittsanzahlDateien)
        Me.Controls.Add(Me.lblDurchschnittsanzahlOrdner)
        Me.Controls.Add(Me.lblDurchschnittsgröße)
        Me.Controls.Add(Me.lblGesamtanzahlDateien)
        Me.Controls.Add(Me.lblGesamtanzahlOrdner)
        Me.Controls.Add(Me.lblGesamtgröße)
        Me.Controls.Add(Me.lblAnzahl)
        Me.Controls.Add(Me.lblDurchschnittsanzahlDateienText)
        Me.Controls.Add(Me.lblDurchschnittsanzahlOrdnerText)
        Me.Controls.Add(Me.lblDurchschnittsgrößeText)
        Me.Controls.Add(Me.lblGesamtanzahlDateienText)
        Me.Controls.Add(Me.lblGesamtanzahlOrdnerText)
        Me.Controls.Add(Me.lblGesamtgrößeText)
        Me.Controls.Add(Me.lblAnzahlText)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStatistik"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ssStatus.ResumeLayout(False)
        Me.ssStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ssStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pbStatus As System.Windows.Forms.ToolStripProgressBar
    Public WithEvents lblDatenbankgröße As System.Windows.Forms.Label
    Public WithEvents lblDatenbankgrößeText As System.Windows.Forms.Label
#End Region 
End Class
