<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip

    Public WithEvents almo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents excel As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents spss As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents daten As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents sdef As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents sprungan As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ueber As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents info As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents datfrei As System.Windows.Forms.Button
    Public cdl6Open As System.Windows.Forms.OpenFileDialog
    Public cdl6Save As System.Windows.Forms.SaveFileDialog
    Public cdl6Font As System.Windows.Forms.FontDialog
    Public cdl6Color As System.Windows.Forms.ColorDialog
    Public cdl6Print As System.Windows.Forms.PrintDialog
    Public cdl5Open As System.Windows.Forms.OpenFileDialog
    Public cdl5Save As System.Windows.Forms.SaveFileDialog
    Public cdl5Font As System.Windows.Forms.FontDialog
    Public cdl5Color As System.Windows.Forms.ColorDialog
    Public cdl5Print As System.Windows.Forms.PrintDialog
    Public cdl4Open As System.Windows.Forms.OpenFileDialog
    Public cdl4Save As System.Windows.Forms.SaveFileDialog
    Public cdl4Font As System.Windows.Forms.FontDialog
    Public cdl4Color As System.Windows.Forms.ColorDialog
    Public cdl4Print As System.Windows.Forms.PrintDialog
    Public cdl3Open As System.Windows.Forms.OpenFileDialog
    Public cdl3Save As System.Windows.Forms.SaveFileDialog
    Public cdl3Font As System.Windows.Forms.FontDialog
    Public cdl3Color As System.Windows.Forms.ColorDialog
    Public cdl3Print As System.Windows.Forms.PrintDialog
    Public WithEvents zeichen As System.Windows.Forms.RadioButton
    Public WithEvents ganz As System.Windows.Forms.RadioButton
    Public WithEvents dezimal As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents anweisung As System.Windows.Forms.TextBox
    Public WithEvents quit As System.Windows.Forms.Button
    Public WithEvents datdat As System.Windows.Forms.TextBox
    Public WithEvents uebernehmen As System.Windows.Forms.Button
    Public WithEvents defdat As System.Windows.Forms.TextBox
    Public WithEvents nummer As System.Windows.Forms.TextBox
    Public WithEvents speichern As System.Windows.Forms.Button
    Public WithEvents einfuegen As System.Windows.Forms.Button
    Public WithEvents loeschen As System.Windows.Forms.Button
    Public WithEvents vor As System.Windows.Forms.Button
    Public WithEvents zurueck As System.Windows.Forms.Button
    Public WithEvents og As System.Windows.Forms.TextBox
    Public WithEvents ug As System.Windows.Forms.TextBox
    Public WithEvents breit As System.Windows.Forms.TextBox
    Public WithEvents label As System.Windows.Forms.TextBox
    Public WithEvents vnum As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Fvor As System.Windows.Forms.Button
    Friend WithEvents F_zurueck As System.Windows.Forms.Button
    Friend WithEvents Zu_Beginn As System.Windows.Forms.Button
    Friend WithEvents Zu_Ende As System.Windows.Forms.Button
    Friend WithEvents Dict_but As System.Windows.Forms.Button

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.vor = New System.Windows.Forms.Button
        Me.zurueck = New System.Windows.Forms.Button
        Me.og = New System.Windows.Forms.TextBox
        Me.ug = New System.Windows.Forms.TextBox
        Me.breit = New System.Windows.Forms.TextBox
        Me.label = New System.Windows.Forms.TextBox
        Me.vnum = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.daten = New System.Windows.Forms.ToolStripMenuItem
        Me.almo = New System.Windows.Forms.ToolStripMenuItem
        Me.excel = New System.Windows.Forms.ToolStripMenuItem
        Me.spss = New System.Windows.Forms.ToolStripMenuItem
        Me.sprungan = New System.Windows.Forms.ToolStripMenuItem
        Me.sdef = New System.Windows.Forms.ToolStripMenuItem
        Me.info = New System.Windows.Forms.ToolStripMenuItem
        Me.ueber = New System.Windows.Forms.ToolStripMenuItem
        Me.datfrei = New System.Windows.Forms.Button
        Me.cdl6Open = New System.Windows.Forms.OpenFileDialog
        Me.cdl6Save = New System.Windows.Forms.SaveFileDialog
        Me.cdl6Font = New System.Windows.Forms.FontDialog
        Me.cdl6Color = New System.Windows.Forms.ColorDialog
        Me.cdl6Print = New System.Windows.Forms.PrintDialog
        Me.cdl5Open = New System.Windows.Forms.OpenFileDialog
        Me.cdl5Save = New System.Windows.Forms.SaveFileDialog
        Me.cdl5Font = New System.Windows.Forms.FontDialog
        Me.cdl5Color = New System.Windows.Forms.ColorDialog
        Me.cdl5Print = New System.Windows.Forms.PrintDialog
        Me.cdl4Open = New System.Windows.Forms.OpenFileDialog
        Me.cdl4Save = New System.Windows.Forms.SaveFileDialog
        Me.cdl4Font = New System.Windows.Forms.FontDialog
        Me.cdl4Color = New System.Windows.Forms.ColorDialog
        Me.cdl4Print = New System.Windows.Forms.PrintDialog
        Me.cdl3Open = New System.Windows.Forms.OpenFileDialog
        Me.cdl3Save = New System.Windows.Forms.SaveFileDialog
        Me.cdl3Font = New System.Windows.Forms.FontDialog
        Me.cdl3Color = New System.Windows.Forms.ColorDialog
        Me.cdl3Print = New System.Windows.Forms.PrintDialog
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.zeichen = New System.Windows.Forms.RadioButton
        Me.ganz = New System.Windows.Forms.RadioButton
        Me.dezimal = New System.Windows.Forms.RadioButton
        Me.anweisung = New System.Windows.Forms.TextBox
        Me.quit = New System.Windows.Forms.Button
        Me.datdat = New System.Windows.Forms.TextBox
        Me.uebernehmen = New System.Windows.Forms.Button
        Me.defdat = New System.Windows.Forms.TextBox
        Me.nummer = New System.Windows.Forms.TextBox
        Me.speichern = New System.Windows.Forms.Button
        Me.einfuegen = New System.Windows.Forms.Button
        Me.loeschen = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Fvor = New System.Windows.Forms.Button
        Me.F_zurueck = New System.Windows.Forms.Button
        Me.Zu_Beginn = New System.Windows.Forms.Button
        Me.Zu_Ende = New System.Windows.Forms.Button
        Me.Dict_but = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'vor
        '
        Me.vor.BackColor = System.Drawing.SystemColors.Control
        Me.vor.Cursor = System.Windows.Forms.Cursors.Default
        Me.vor.ForeColor = System.Drawing.Color.SteelBlue
        Me.vor.Location = New System.Drawing.Point(293, 258)
        Me.vor.Name = "vor"
        Me.vor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vor.Size = New System.Drawing.Size(57, 49)
        Me.vor.TabIndex = 12
        Me.vor.Text = ">"
        Me.vor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.vor, "zur nächsten Variable")
        Me.vor.UseVisualStyleBackColor = False
        '
        'zurueck
        '
        Me.zurueck.BackColor = System.Drawing.SystemColors.Control
        Me.zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.zurueck.ForeColor = System.Drawing.Color.SteelBlue
        Me.zurueck.Location = New System.Drawing.Point(215, 258)
        Me.zurueck.Name = "zurueck"
        Me.zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zurueck.Size = New System.Drawing.Size(57, 49)
        Me.zurueck.TabIndex = 11
        Me.zurueck.Text = "<"
        Me.zurueck.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.zurueck, "zu voriger Variable")
        Me.zurueck.UseVisualStyleBackColor = False
        '
        'og
        '
        Me.og.AcceptsReturn = True
        Me.og.BackColor = System.Drawing.SystemColors.ControlLight
        Me.og.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.og.ForeColor = System.Drawing.Color.SteelBlue
        Me.og.Location = New System.Drawing.Point(326, 162)
        Me.og.MaxLength = 0
        Me.og.Name = "og"
        Me.og.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.og.Size = New System.Drawing.Size(137, 20)
        Me.og.TabIndex = 4
        Me.ToolTipMain.SetToolTip(Me.og, "erlaubte Obergrenze")
        '
        'ug
        '
        Me.ug.AcceptsReturn = True
        Me.ug.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ug.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ug.ForeColor = System.Drawing.Color.SteelBlue
        Me.ug.Location = New System.Drawing.Point(182, 162)
        Me.ug.MaxLength = 0
        Me.ug.Name = "ug"
        Me.ug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ug.Size = New System.Drawing.Size(134, 20)
        Me.ug.TabIndex = 3
        Me.ToolTipMain.SetToolTip(Me.ug, "erlaubte Untergrenze")
        '
        'breit
        '
        Me.breit.AcceptsReturn = True
        Me.breit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.breit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.breit.ForeColor = System.Drawing.Color.SteelBlue
        Me.breit.Location = New System.Drawing.Point(102, 162)
        Me.breit.MaxLength = 0
        Me.breit.Name = "breit"
        Me.breit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.breit.Size = New System.Drawing.Size(61, 20)
        Me.breit.TabIndex = 2
        Me.ToolTipMain.SetToolTip(Me.breit, "Anzahl der Zahlenstellen")
        '
        'label
        '
        Me.label.AcceptsReturn = True
        Me.label.BackColor = System.Drawing.SystemColors.ControlLight
        Me.label.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.label.ForeColor = System.Drawing.Color.SteelBlue
        Me.label.Location = New System.Drawing.Point(198, 114)
        Me.label.MaxLength = 0
        Me.label.Name = "label"
        Me.label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label.Size = New System.Drawing.Size(265, 20)
        Me.label.TabIndex = 1
        Me.ToolTipMain.SetToolTip(Me.label, "Variablenname")
        '
        'vnum
        '
        Me.vnum.AcceptsReturn = True
        Me.vnum.BackColor = System.Drawing.Color.LightSteelBlue
        Me.vnum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.vnum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.vnum.Location = New System.Drawing.Point(102, 114)
        Me.vnum.MaxLength = 0
        Me.vnum.Name = "vnum"
        Me.vnum.ReadOnly = True
        Me.vnum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vnum.Size = New System.Drawing.Size(89, 20)
        Me.vnum.TabIndex = 0
        Me.vnum.TabStop = False
        Me.ToolTipMain.SetToolTip(Me.vnum, "Variablennummer (Automatisch vergeben)")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.daten, Me.sprungan, Me.info})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(750, 24)
        Me.MainMenu1.TabIndex = 29
        '
        'daten
        '
        Me.daten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.almo, Me.excel, Me.spss})
        Me.daten.Name = "daten"
        Me.daten.Size = New System.Drawing.Size(48, 20)
        Me.daten.Text = "Daten"
        '
        'almo
        '
        Me.almo.Name = "almo"
        Me.almo.Size = New System.Drawing.Size(195, 22)
        Me.almo.Text = "ALMO-prog erstellen"
        '
        'excel
        '
        Me.excel.Name = "excel"
        Me.excel.Size = New System.Drawing.Size(195, 22)
        Me.excel.Text = "Excel (csv) file anlegen"
        '
        'spss
        '
        Me.spss.Name = "spss"
        Me.spss.Size = New System.Drawing.Size(195, 22)
        Me.spss.Text = "SPSS-file anlegen"
        '
        'sprungan
        '
        Me.sprungan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sdef})
        Me.sprungan.Name = "sprungan"
        Me.sprungan.Size = New System.Drawing.Size(116, 20)
        Me.sprungan.Text = "Sprunganweisungen"
        '
        'sdef
        '
        Me.sdef.Name = "sdef"
        Me.sdef.Size = New System.Drawing.Size(133, 22)
        Me.sdef.Text = "definieren"
        '
        'info
        '
        Me.info.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ueber})
        Me.info.Name = "info"
        Me.info.Size = New System.Drawing.Size(24, 20)
        Me.info.Text = "?"
        '
        'ueber
        '
        Me.ueber.Name = "ueber"
        Me.ueber.Size = New System.Drawing.Size(164, 22)
        Me.ueber.Text = "über Winmask..."
        '
        'datfrei
        '
        Me.datfrei.BackColor = System.Drawing.SystemColors.Control
        Me.datfrei.Cursor = System.Windows.Forms.Cursors.Default
        Me.datfrei.ForeColor = System.Drawing.Color.SteelBlue
        Me.datfrei.Location = New System.Drawing.Point(86, 447)
        Me.datfrei.Name = "datfrei"
        Me.datfrei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.datfrei.Size = New System.Drawing.Size(86, 30)
        Me.datfrei.TabIndex = 28
        Me.datfrei.Text = "Datendatei"
        Me.datfrei.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.datfrei.UseVisualStyleBackColor = False
        '
        'cdl6Open
        '
        Me.cdl6Open.DefaultExt = "sav"
        Me.cdl6Open.FileName = "*.sav"
        Me.cdl6Open.Title = "SPSS .sav-File auswählen"
        '
        'cdl5Open
        '
        Me.cdl5Open.DefaultExt = "sps"
        Me.cdl5Open.FileName = "*.sps"
        Me.cdl5Open.Title = "SPSS-Syntaxfile auswählen"
        '
        'cdl4Open
        '
        Me.cdl4Open.DefaultExt = "dat"
        Me.cdl4Open.FileName = "*.dat"
        Me.cdl4Open.Title = "SPSS dat-file auswählen"
        '
        'cdl3Open
        '
        Me.cdl3Open.DefaultExt = "alm"
        Me.cdl3Open.FileName = "*.alm"
        Me.cdl3Open.Title = "Almo-Prog anlegen"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.zeichen)
        Me.Frame1.Controls.Add(Me.ganz)
        Me.Frame1.Controls.Add(Me.dezimal)
        Me.Frame1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Frame1.Location = New System.Drawing.Point(487, 91)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(129, 150)
        Me.Frame1.TabIndex = 25
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Variablentyp"
        '
        'zeichen
        '
        Me.zeichen.BackColor = System.Drawing.SystemColors.Control
        Me.zeichen.Cursor = System.Windows.Forms.Cursors.Default
        Me.zeichen.ForeColor = System.Drawing.Color.SteelBlue
        Me.zeichen.Location = New System.Drawing.Point(16, 86)
        Me.zeichen.Name = "zeichen"
        Me.zeichen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zeichen.Size = New System.Drawing.Size(107, 18)
        Me.zeichen.TabIndex = 29
        Me.zeichen.TabStop = True
        Me.zeichen.Text = "Zeichenvariable"
        Me.zeichen.UseVisualStyleBackColor = False
        '
        'ganz
        '
        Me.ganz.BackColor = System.Drawing.SystemColors.Control
        Me.ganz.Checked = True
        Me.ganz.Cursor = System.Windows.Forms.Cursors.Default
        Me.ganz.ForeColor = System.Drawing.Color.SteelBlue
        Me.ganz.Location = New System.Drawing.Point(16, 63)
        Me.ganz.Name = "ganz"
        Me.ganz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ganz.Size = New System.Drawing.Size(73, 17)
        Me.ganz.TabIndex = 27
        Me.ganz.TabStop = True
        Me.ganz.Text = "Ganzzahl"
        Me.ganz.UseVisualStyleBackColor = False
        '
        'dezimal
        '
        Me.dezimal.BackColor = System.Drawing.SystemColors.Control
        Me.dezimal.Cursor = System.Windows.Forms.Cursors.Default
        Me.dezimal.ForeColor = System.Drawing.Color.SteelBlue
        Me.dezimal.Location = New System.Drawing.Point(16, 39)
        Me.dezimal.Name = "dezimal"
        Me.dezimal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dezimal.Size = New System.Drawing.Size(89, 17)
        Me.dezimal.TabIndex = 26
        Me.dezimal.TabStop = True
        Me.dezimal.Text = "Dezimalzahl"
        Me.dezimal.UseVisualStyleBackColor = False
        '
        'anweisung
        '
        Me.anweisung.AcceptsReturn = True
        Me.anweisung.BackColor = System.Drawing.SystemColors.ControlLight
        Me.anweisung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.anweisung.ForeColor = System.Drawing.Color.SteelBlue
        Me.anweisung.Location = New System.Drawing.Point(102, 210)
        Me.anweisung.MaxLength = 0
        Me.anweisung.Name = "anweisung"
        Me.anweisung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.anweisung.Size = New System.Drawing.Size(361, 20)
        Me.anweisung.TabIndex = 24
        '
        'quit
        '
        Me.quit.BackColor = System.Drawing.SystemColors.Control
        Me.quit.Cursor = System.Windows.Forms.Cursors.Default
        Me.quit.ForeColor = System.Drawing.Color.SteelBlue
        Me.quit.Location = New System.Drawing.Point(593, 456)
        Me.quit.Name = "quit"
        Me.quit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.quit.Size = New System.Drawing.Size(81, 33)
        Me.quit.TabIndex = 21
        Me.quit.Text = "ende"
        Me.quit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.quit.UseVisualStyleBackColor = False
        '
        'datdat
        '
        Me.datdat.AcceptsReturn = True
        Me.datdat.BackColor = System.Drawing.SystemColors.Control
        Me.datdat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.datdat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.datdat.ForeColor = System.Drawing.Color.SteelBlue
        Me.datdat.Location = New System.Drawing.Point(209, 454)
        Me.datdat.MaxLength = 0
        Me.datdat.Name = "datdat"
        Me.datdat.ReadOnly = True
        Me.datdat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.datdat.Size = New System.Drawing.Size(297, 13)
        Me.datdat.TabIndex = 20
        Me.datdat.TabStop = False
        '
        'uebernehmen
        '
        Me.uebernehmen.BackColor = System.Drawing.SystemColors.Control
        Me.uebernehmen.Cursor = System.Windows.Forms.Cursors.Default
        Me.uebernehmen.ForeColor = System.Drawing.Color.SteelBlue
        Me.uebernehmen.Location = New System.Drawing.Point(86, 38)
        Me.uebernehmen.Name = "uebernehmen"
        Me.uebernehmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uebernehmen.Size = New System.Drawing.Size(248, 33)
        Me.uebernehmen.TabIndex = 19
        Me.uebernehmen.Text = "Einstellungen von voriger Variable übernehmen"
        Me.uebernehmen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uebernehmen.UseVisualStyleBackColor = False
        '
        'defdat
        '
        Me.defdat.AcceptsReturn = True
        Me.defdat.BackColor = System.Drawing.SystemColors.Control
        Me.defdat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.defdat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.defdat.Enabled = False
        Me.defdat.ForeColor = System.Drawing.Color.SteelBlue
        Me.defdat.Location = New System.Drawing.Point(209, 405)
        Me.defdat.MaxLength = 0
        Me.defdat.Name = "defdat"
        Me.defdat.ReadOnly = True
        Me.defdat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.defdat.Size = New System.Drawing.Size(297, 13)
        Me.defdat.TabIndex = 17
        Me.defdat.TabStop = False
        '
        'nummer
        '
        Me.nummer.AcceptsReturn = True
        Me.nummer.BackColor = System.Drawing.SystemColors.Control
        Me.nummer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.nummer.Enabled = False
        Me.nummer.ForeColor = System.Drawing.Color.SteelBlue
        Me.nummer.Location = New System.Drawing.Point(209, 361)
        Me.nummer.MaxLength = 0
        Me.nummer.Name = "nummer"
        Me.nummer.ReadOnly = True
        Me.nummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nummer.Size = New System.Drawing.Size(57, 13)
        Me.nummer.TabIndex = 15
        Me.nummer.TabStop = False
        '
        'speichern
        '
        Me.speichern.BackColor = System.Drawing.SystemColors.Control
        Me.speichern.Cursor = System.Windows.Forms.Cursors.Default
        Me.speichern.ForeColor = System.Drawing.Color.SteelBlue
        Me.speichern.Location = New System.Drawing.Point(593, 416)
        Me.speichern.Name = "speichern"
        Me.speichern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.speichern.Size = New System.Drawing.Size(81, 33)
        Me.speichern.TabIndex = 14
        Me.speichern.Text = "speichern"
        Me.speichern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.speichern.UseVisualStyleBackColor = False
        '
        'einfuegen
        '
        Me.einfuegen.BackColor = System.Drawing.SystemColors.Control
        Me.einfuegen.Cursor = System.Windows.Forms.Cursors.Default
        Me.einfuegen.ForeColor = System.Drawing.Color.SteelBlue
        Me.einfuegen.Location = New System.Drawing.Point(559, 258)
        Me.einfuegen.Name = "einfuegen"
        Me.einfuegen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einfuegen.Size = New System.Drawing.Size(57, 49)
        Me.einfuegen.TabIndex = 5
        Me.einfuegen.Text = "Variable einfügen"
        Me.einfuegen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.einfuegen.UseVisualStyleBackColor = False
        '
        'loeschen
        '
        Me.loeschen.BackColor = System.Drawing.SystemColors.Control
        Me.loeschen.Cursor = System.Windows.Forms.Cursors.Default
        Me.loeschen.ForeColor = System.Drawing.Color.SteelBlue
        Me.loeschen.Location = New System.Drawing.Point(487, 258)
        Me.loeschen.Name = "loeschen"
        Me.loeschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.loeschen.Size = New System.Drawing.Size(57, 49)
        Me.loeschen.TabIndex = 13
        Me.loeschen.Text = "Variable löschen"
        Me.loeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loeschen.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.SteelBlue
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(102, 194)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(201, 17)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Codieranmerkung (optional)"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(543, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(185, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "WinMask"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(80, 405)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(92, 17)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Definitionsdatei"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(59, 354)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 32)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Anzahl definierter Variablen"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SteelBlue
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(326, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(129, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Obergrenze"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.SteelBlue
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(182, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Untergrenze"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SteelBlue
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(102, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Breite"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SteelBlue
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(206, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "V-Name"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SteelBlue
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(102, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "V-Nummer"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(750, 531)
        Me.ShapeContainer1.TabIndex = 30
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.SteelBlue
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.Location = New System.Drawing.Point(89, 92)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(386, 149)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(80, 341)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(409, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "___________________________________________________________________"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(81, 383)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(409, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "___________________________________________________________________"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(81, 421)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(409, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "___________________________________________________________________"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.Location = New System.Drawing.Point(83, 480)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(409, 13)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "___________________________________________________________________"
        '
        'Fvor
        '
        Me.Fvor.ForeColor = System.Drawing.Color.SteelBlue
        Me.Fvor.Location = New System.Drawing.Point(356, 258)
        Me.Fvor.Name = "Fvor"
        Me.Fvor.Size = New System.Drawing.Size(57, 49)
        Me.Fvor.TabIndex = 35
        Me.Fvor.Text = ">>"
        Me.Fvor.UseVisualStyleBackColor = True
        '
        'F_zurueck
        '
        Me.F_zurueck.ForeColor = System.Drawing.Color.SteelBlue
        Me.F_zurueck.Location = New System.Drawing.Point(152, 258)
        Me.F_zurueck.Name = "F_zurueck"
        Me.F_zurueck.Size = New System.Drawing.Size(57, 49)
        Me.F_zurueck.TabIndex = 36
        Me.F_zurueck.Text = "<<"
        Me.F_zurueck.UseVisualStyleBackColor = True
        '
        'Zu_Beginn
        '
        Me.Zu_Beginn.ForeColor = System.Drawing.Color.SteelBlue
        Me.Zu_Beginn.Location = New System.Drawing.Point(89, 258)
        Me.Zu_Beginn.Name = "Zu_Beginn"
        Me.Zu_Beginn.Size = New System.Drawing.Size(57, 49)
        Me.Zu_Beginn.TabIndex = 37
        Me.Zu_Beginn.Text = "_<"
        Me.Zu_Beginn.UseVisualStyleBackColor = True
        '
        'Zu_Ende
        '
        Me.Zu_Ende.ForeColor = System.Drawing.Color.SteelBlue
        Me.Zu_Ende.Location = New System.Drawing.Point(419, 258)
        Me.Zu_Ende.Name = "Zu_Ende"
        Me.Zu_Ende.Size = New System.Drawing.Size(57, 49)
        Me.Zu_Ende.TabIndex = 38
        Me.Zu_Ende.Text = ">_"
        Me.Zu_Ende.UseVisualStyleBackColor = True
        '
        'Dict_but
        '
        Me.Dict_but.ForeColor = System.Drawing.Color.SteelBlue
        Me.Dict_but.Location = New System.Drawing.Point(593, 375)
        Me.Dict_but.Name = "Dict_but"
        Me.Dict_but.Size = New System.Drawing.Size(81, 33)
        Me.Dict_but.TabIndex = 39
        Me.Dict_but.Text = "Listenansicht"
        Me.Dict_but.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(750, 531)
        Me.Controls.Add(Me.Dict_but)
        Me.Controls.Add(Me.Zu_Ende)
        Me.Controls.Add(Me.Zu_Beginn)
        Me.Controls.Add(Me.F_zurueck)
        Me.Controls.Add(Me.Fvor)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.datfrei)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.anweisung)
        Me.Controls.Add(Me.quit)
        Me.Controls.Add(Me.datdat)
        Me.Controls.Add(Me.uebernehmen)
        Me.Controls.Add(Me.defdat)
        Me.Controls.Add(Me.nummer)
        Me.Controls.Add(Me.speichern)
        Me.Controls.Add(Me.einfuegen)
        Me.Controls.Add(Me.loeschen)
        Me.Controls.Add(Me.vor)
        Me.Controls.Add(Me.zurueck)
        Me.Controls.Add(Me.og)
        Me.Controls.Add(Me.ug)
        Me.Controls.Add(Me.breit)
        Me.Controls.Add(Me.label)
        Me.Controls.Add(Me.vnum)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(17, 42)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "WinMask5  Anlegen"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
