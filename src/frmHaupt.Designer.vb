Imports SearchBackups.dsSearchBackups
Partial Class frmHaupt
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    '
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MedienBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsSearchBackups = New dsSearchBackups
        Me.Benutzerfeld1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Benutzerfeld2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtBeschreibung = New System.Windows.Forms.TextBox
        Me.cmdÄndern = New System.Windows.Forms.Button
        Me.lblDateianzahl = New System.Windows.Forms.Label
        Me.lblDateianzahlText = New System.Windows.Forms.Label
        Me.lblGrößeText = New System.Windows.Forms.Label
        Me.lblGröße = New System.Windows.Forms.Label
        Me.lblDatum = New System.Windows.Forms.Label
        Me.lblDatumText = New System.Windows.Forms.Label
        Me.lblBeschreibungText = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenImportieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenbankOptimieren = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEnde = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSuchen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDateienOrdnerSuchen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenträgerSchnellsuche = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAktion = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenträgerHinzufügen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenträgerinfosDrucken = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenträgerinhaltDrucken = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenträgerinhaltCSVExport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenträgerNeuEinlesen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDatenträgerLöschen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSprache = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeutsch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEnglish = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJetztPrüfen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAutomatischesUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptionen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStatistik = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInhalt = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLizenzdatenÄndern = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVollversionBestellen = New System.Windows.Forms.ToolStripMenuItem
        Me.lblDatenträgerBeschreibungText = New System.Windows.Forms.Label
        Me.lblDatenträgerGröße = New System.Windows.Forms.Label
        Me.lblDatenträgerGrößeText = New System.Windows.Forms.Label
        Me.lblDatenträgerSeriennummer = New System.Windows.Forms.Label
        Me.lblDatenträgerSeriennummerText = New System.Windows.Forms.Label
        Me.lblDatenträgerDateisystem = New System.Windows.Forms.Label
        Me.lblDatenträgerDateisystemText = New System.Windows.Forms.Label
        Me.lblDatenträgerOrdneranzahlText = New System.Windows.Forms.Label
        Me.lblDatenträgerOrdneranzahl = New System.Windows.Forms.Label
        Me.lblDatenträgerDateianzahlText = New System.Windows.Forms.Label
        Me.lblDatenträgerDateianzahl = New System.Windows.Forms.Label
        Me.txtDatenträgerBeschreibung = New System.Windows.Forms.TextBox
        Me.cmdDatenträgerÄndern = New System.Windows.Forms.Button
        Me.lblDatenträgerBezeichnungText = New System.Windows.Forms.Label
        Me.txtDatenträgerBezeichnung = New System.Windows.Forms.TextBox
        Me.lblDatenträgerBenutzerfeld5Text = New System.Windows.Forms.Label
        Me.txtDatenträgerBenutzerfeld5 = New System.Windows.Forms.TextBox
        Me.cmdDateienOrdnerSuchen = New System.Windows.Forms.Button
        Me.cboDatenträgerBenutzerfeld2 = New System.Windows.Forms.ComboBox
        Me.cboDatenträgerBenutzerfeld3 = New System.Windows.Forms.ComboBox
        Me.Benutzerfeld3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cboDatenträgerBenutzerfeld1 = New System.Windows.Forms.ComboBox
        Me.lblDatenträgerBenutzerfeld4Text = New System.Windows.Forms.Label
        Me.txtDatenträgerBenutzerfeld4 = New System.Windows.Forms.TextBox
        Me.lblDatenträgerWeitereDaten = New System.Windows.Forms.Label
        Me.cmdNeuenDatenträgerHinzufügen = New System.Windows.Forms.Button
        Me.lblDatenträgerBenutzerfeld3Text = New System.Windows.Forms.Label
        Me.lblDatenträgerBenutzerfeld2Text = New System.Windows.Forms.Label
        Me.lblDatenträgerBenutzerfeld1Text = New System.Windows.Forms.Label
        Me.tvDatenträger = New System.Windows.Forms.TreeView
        Me.grpInformationenZumDatenträger = New System.Windows.Forms.GroupBox
        Me.lblDatenträgerAktion = New System.Windows.Forms.Label
        Me.cboDatenträgerAktion = New System.Windows.Forms.ComboBox
        Me.cmdDatenträgerAktionAusführen = New System.Windows.Forms.Button
        Me.lblDatenträgerLabel = New System.Windows.Forms.Label
        Me.lblDatenträgerLabelText = New System.Windows.Forms.Label
        Me.grpInformationenZumOrdnerZurDatei = New System.Windows.Forms.GroupBox
        Me.cmdDatenträgerSchnellsuche = New System.Windows.Forms.Button
        Me.lblLizenz = New System.Windows.Forms.Label
        Me.ToolTipHilfe = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.MedienBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsSearchBackups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Benutzerfeld2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        CType(Me.Benutzerfeld3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInformationenZumDatenträger.SuspendLayout()
        Me.grpInformationenZumOrdnerZurDatei.SuspendLayout()
        Me.SuspendLayout()
        '
        'MedienBindingSource
        '
        Me.MedienBindingSource.DataMember = "Medien"
        Me.MedienBindingSource.DataSource = Me.dsSearchBackups
        Me.MedienBindingSource.Sort = ""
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
        Me.Benutzerfeld1BindingSource.Sort = ""
        '
        'Benutzerfeld2BindingSource
        '
        Me.Benutzerfeld2BindingSource.DataMember = "Benutzerfeld2"
        Me.Benutzerfeld2BindingSource.DataSource = Me.dsSearchBackups
        Me.Benutzerfeld2BindingSource.Sort = ""
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.AcceptsReturn = True
        Me.txtBeschreibung.BackColor = System.Drawing.SystemColors.Window
        Me.txtBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtBeschreibung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBeschreibung.Location = New System.Drawing.Point(344, 32)
        Me.txtBeschreibung.MaxLength = 0
        Me.txtBeschreibung.Multiline = True
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBeschreibung.Size = New System.Drawing.Size(201, 40)
        Me.txtBeschreibung.TabIndex = 14
        '
        'cmdÄndern
        '
        Me.cmdÄndern.BackColor = System.Drawing.SystemColors.Control
        Me.cmdÄndern.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdÄndern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdÄndern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdÄndern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdÄndern.Location = New System.Drawing.Point(472, 12)
        Me.cmdÄndern.Name = "cmdÄndern"
        Me.cmdÄndern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdÄndern.Size = New System.Drawing.Size(73, 21)
        Me.cmdÄndern.TabIndex = 15
        Me.cmdÄndern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdÄndern.UseVisualStyleBackColor = False
        '
        'lblDateianzahl
        '
        Me.lblDateianzahl.BackColor = System.Drawing.SystemColors.Control
        Me.lblDateianzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateianzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateianzahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateianzahl.Location = New System.Drawing.Point(104, 40)
        Me.lblDateianzahl.Name = "lblDateianzahl"
        Me.lblDateianzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateianzahl.Size = New System.Drawing.Size(168, 17)
        Me.lblDateianzahl.TabIndex = 52
        '
        'lblDateianzahlText
        '
        Me.lblDateianzahlText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDateianzahlText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDateianzahlText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateianzahlText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateianzahlText.Location = New System.Drawing.Point(8, 40)
        Me.lblDateianzahlText.Name = "lblDateianzahlText"
        Me.lblDateianzahlText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDateianzahlText.Size = New System.Drawing.Size(89, 17)
        Me.lblDateianzahlText.TabIndex = 51
        '
        'lblGrößeText
        '
        Me.lblGrößeText.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrößeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGrößeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrößeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrößeText.Location = New System.Drawing.Point(8, 24)
        Me.lblGrößeText.Name = "lblGrößeText"
        Me.lblGrößeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGrößeText.Size = New System.Drawing.Size(89, 17)
        Me.lblGrößeText.TabIndex = 50
        '
        'lblGröße
        '
        Me.lblGröße.BackColor = System.Drawing.SystemColors.Control
        Me.lblGröße.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGröße.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGröße.Location = New System.Drawing.Point(104, 24)
        Me.lblGröße.Name = "lblGröße"
        Me.lblGröße.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGröße.Size = New System.Drawing.Size(168, 17)
        Me.lblGröße.TabIndex = 49
        '
        'lblDatum
        '
        Me.lblDatum.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatum.Location = New System.Drawing.Point(104, 56)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatum.Size = New System.Drawing.Size(168, 24)
        Me.lblDatum.TabIndex = 26
        '
        'lblDatumText
        '
        Me.lblDatumText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatumText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatumText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatumText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatumText.Location = New System.Drawing.Point(8, 56)
        Me.lblDatumText.Name = "lblDatumText"
        Me.lblDatumText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatumText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatumText.TabIndex = 24
        '
        'lblBeschreibungText
        '
        Me.lblBeschreibungText.BackColor = System.Drawing.SystemColors.Control
        Me.lblBeschreibungText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBeschreibungText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeschreibungText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBeschreibungText.Location = New System.Drawing.Point(344, 16)
        Me.lblBeschreibungText.Name = "lblBeschreibungText"
        Me.lblBeschreibungText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBeschreibungText.Size = New System.Drawing.Size(128, 17)
        Me.lblBeschreibungText.TabIndex = 16
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuSuchen, Me.mnuAktion, Me.mnuExtras, Me.mnuHilfe})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(792, 24)
        Me.MainMenu1.TabIndex = 20
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatenImportieren, Me.mnuDatenbankOptimieren, Me.mnuEnde})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Size = New System.Drawing.Size(12, 20)
        '
        'mnuDatenImportieren
        '
        Me.mnuDatenImportieren.Name = "mnuDatenImportieren"
        Me.mnuDatenImportieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuDatenImportieren.Size = New System.Drawing.Size(152, 22)
        '
        'mnuDatenbankOptimieren
        '
        Me.mnuDatenbankOptimieren.Name = "mnuDatenbankOptimieren"
        Me.mnuDatenbankOptimieren.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuDatenbankOptimieren.Size = New System.Drawing.Size(152, 22)
        '
        'mnuEnde
        '
        Me.mnuEnde.Name = "mnuEnde"
        Me.mnuEnde.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuEnde.Size = New System.Drawing.Size(152, 22)
        '
        'mnuSuchen
        '
        Me.mnuSuchen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDateienOrdnerSuchen, Me.mnuDatenträgerSchnellsuche})
        Me.mnuSuchen.Name = "mnuSuchen"
        Me.mnuSuchen.Size = New System.Drawing.Size(12, 20)
        '
        'mnuDateienOrdnerSuchen
        '
        Me.mnuDateienOrdnerSuchen.Name = "mnuDateienOrdnerSuchen"
        Me.mnuDateienOrdnerSuchen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuDateienOrdnerSuchen.Size = New System.Drawing.Size(152, 22)
        '
        'mnuDatenträgerSchnellsuche
        '
        Me.mnuDatenträgerSchnellsuche.Name = "mnuDatenträgerSchnellsuche"
        Me.mnuDatenträgerSchnellsuche.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuDatenträgerSchnellsuche.Size = New System.Drawing.Size(152, 22)
        '
        'mnuAktion
        '
        Me.mnuAktion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatenträgerHinzufügen, Me.mnuDatenträgerinfosDrucken, Me.mnuDatenträgerinhaltDrucken, Me.mnuDatenträgerinhaltCSVExport, Me.mnuDatenträgerNeuEinlesen, Me.mnuDatenträgerLöschen})
        Me.mnuAktion.Name = "mnuAktion"
        Me.mnuAktion.Size = New System.Drawing.Size(12, 20)
        '
        'mnuDatenträgerHinzufügen
        '
        Me.mnuDatenträgerHinzufügen.Name = "mnuDatenträgerHinzufügen"
        Me.mnuDatenträgerHinzufügen.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mnuDatenträgerHinzufügen.Size = New System.Drawing.Size(86, 22)
        '
        'mnuDatenträgerinfosDrucken
        '
        Me.mnuDatenträgerinfosDrucken.Enabled = False
        Me.mnuDatenträgerinfosDrucken.Name = "mnuDatenträgerinfosDrucken"
        Me.mnuDatenträgerinfosDrucken.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuDatenträgerinfosDrucken.Size = New System.Drawing.Size(86, 22)
        '
        'mnuDatenträgerinhaltDrucken
        '
        Me.mnuDatenträgerinhaltDrucken.Enabled = False
        Me.mnuDatenträgerinhaltDrucken.Name = "mnuDatenträgerinhaltDrucken"
        Me.mnuDatenträgerinhaltDrucken.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnuDatenträgerinhaltDrucken.Size = New System.Drawing.Size(86, 22)
        '
        'mnuDatenträgerinhaltCSVExport
        '
        Me.mnuDatenträgerinhaltCSVExport.Enabled = False
        Me.mnuDatenträgerinhaltCSVExport.Name = "mnuDatenträgerinhaltCSVExport"
        Me.mnuDatenträgerinhaltCSVExport.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuDatenträgerinhaltCSVExport.Size = New System.Drawing.Size(86, 22)
        '
        'mnuDatenträgerNeuEinlesen
        '
        Me.mnuDatenträgerNeuEinlesen.Enabled = False
        Me.mnuDatenträgerNeuEinlesen.Name = "mnuDatenträgerNeuEinlesen"
        Me.mnuDatenträgerNeuEinlesen.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuDatenträgerNeuEinlesen.Size = New System.Drawing.Size(86, 22)
        '
        'mnuDatenträgerLöschen
        '
        Me.mnuDatenträgerLöschen.Enabled = False
        Me.mnuDatenträgerLöschen.Name = "mnuDatenträgerLöschen"
        Me.mnuDatenträgerLöschen.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuDatenträgerLöschen.Size = New System.Drawing.Size(86, 22)
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSprache, Me.mnuUpdate, Me.mnuOptionen, Me.mnuStatistik})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Size = New System.Drawing.Size(12, 20)
        '
        'mnuSprache
        '
        Me.mnuSprache.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeutsch, Me.mnuEnglish})
        Me.mnuSprache.Name = "mnuSprache"
        Me.mnuSprache.Size = New System.Drawing.Size(152, 22)
        '
        'mnuDeutsch
        '
        Me.mnuDeutsch.Name = "mnuDeutsch"
        Me.mnuDeutsch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.mnuDeutsch.Size = New System.Drawing.Size(152, 22)
        '
        'mnuEnglish
        '
        Me.mnuEnglish.Name = "mnuEnglish"
        Me.mnuEnglish.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuEnglish.Size = New System.Drawing.Size(152, 22)
        '
        'mnuUpdate
        '
        Me.mnuUpdate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJetztPrüfen, Me.mnuAutomatischesUpdate})
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.Size = New System.Drawing.Size(152, 22)
        '
        'mnuJetztPrüfen
        '
        Me.mnuJetztPrüfen.Name = "mnuJetztPrüfen"
        Me.mnuJetztPrüfen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuJetztPrüfen.Size = New System.Drawing.Size(152, 22)
        '
        'mnuAutomatischesUpdate
        '
        Me.mnuAutomatischesUpdate.CheckOnClick = True
        Me.mnuAutomatischesUpdate.Name = "mnuAutomatischesUpdate"
        Me.mnuAutomatischesUpdate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuAutomatischesUpdate.Size = New System.Drawing.Size(152, 22)
        '
        'mnuOptionen
        '
        Me.mnuOptionen.Name = "mnuOptionen"
        Me.mnuOptionen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOptionen.Size = New System.Drawing.Size(152, 22)
        '
        'mnuStatistik
        '
        Me.mnuStatistik.Name = "mnuStatistik"
        Me.mnuStatistik.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuStatistik.Size = New System.Drawing.Size(152, 22)
        '
        'mnuHilfe
        '
        Me.mnuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInhalt, Me.mnuIndex, Me.mnuInfo, Me.mnuLizenzdatenÄndern, Me.mnuVollversionBestellen})
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Size = New System.Drawing.Size(12, 20)
        '
        'mnuInhalt
        '
        Me.mnuInhalt.Name = "mnuInhalt"
        Me.mnuInhalt.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuInhalt.Size = New System.Drawing.Size(92, 22)
        '
        'mnuIndex
        '
        Me.mnuIndex.Name = "mnuIndex"
        Me.mnuIndex.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuIndex.Size = New System.Drawing.Size(92, 22)
        '
        'mnuInfo
        '
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mnuInfo.Size = New System.Drawing.Size(92, 22)
        '
        'mnuLizenzdatenÄndern
        '
        Me.mnuLizenzdatenÄndern.Name = "mnuLizenzdatenÄndern"
        Me.mnuLizenzdatenÄndern.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mnuLizenzdatenÄndern.Size = New System.Drawing.Size(92, 22)
        '
        'mnuVollversionBestellen
        '
        Me.mnuVollversionBestellen.Name = "mnuVollversionBestellen"
        Me.mnuVollversionBestellen.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.mnuVollversionBestellen.Size = New System.Drawing.Size(92, 22)
        '
        'lblDatenträgerBeschreibungText
        '
        Me.lblDatenträgerBeschreibungText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerBeschreibungText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerBeschreibungText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerBeschreibungText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerBeschreibungText.Location = New System.Drawing.Point(8, 368)
        Me.lblDatenträgerBeschreibungText.Name = "lblDatenträgerBeschreibungText"
        Me.lblDatenträgerBeschreibungText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerBeschreibungText.Size = New System.Drawing.Size(200, 17)
        Me.lblDatenträgerBeschreibungText.TabIndex = 13
        '
        'lblDatenträgerGröße
        '
        Me.lblDatenträgerGröße.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerGröße.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerGröße.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Gesamtgroesse", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.lblDatenträgerGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerGröße.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerGröße.Location = New System.Drawing.Point(104, 16)
        Me.lblDatenträgerGröße.Name = "lblDatenträgerGröße"
        Me.lblDatenträgerGröße.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerGröße.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerGröße.TabIndex = 33
        '
        'lblDatenträgerGrößeText
        '
        Me.lblDatenträgerGrößeText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerGrößeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerGrößeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerGrößeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerGrößeText.Location = New System.Drawing.Point(8, 16)
        Me.lblDatenträgerGrößeText.Name = "lblDatenträgerGrößeText"
        Me.lblDatenträgerGrößeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerGrößeText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerGrößeText.TabIndex = 34
        '
        'lblDatenträgerSeriennummer
        '
        Me.lblDatenträgerSeriennummer.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerSeriennummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerSeriennummer.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Seriennummer", True))
        Me.lblDatenträgerSeriennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerSeriennummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerSeriennummer.Location = New System.Drawing.Point(104, 80)
        Me.lblDatenträgerSeriennummer.Name = "lblDatenträgerSeriennummer"
        Me.lblDatenträgerSeriennummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerSeriennummer.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerSeriennummer.TabIndex = 35
        '
        'lblDatenträgerSeriennummerText
        '
        Me.lblDatenträgerSeriennummerText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerSeriennummerText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerSeriennummerText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerSeriennummerText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerSeriennummerText.Location = New System.Drawing.Point(8, 80)
        Me.lblDatenträgerSeriennummerText.Name = "lblDatenträgerSeriennummerText"
        Me.lblDatenträgerSeriennummerText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerSeriennummerText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerSeriennummerText.TabIndex = 36
        '
        'lblDatenträgerDateisystem
        '
        Me.lblDatenträgerDateisystem.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerDateisystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerDateisystem.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Dateisystem", True))
        Me.lblDatenträgerDateisystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerDateisystem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerDateisystem.Location = New System.Drawing.Point(104, 96)
        Me.lblDatenträgerDateisystem.Name = "lblDatenträgerDateisystem"
        Me.lblDatenträgerDateisystem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerDateisystem.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerDateisystem.TabIndex = 37
        '
        'lblDatenträgerDateisystemText
        '
        Me.lblDatenträgerDateisystemText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerDateisystemText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerDateisystemText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerDateisystemText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerDateisystemText.Location = New System.Drawing.Point(8, 96)
        Me.lblDatenträgerDateisystemText.Name = "lblDatenträgerDateisystemText"
        Me.lblDatenträgerDateisystemText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerDateisystemText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerDateisystemText.TabIndex = 38
        '
        'lblDatenträgerOrdneranzahlText
        '
        Me.lblDatenträgerOrdneranzahlText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerOrdneranzahlText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerOrdneranzahlText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerOrdneranzahlText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerOrdneranzahlText.Location = New System.Drawing.Point(8, 48)
        Me.lblDatenträgerOrdneranzahlText.Name = "lblDatenträgerOrdneranzahlText"
        Me.lblDatenträgerOrdneranzahlText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerOrdneranzahlText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerOrdneranzahlText.TabIndex = 45
        '
        'lblDatenträgerOrdneranzahl
        '
        Me.lblDatenträgerOrdneranzahl.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerOrdneranzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerOrdneranzahl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Ordneranzahl", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.lblDatenträgerOrdneranzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerOrdneranzahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerOrdneranzahl.Location = New System.Drawing.Point(104, 48)
        Me.lblDatenträgerOrdneranzahl.Name = "lblDatenträgerOrdneranzahl"
        Me.lblDatenträgerOrdneranzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerOrdneranzahl.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerOrdneranzahl.TabIndex = 46
        '
        'lblDatenträgerDateianzahlText
        '
        Me.lblDatenträgerDateianzahlText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerDateianzahlText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerDateianzahlText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerDateianzahlText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerDateianzahlText.Location = New System.Drawing.Point(8, 32)
        Me.lblDatenträgerDateianzahlText.Name = "lblDatenträgerDateianzahlText"
        Me.lblDatenträgerDateianzahlText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerDateianzahlText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerDateianzahlText.TabIndex = 47
        '
        'lblDatenträgerDateianzahl
        '
        Me.lblDatenträgerDateianzahl.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerDateianzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerDateianzahl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Dateianzahl", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N0"))
        Me.lblDatenträgerDateianzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerDateianzahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerDateianzahl.Location = New System.Drawing.Point(104, 32)
        Me.lblDatenträgerDateianzahl.Name = "lblDatenträgerDateianzahl"
        Me.lblDatenträgerDateianzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerDateianzahl.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerDateianzahl.TabIndex = 48
        '
        'txtDatenträgerBeschreibung
        '
        Me.txtDatenträgerBeschreibung.AcceptsReturn = True
        Me.txtDatenträgerBeschreibung.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatenträgerBeschreibung.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtDatenträgerBeschreibung.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Beschreibung", True))
        Me.txtDatenträgerBeschreibung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatenträgerBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDatenträgerBeschreibung.Location = New System.Drawing.Point(8, 384)
        Me.txtDatenträgerBeschreibung.MaxLength = 0
        Me.txtDatenträgerBeschreibung.Multiline = True
        Me.txtDatenträgerBeschreibung.Name = "txtDatenträgerBeschreibung"
        Me.txtDatenträgerBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDatenträgerBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDatenträgerBeschreibung.Size = New System.Drawing.Size(201, 40)
        Me.txtDatenträgerBeschreibung.TabIndex = 12
        '
        'cmdDatenträgerÄndern
        '
        Me.cmdDatenträgerÄndern.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDatenträgerÄndern.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDatenträgerÄndern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDatenträgerÄndern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDatenträgerÄndern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDatenträgerÄndern.Location = New System.Drawing.Point(136, 192)
        Me.cmdDatenträgerÄndern.Name = "cmdDatenträgerÄndern"
        Me.cmdDatenträgerÄndern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDatenträgerÄndern.Size = New System.Drawing.Size(73, 21)
        Me.cmdDatenträgerÄndern.TabIndex = 13
        Me.cmdDatenträgerÄndern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDatenträgerÄndern.UseVisualStyleBackColor = False
        '
        'lblDatenträgerBezeichnungText
        '
        Me.lblDatenträgerBezeichnungText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerBezeichnungText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerBezeichnungText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerBezeichnungText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerBezeichnungText.Location = New System.Drawing.Point(8, 216)
        Me.lblDatenträgerBezeichnungText.Name = "lblDatenträgerBezeichnungText"
        Me.lblDatenträgerBezeichnungText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerBezeichnungText.Size = New System.Drawing.Size(96, 20)
        Me.lblDatenträgerBezeichnungText.TabIndex = 49
        Me.lblDatenträgerBezeichnungText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatenträgerBezeichnung
        '
        Me.txtDatenträgerBezeichnung.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Bezeichnung", True))
        Me.txtDatenträgerBezeichnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatenträgerBezeichnung.Location = New System.Drawing.Point(104, 216)
        Me.txtDatenträgerBezeichnung.Name = "txtDatenträgerBezeichnung"
        Me.txtDatenträgerBezeichnung.Size = New System.Drawing.Size(105, 20)
        Me.txtDatenträgerBezeichnung.TabIndex = 6
        '
        'lblDatenträgerBenutzerfeld5Text
        '
        Me.lblDatenträgerBenutzerfeld5Text.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerBenutzerfeld5Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerBenutzerfeld5Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerBenutzerfeld5Text.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerBenutzerfeld5Text.Location = New System.Drawing.Point(8, 336)
        Me.lblDatenträgerBenutzerfeld5Text.Name = "lblDatenträgerBenutzerfeld5Text"
        Me.lblDatenträgerBenutzerfeld5Text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerBenutzerfeld5Text.Size = New System.Drawing.Size(96, 20)
        Me.lblDatenträgerBenutzerfeld5Text.TabIndex = 51
        Me.lblDatenträgerBenutzerfeld5Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatenträgerBenutzerfeld5
        '
        Me.txtDatenträgerBenutzerfeld5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Benutzerfeld5", True))
        Me.txtDatenträgerBenutzerfeld5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatenträgerBenutzerfeld5.Location = New System.Drawing.Point(104, 336)
        Me.txtDatenträgerBenutzerfeld5.Name = "txtDatenträgerBenutzerfeld5"
        Me.txtDatenträgerBenutzerfeld5.Size = New System.Drawing.Size(105, 20)
        Me.txtDatenträgerBenutzerfeld5.TabIndex = 11
        '
        'cmdDateienOrdnerSuchen
        '
        Me.cmdDateienOrdnerSuchen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDateienOrdnerSuchen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDateienOrdnerSuchen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDateienOrdnerSuchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDateienOrdnerSuchen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateienOrdnerSuchen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDateienOrdnerSuchen.Location = New System.Drawing.Point(576, 32)
        Me.cmdDateienOrdnerSuchen.Name = "cmdDateienOrdnerSuchen"
        Me.cmdDateienOrdnerSuchen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDateienOrdnerSuchen.Size = New System.Drawing.Size(200, 24)
        Me.cmdDateienOrdnerSuchen.TabIndex = 1
        Me.cmdDateienOrdnerSuchen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDateienOrdnerSuchen.UseVisualStyleBackColor = False
        '
        'cboDatenträgerBenutzerfeld2
        '
        Me.cboDatenträgerBenutzerfeld2.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MedienBindingSource, "Benutzerfeld2ID", True))
        Me.cboDatenträgerBenutzerfeld2.DataSource = Me.Benutzerfeld2BindingSource
        Me.cboDatenträgerBenutzerfeld2.DisplayMember = "Auswahl"
        Me.cboDatenträgerBenutzerfeld2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatenträgerBenutzerfeld2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDatenträgerBenutzerfeld2.FormattingEnabled = True
        Me.cboDatenträgerBenutzerfeld2.Location = New System.Drawing.Point(104, 264)
        Me.cboDatenträgerBenutzerfeld2.Name = "cboDatenträgerBenutzerfeld2"
        Me.cboDatenträgerBenutzerfeld2.Size = New System.Drawing.Size(105, 21)
        Me.cboDatenträgerBenutzerfeld2.TabIndex = 8
        Me.cboDatenträgerBenutzerfeld2.ValueMember = "ID"
        '
        'cboDatenträgerBenutzerfeld3
        '
        Me.cboDatenträgerBenutzerfeld3.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MedienBindingSource, "Benutzerfeld3ID", True))
        Me.cboDatenträgerBenutzerfeld3.DataSource = Me.Benutzerfeld3BindingSource
        Me.cboDatenträgerBenutzerfeld3.DisplayMember = "Auswahl"
        Me.cboDatenträgerBenutzerfeld3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatenträgerBenutzerfeld3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDatenträgerBenutzerfeld3.FormattingEnabled = True
        Me.cboDatenträgerBenutzerfeld3.Location = New System.Drawing.Point(104, 288)
        Me.cboDatenträgerBenutzerfeld3.Name = "cboDatenträgerBenutzerfeld3"
        Me.cboDatenträgerBenutzerfeld3.Size = New System.Drawing.Size(105, 21)
        Me.cboDatenträgerBenutzerfeld3.TabIndex = 9
        Me.cboDatenträgerBenutzerfeld3.ValueMember = "ID"
        '
        'Benutzerfeld3BindingSource
        '
        Me.Benutzerfeld3BindingSource.DataMember = "Benutzerfeld3"
        Me.Benutzerfeld3BindingSource.DataSource = Me.dsSearchBackups
        Me.Benutzerfeld3BindingSource.Sort = ""
        '
        'cboDatenträgerBenutzerfeld1
        '
        Me.cboDatenträgerBenutzerfeld1.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.MedienBindingSource, "Benutzerfeld1ID", True))
        Me.cboDatenträgerBenutzerfeld1.DataSource = Me.Benutzerfeld1BindingSource
        Me.cboDatenträgerBenutzerfeld1.DisplayMember = "Auswahl"
        Me.cboDatenträgerBenutzerfeld1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatenträgerBenutzerfeld1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDatenträgerBenutzerfeld1.FormattingEnabled = True
        Me.cboDatenträgerBenutzerfeld1.Location = New System.Drawing.Point(104, 240)
        Me.cboDatenträgerBenutzerfeld1.Name = "cboDatenträgerBenutzerfeld1"
        Me.cboDatenträgerBenutzerfeld1.Size = New System.Drawing.Size(105, 21)
        Me.cboDatenträgerBenutzerfeld1.TabIndex = 7
        Me.cboDatenträgerBenutzerfeld1.ValueMember = "ID"
        '
        'lblDatenträgerBenutzerfeld4Text
        '
        Me.lblDatenträgerBenutzerfeld4Text.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerBenutzerfeld4Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerBenutzerfeld4Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerBenutzerfeld4Text.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerBenutzerfeld4Text.Location = New System.Drawing.Point(8, 312)
        Me.lblDatenträgerBenutzerfeld4Text.Name = "lblDatenträgerBenutzerfeld4Text"
        Me.lblDatenträgerBenutzerfeld4Text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerBenutzerfeld4Text.Size = New System.Drawing.Size(96, 20)
        Me.lblDatenträgerBenutzerfeld4Text.TabIndex = 57
        Me.lblDatenträgerBenutzerfeld4Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatenträgerBenutzerfeld4
        '
        Me.txtDatenträgerBenutzerfeld4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Benutzerfeld4", True))
        Me.txtDatenträgerBenutzerfeld4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatenträgerBenutzerfeld4.Location = New System.Drawing.Point(104, 312)
        Me.txtDatenträgerBenutzerfeld4.Name = "txtDatenträgerBenutzerfeld4"
        Me.txtDatenträgerBenutzerfeld4.Size = New System.Drawing.Size(105, 20)
        Me.txtDatenträgerBenutzerfeld4.TabIndex = 10
        '
        'lblDatenträgerWeitereDaten
        '
        Me.lblDatenträgerWeitereDaten.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerWeitereDaten.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerWeitereDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerWeitereDaten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerWeitereDaten.Location = New System.Drawing.Point(8, 196)
        Me.lblDatenträgerWeitereDaten.Name = "lblDatenträgerWeitereDaten"
        Me.lblDatenträgerWeitereDaten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerWeitereDaten.Size = New System.Drawing.Size(128, 17)
        Me.lblDatenträgerWeitereDaten.TabIndex = 59
        '
        'cmdNeuenDatenträgerHinzufügen
        '
        Me.cmdNeuenDatenträgerHinzufügen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNeuenDatenträgerHinzufügen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNeuenDatenträgerHinzufügen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNeuenDatenträgerHinzufügen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNeuenDatenträgerHinzufügen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNeuenDatenträgerHinzufügen.Location = New System.Drawing.Point(576, 80)
        Me.cmdNeuenDatenträgerHinzufügen.Name = "cmdNeuenDatenträgerHinzufügen"
        Me.cmdNeuenDatenträgerHinzufügen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNeuenDatenträgerHinzufügen.Size = New System.Drawing.Size(200, 24)
        Me.cmdNeuenDatenträgerHinzufügen.TabIndex = 3
        Me.cmdNeuenDatenträgerHinzufügen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdNeuenDatenträgerHinzufügen.UseVisualStyleBackColor = False
        '
        'lblDatenträgerBenutzerfeld3Text
        '
        Me.lblDatenträgerBenutzerfeld3Text.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerBenutzerfeld3Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerBenutzerfeld3Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerBenutzerfeld3Text.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerBenutzerfeld3Text.Location = New System.Drawing.Point(8, 288)
        Me.lblDatenträgerBenutzerfeld3Text.Name = "lblDatenträgerBenutzerfeld3Text"
        Me.lblDatenträgerBenutzerfeld3Text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerBenutzerfeld3Text.Size = New System.Drawing.Size(96, 20)
        Me.lblDatenträgerBenutzerfeld3Text.TabIndex = 60
        Me.lblDatenträgerBenutzerfeld3Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatenträgerBenutzerfeld2Text
        '
        Me.lblDatenträgerBenutzerfeld2Text.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerBenutzerfeld2Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerBenutzerfeld2Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerBenutzerfeld2Text.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerBenutzerfeld2Text.Location = New System.Drawing.Point(8, 264)
        Me.lblDatenträgerBenutzerfeld2Text.Name = "lblDatenträgerBenutzerfeld2Text"
        Me.lblDatenträgerBenutzerfeld2Text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerBenutzerfeld2Text.Size = New System.Drawing.Size(96, 20)
        Me.lblDatenträgerBenutzerfeld2Text.TabIndex = 61
        Me.lblDatenträgerBenutzerfeld2Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatenträgerBenutzerfeld1Text
        '
        Me.lblDatenträgerBenutzerfeld1Text.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerBenutzerfeld1Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerBenutzerfeld1Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerBenutzerfeld1Text.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerBenutzerfeld1Text.Location = New System.Drawing.Point(8, 240)
        Me.lblDatenträgerBenutzerfeld1Text.Name = "lblDatenträgerBenutzerfeld1Text"
        Me.lblDatenträgerBenutzerfeld1Text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerBenutzerfeld1Text.Size = New System.Drawing.Size(96, 20)
        Me.lblDatenträgerBenutzerfeld1Text.TabIndex = 62
        Me.lblDatenträgerBenutzerfeld1Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tvDatenträger
        '
        Me.tvDatenträger.ItemHeight = 16
        Me.tvDatenträger.Location = New System.Drawing.Point(8, 32)
        Me.tvDatenträger.Name = "tvDatenträger"
        Me.tvDatenträger.Size = New System.Drawing.Size(552, 424)
        Me.tvDatenträger.TabIndex = 0
        '
        'grpInformationenZumDatenträger
        '
        Me.grpInformationenZumDatenträger.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerAktion)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.cboDatenträgerAktion)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.cmdDatenträgerAktionAusführen)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerLabel)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerLabelText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.txtDatenträgerBeschreibung)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerDateisystem)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerBenutzerfeld1Text)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerDateisystemText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerSeriennummerText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerBenutzerfeld2Text)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerOrdneranzahlText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerBenutzerfeld3Text)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerSeriennummer)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerOrdneranzahl)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerGrößeText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerDateianzahlText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerWeitereDaten)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerGröße)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.txtDatenträgerBenutzerfeld4)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerDateianzahl)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerBenutzerfeld4Text)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.cmdDatenträgerÄndern)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.cboDatenträgerBenutzerfeld1)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerBeschreibungText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerBezeichnungText)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.txtDatenträgerBezeichnung)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.cboDatenträgerBenutzerfeld3)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.lblDatenträgerBenutzerfeld5Text)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.txtDatenträgerBenutzerfeld5)
        Me.grpInformationenZumDatenträger.Controls.Add(Me.cboDatenträgerBenutzerfeld2)
        Me.grpInformationenZumDatenträger.Enabled = False
        Me.grpInformationenZumDatenträger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInformationenZumDatenträger.Location = New System.Drawing.Point(568, 112)
        Me.grpInformationenZumDatenträger.Name = "grpInformationenZumDatenträger"
        Me.grpInformationenZumDatenträger.Size = New System.Drawing.Size(216, 432)
        Me.grpInformationenZumDatenträger.TabIndex = 64
        Me.grpInformationenZumDatenträger.TabStop = False
        '
        'lblDatenträgerAktion
        '
        Me.lblDatenträgerAktion.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerAktion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerAktion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerAktion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerAktion.Location = New System.Drawing.Point(8, 128)
        Me.lblDatenträgerAktion.Name = "lblDatenträgerAktion"
        Me.lblDatenträgerAktion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerAktion.Size = New System.Drawing.Size(40, 17)
        Me.lblDatenträgerAktion.TabIndex = 67
        '
        'cboDatenträgerAktion
        '
        Me.cboDatenträgerAktion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatenträgerAktion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDatenträgerAktion.FormattingEnabled = True
        Me.cboDatenträgerAktion.Location = New System.Drawing.Point(48, 128)
        Me.cboDatenträgerAktion.Name = "cboDatenträgerAktion"
        Me.cboDatenträgerAktion.Size = New System.Drawing.Size(160, 21)
        Me.cboDatenträgerAktion.TabIndex = 4
        '
        'cmdDatenträgerAktionAusführen
        '
        Me.cmdDatenträgerAktionAusführen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDatenträgerAktionAusführen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDatenträgerAktionAusführen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDatenträgerAktionAusführen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDatenträgerAktionAusführen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDatenträgerAktionAusführen.Location = New System.Drawing.Point(8, 152)
        Me.cmdDatenträgerAktionAusführen.Name = "cmdDatenträgerAktionAusführen"
        Me.cmdDatenträgerAktionAusführen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDatenträgerAktionAusführen.Size = New System.Drawing.Size(200, 24)
        Me.cmdDatenträgerAktionAusführen.TabIndex = 5
        Me.cmdDatenträgerAktionAusführen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDatenträgerAktionAusführen.UseVisualStyleBackColor = False
        '
        'lblDatenträgerLabel
        '
        Me.lblDatenträgerLabel.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MedienBindingSource, "Label", True))
        Me.lblDatenträgerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerLabel.Location = New System.Drawing.Point(104, 64)
        Me.lblDatenträgerLabel.Name = "lblDatenträgerLabel"
        Me.lblDatenträgerLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerLabel.Size = New System.Drawing.Size(105, 17)
        Me.lblDatenträgerLabel.TabIndex = 63
        '
        'lblDatenträgerLabelText
        '
        Me.lblDatenträgerLabelText.BackColor = System.Drawing.SystemColors.Control
        Me.lblDatenträgerLabelText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatenträgerLabelText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatenträgerLabelText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatenträgerLabelText.Location = New System.Drawing.Point(8, 64)
        Me.lblDatenträgerLabelText.Name = "lblDatenträgerLabelText"
        Me.lblDatenträgerLabelText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatenträgerLabelText.Size = New System.Drawing.Size(89, 17)
        Me.lblDatenträgerLabelText.TabIndex = 64
        '
        'grpInformationenZumOrdnerZurDatei
        '
        Me.grpInformationenZumOrdnerZurDatei.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.txtBeschreibung)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.lblDatumText)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.lblBeschreibungText)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.lblDatum)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.cmdÄndern)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.lblGröße)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.lblGrößeText)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.lblDateianzahlText)
        Me.grpInformationenZumOrdnerZurDatei.Controls.Add(Me.lblDateianzahl)
        Me.grpInformationenZumOrdnerZurDatei.Enabled = False
        Me.grpInformationenZumOrdnerZurDatei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInformationenZumOrdnerZurDatei.Location = New System.Drawing.Point(8, 464)
        Me.grpInformationenZumOrdnerZurDatei.Name = "grpInformationenZumOrdnerZurDatei"
        Me.grpInformationenZumOrdnerZurDatei.Size = New System.Drawing.Size(552, 80)
        Me.grpInformationenZumOrdnerZurDatei.TabIndex = 65
        Me.grpInformationenZumOrdnerZurDatei.TabStop = False
        '
        'cmdDatenträgerSchnellsuche
        '
        Me.cmdDatenträgerSchnellsuche.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDatenträgerSchnellsuche.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDatenträgerSchnellsuche.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDatenträgerSchnellsuche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDatenträgerSchnellsuche.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDatenträgerSchnellsuche.Location = New System.Drawing.Point(576, 56)
        Me.cmdDatenträgerSchnellsuche.Name = "cmdDatenträgerSchnellsuche"
        Me.cmdDatenträgerSchnellsuche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDatenträgerSchnellsuche.Size = New System.Drawing.Size(200, 24)
        Me.cmdDatenträgerSchnellsuche.TabIndex = 2
        Me.cmdDatenträgerSchnellsuche.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDatenträgerSchnellsuche.UseVisualStyleBackColor = False
        '
        'lblLizenz
        '
        Me.lblLizenz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLizenz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLizenz.Location = New System.Drawing.Point(488, 4)
        Me.lblLizenz.Name = "lblLizenz"
        Me.lblLizenz.Size = New System.Drawing.Size(300, 16)
        Me.lblLizenz.TabIndex = 67
        Me.lblLizenz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTipHilfe
        '
        Me.ToolTipHilfe.IsBalloon = True
        '
        'frmHaupt
        '
        Me.AcceptButton = Me.cmdDateienOrdnerSuchen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(792, 552)
        Me.Controls.Add(Me.lblLizenz)
        Me.Controls.Add(Me.cmdDatenträgerSchnellsuche)
        Me.Controls.Add(Me.grpInformationenZumOrdnerZurDatei)
        Me.Controls.Add(Me.grpInformationenZumDatenträger)
        Me.Controls.Add(Me.tvDatenträger)
        Me.Controls.Add(Me.cmdNeuenDatenträgerHinzufügen)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.cmdDateienOrdnerSuchen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 41)
        Me.MinimumSize = New System.Drawing.Size(808, 588)
        Me.Name = "frmHaupt"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.MedienBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsSearchBackups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Benutzerfeld1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Benutzerfeld2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Benutzerfeld3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInformationenZumDatenträger.ResumeLayout(False)
        Me.grpInformationenZumDatenträger.PerformLayout()
        Me.grpInformationenZumOrdnerZurDatei.ResumeLayout(False)
        Me.grpInformationenZumOrdnerZurDatei.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
