<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmInfo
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLizenzart = New System.Windows.Forms.Label
        Me.lblKundennummer = New System.Windows.Forms.Label
        Me.lblLizenzname = New System.Windows.Forms.Label
        Me.lblLizenz = New System.Windows.Forms.Label
        Me.lblAdresse4 = New System.Windows.Forms.Label
        Me.lblÜbersetzer = New System.Windows.Forms.Label
        Me.lblÜbersetzung = New System.Windows.Forms.Label
        Me.lblUpdates = New System.Windows.Forms.Label
        Me.llblEMail = New System.Windows.Forms.LinkLabel
        Me.llblHomepage = New System.Windows.Forms.LinkLabel
        Me.lblAdresse0 = New System.Windows.Forms.Label
        Me.lblAdresse1 = New System.Windows.Forms.Label
        Me.lblAdresse2 = New System.Windows.Forms.Label
        Me.lblAdresse3 = New System.Windows.Forms.Label
        Me.lblKommentareAnregungen = New System.Windows.Forms.Label
        Me.lblCopyright1 = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblKopierschutz = New System.Windows.Forms.Label
        Me.lblCopyright2 = New System.Windows.Forms.Label
        Me.lblProduktname = New System.Windows.Forms.Label
        Me.lblDisclaimer = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblLizenzart
        '
        Me.lblLizenzart.BackColor = System.Drawing.SystemColors.Control
        Me.lblLizenzart.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLizenzart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLizenzart.Location = New System.Drawing.Point(312, 176)
        Me.lblLizenzart.Name = "lblLizenzart"
        Me.lblLizenzart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLizenzart.Size = New System.Drawing.Size(280, 16)
        Me.lblLizenzart.TabIndex = 80
        Me.lblLizenzart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKundennummer
        '
        Me.lblKundennummer.BackColor = System.Drawing.SystemColors.Control
        Me.lblKundennummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKundennummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKundennummer.Location = New System.Drawing.Point(312, 160)
        Me.lblKundennummer.Name = "lblKundennummer"
        Me.lblKundennummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKundennummer.Size = New System.Drawing.Size(280, 16)
        Me.lblKundennummer.TabIndex = 79
        Me.lblKundennummer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLizenzname
        '
        Me.lblLizenzname.BackColor = System.Drawing.SystemColors.Control
        Me.lblLizenzname.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLizenzname.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLizenzname.Location = New System.Drawing.Point(312, 144)
        Me.lblLizenzname.Name = "lblLizenzname"
        Me.lblLizenzname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLizenzname.Size = New System.Drawing.Size(280, 16)
        Me.lblLizenzname.TabIndex = 78
        Me.lblLizenzname.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLizenz
        '
        Me.lblLizenz.BackColor = System.Drawing.SystemColors.Control
        Me.lblLizenz.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLizenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLizenz.Location = New System.Drawing.Point(312, 128)
        Me.lblLizenz.Name = "lblLizenz"
        Me.lblLizenz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLizenz.Size = New System.Drawing.Size(280, 16)
        Me.lblLizenz.TabIndex = 77
        Me.lblLizenz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdresse4
        '
        Me.lblAdresse4.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdresse4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdresse4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresse4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdresse4.Location = New System.Drawing.Point(16, 272)
        Me.lblAdresse4.Name = "lblAdresse4"
        Me.lblAdresse4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdresse4.Size = New System.Drawing.Size(280, 17)
        Me.lblAdresse4.TabIndex = 76
        Me.lblAdresse4.Text = "Deutschland"
        Me.lblAdresse4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblÜbersetzer
        '
        Me.lblÜbersetzer.BackColor = System.Drawing.SystemColors.Control
        Me.lblÜbersetzer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblÜbersetzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblÜbersetzer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblÜbersetzer.Location = New System.Drawing.Point(312, 56)
        Me.lblÜbersetzer.Name = "lblÜbersetzer"
        Me.lblÜbersetzer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblÜbersetzer.Size = New System.Drawing.Size(280, 25)
        Me.lblÜbersetzer.TabIndex = 75
        Me.lblÜbersetzer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblÜbersetzung
        '
        Me.lblÜbersetzung.BackColor = System.Drawing.SystemColors.Control
        Me.lblÜbersetzung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblÜbersetzung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblÜbersetzung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblÜbersetzung.Location = New System.Drawing.Point(312, 32)
        Me.lblÜbersetzung.Name = "lblÜbersetzung"
        Me.lblÜbersetzung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblÜbersetzung.Size = New System.Drawing.Size(280, 25)
        Me.lblÜbersetzung.TabIndex = 74
        Me.lblÜbersetzung.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUpdates
        '
        Me.lblUpdates.BackColor = System.Drawing.SystemColors.Control
        Me.lblUpdates.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUpdates.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUpdates.Location = New System.Drawing.Point(16, 128)
        Me.lblUpdates.Name = "lblUpdates"
        Me.lblUpdates.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUpdates.Size = New System.Drawing.Size(280, 24)
        Me.lblUpdates.TabIndex = 73
        Me.lblUpdates.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'llblEMail
        '
        Me.llblEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llblEMail.Location = New System.Drawing.Point(16, 176)
        Me.llblEMail.Name = "llblEMail"
        Me.llblEMail.Size = New System.Drawing.Size(280, 20)
        Me.llblEMail.TabIndex = 72
        Me.llblEMail.TabStop = True
        Me.llblEMail.Text = "contact@vendor.example"
        Me.llblEMail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'llblHomepage
        '
        Me.llblHomepage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llblHomepage.Location = New System.Drawing.Point(16, 152)
        Me.llblHomepage.Name = "llblHomepage"
        Me.llblHomepage.Size = New System.Drawing.Size(280, 20)
        Me.llblHomepage.TabIndex = 71
        Me.llblHomepage.TabStop = True
        Me.llblHomepage.Text = "www.vendor.example"
        Me.llblHomepage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdresse0
        '
        Me.lblAdresse0.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdresse0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdresse0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresse0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdresse0.Location = New System.Drawing.Point(16, 208)
        Me.lblAdresse0.Name = "lblAdresse0"
        Me.lblAdresse0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdresse0.Size = New System.Drawing.Size(280, 17)
        Me.lblAdresse0.TabIndex = 64
        Me.lblAdresse0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdresse1
        '
        Me.lblAdresse1.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdresse1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdresse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresse1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdresse1.Location = New System.Drawing.Point(16, 224)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdresse1.Size = New System.Drawing.Size(280, 17)
        Me.lblAdresse1.TabIndex = 63
        Me.lblAdresse1.Text = "Max Mustermann"
        Me.lblAdresse1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdresse2
        '
        Me.lblAdresse2.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdresse2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdresse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresse2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdresse2.Location = New System.Drawing.Point(16, 240)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdresse2.Size = New System.Drawing.Size(280, 17)
        Me.lblAdresse2.TabIndex = 62
        Me.lblAdresse2.Text = "Musterstraße 1"
        Me.lblAdresse2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdresse3
        '
        Me.lblAdresse3.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdresse3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdresse3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresse3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdresse3.Location = New System.Drawing.Point(16, 256)
        Me.lblAdresse3.Name = "lblAdresse3"
        Me.lblAdresse3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdresse3.Size = New System.Drawing.Size(280, 17)
        Me.lblAdresse3.TabIndex = 61
        Me.lblAdresse3.Text = "12345 Musterstadt"
        Me.lblAdresse3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKommentareAnregungen
        '
        Me.lblKommentareAnregungen.BackColor = System.Drawing.SystemColors.Control
        Me.lblKommentareAnregungen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKommentareAnregungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKommentareAnregungen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKommentareAnregungen.Location = New System.Drawing.Point(16, 296)
        Me.lblKommentareAnregungen.Name = "lblKommentareAnregungen"
        Me.lblKommentareAnregungen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKommentareAnregungen.Size = New System.Drawing.Size(280, 48)
        Me.lblKommentareAnregungen.TabIndex = 60
        Me.lblKommentareAnregungen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCopyright1
        '
        Me.lblCopyright1.BackColor = System.Drawing.SystemColors.Control
        Me.lblCopyright1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright1.ForeColor = System.Drawing.Color.Navy
        Me.lblCopyright1.Location = New System.Drawing.Point(16, 64)
        Me.lblCopyright1.Name = "lblCopyright1"
        Me.lblCopyright1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright1.Size = New System.Drawing.Size(280, 25)
        Me.lblCopyright1.TabIndex = 65
        Me.lblCopyright1.Text = "© 2003-2008"
        Me.lblCopyright1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOK.Location = New System.Drawing.Point(249, 368)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(111, 33)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Tag = ""
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'lblKopierschutz
        '
        Me.lblKopierschutz.BackColor = System.Drawing.SystemColors.Control
        Me.lblKopierschutz.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKopierschutz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKopierschutz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKopierschutz.Location = New System.Drawing.Point(312, 208)
        Me.lblKopierschutz.Name = "lblKopierschutz"
        Me.lblKopierschutz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKopierschutz.Size = New System.Drawing.Size(280, 41)
        Me.lblKopierschutz.TabIndex = 70
        Me.lblKopierschutz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCopyright2
        '
        Me.lblCopyright2.BackColor = System.Drawing.SystemColors.Control
        Me.lblCopyright2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright2.ForeColor = System.Drawing.Color.Navy
        Me.lblCopyright2.Location = New System.Drawing.Point(16, 88)
        Me.lblCopyright2.Name = "lblCopyright2"
        Me.lblCopyright2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright2.Size = New System.Drawing.Size(280, 25)
        Me.lblCopyright2.TabIndex = 69
        Me.lblCopyright2.Text = "Max Mustermann"
        Me.lblCopyright2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblProduktname
        '
        Me.lblProduktname.BackColor = System.Drawing.SystemColors.Control
        Me.lblProduktname.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProduktname.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduktname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblProduktname.Location = New System.Drawing.Point(16, 16)
        Me.lblProduktname.Name = "lblProduktname"
        Me.lblProduktname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProduktname.Size = New System.Drawing.Size(280, 25)
        Me.lblProduktname.TabIndex = 68
        Me.lblProduktname.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDisclaimer
        '
        Me.lblDisclaimer.BackColor = System.Drawing.SystemColors.Control
        Me.lblDisclaimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisclaimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDisclaimer.Location = New System.Drawing.Point(312, 272)
        Me.lblDisclaimer.Name = "lblDisclaimer"
        Me.lblDisclaimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisclaimer.Size = New System.Drawing.Size(280, 72)
        Me.lblDisclaimer.TabIndex = 67
        Me.lblDisclaimer.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(16, 40)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(280, 17)
        Me.lblVersion.TabIndex = 66
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmInfo
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(607, 416)
        Me.Controls.Add(Me.lblLizenzart)
        Me.Controls.Add(Me.lblKundennummer)
        Me.Controls.Add(Me.lblLizenzname)
        Me.Controls.Add(Me.lblLizenz)
        Me.Controls.Add(Me.lblAdresse4)
        Me.Controls.Add(Me.lblÜbersetzer)
        Me.Controls.Add(Me.lblÜbersetzung)
        Me.Controls.Add(Me.lblUpdates)
        Me.Controls.Add(Me.llblEMail)
        Me.Controls.Add(Me.llblHomepage)
        Me.Controls.Add(Me.lblAdresse0)
        Me.Controls.Add(Me.lblAdresse1)
        Me.Controls.Add(Me.lblAdresse2)
        Me.Controls.Add(Me.lblAdresse3)
        Me.Controls.Add(Me.lblKommentareAnregungen)
        Me.Controls.Add(Me.lblCopyright1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblKopierschutz)
        Me.Controls.Add(Me.lblCopyright2)
        Me.Controls.Add(Me.lblProduktname)
        Me.Controls.Add(Me.lblDisclaimer)
        Me.Controls.Add(Me.lblVersion)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblLizenzart As System.Windows.Forms.Label
    Public WithEvents lblKundennummer As System.Windows.Forms.Label
    Public WithEvents lblLizenzname As System.Windows.Forms.Label
    Public WithEvents lblLizenz As System.Windows.Forms.Label
    Public WithEvents lblAdresse4 As System.Windows.Forms.Label
    Public WithEvents lblÜbersetzer As System.Windows.Forms.Label
    Public WithEvents lblÜbersetzung As System.Windows.Forms.Label
    Public WithEvents lblUpdates As System.Windows.Forms.Label
    Friend WithEvents llblEMail As System.Windows.Forms.LinkLabel
    Friend WithEvents llblHomepage As System.Windows.Forms.LinkLabel
    Public WithEvents lblAdresse0 As System.Windows.Forms.Label
    Public WithEvents lblAdresse1 As System.Windows.Forms.Label
    Public WithEvents lblAdresse2 As System.Windows.Forms.Label
    Public WithEvents lblAdresse3 As System.Windows.Forms.Label
    Public WithEvents lblKommentareAnregungen As System.Windows.Forms.Label
    Public WithEvents lblCopyright1 As System.Windows.Forms.Label
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents lblKopierschutz As System.Windows.Forms.Label
    Public WithEvents lblCopyright2 As System.Windows.Forms.Label
    Public WithEvents lblProduktname As System.Windows.Forms.Label
    Public WithEvents lblDisclaimer As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
End Class
