<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form1
#Region "Windows Form Designer generated code "
  Private components As System.ComponentModel.IContainer
  Public ToolTipMain As System.Windows.Forms.ToolTip
  Public WithEvents aus As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents ein As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents ed As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents ueber As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents info As System.Windows.Forms.ToolStripMenuItem
  Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
  Public WithEvents file_show As System.Windows.Forms.Button
  Public WithEvents DataFile As System.Windows.Forms.TextBox
  Public WithEvents save As System.Windows.Forms.Button
  Public WithEvents edpos As System.Windows.Forms.TextBox
  Public WithEvents f_go As System.Windows.Forms.Button
  Public WithEvents f_forw As System.Windows.Forms.Button
  Public WithEvents f_back As System.Windows.Forms.Button
  Public WithEvents anweisung As System.Windows.Forms.TextBox
  Public WithEvents akt_anz As System.Windows.Forms.TextBox
  Public WithEvents anzahl As System.Windows.Forms.TextBox
  Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
  Public WithEvents raus As System.Windows.Forms.Button
  Public WithEvents zu_leer As System.Windows.Forms.Button
  Public WithEvents erster As System.Windows.Forms.Button
  Public WithEvents letzer As System.Windows.Forms.Button
  Public WithEvents vorwaerts As System.Windows.Forms.Button
  Public WithEvents zurueck As System.Windows.Forms.Button
  Public WithEvents lbuff1 As System.Windows.Forms.TextBox
  Public WithEvents lbuff2 As System.Windows.Forms.TextBox
  Public WithEvents lbuff3 As System.Windows.Forms.TextBox
  Public WithEvents tbuff1 As System.Windows.Forms.TextBox
  Public WithEvents vbuff1 As System.Windows.Forms.TextBox
  Public WithEvents tbuff2 As System.Windows.Forms.TextBox
  Public WithEvents vbuff2 As System.Windows.Forms.TextBox
  Public WithEvents tbuff3 As System.Windows.Forms.TextBox
  Public WithEvents vbuff3 As System.Windows.Forms.TextBox
  Public WithEvents eingab As System.Windows.Forms.TextBox
  Public WithEvents varnum As System.Windows.Forms.TextBox
  Public WithEvents lab As System.Windows.Forms.TextBox
  Public WithEvents Texteingabe As System.Windows.Forms.TextBox
  Public WithEvents dateiinfo As System.Windows.Forms.Label
  Public WithEvents L1 As System.Windows.Forms.Label
  Public WithEvents t_edit As System.Windows.Forms.Label
  Public WithEvents Line4 As System.Windows.Forms.Label
  Public WithEvents Line3 As System.Windows.Forms.Label
  Public WithEvents Line2 As System.Windows.Forms.Label
  Public WithEvents Line1 As System.Windows.Forms.Label
  Public WithEvents Label6 As System.Windows.Forms.Label
  Public WithEvents Label5 As System.Windows.Forms.Label
  Public WithEvents Label4 As System.Windows.Forms.Label
  Public WithEvents Label9 As System.Windows.Forms.Label
  Public WithEvents Label8 As System.Windows.Forms.Label
  Public WithEvents Label7 As System.Windows.Forms.Label
  Public WithEvents Shape1 As Artinsoft.VB6.Gui.ShapeHelper
  Public WithEvents Label3 As System.Windows.Forms.Label
  Public WithEvents Label2 As System.Windows.Forms.Label
  Public WithEvents Label1 As System.Windows.Forms.Label
  Public WithEvents Shape2 As Artinsoft.VB6.Gui.ShapeHelper
  Public WithEvents Label10 As System.Windows.Forms.Label
  Public WithEvents Shape_edit As Artinsoft.VB6.Gui.ShapeHelper
  Friend WithEvents textframe As System.Windows.Forms.Label
  Friend WithEvents ErrorMessage As System.Windows.Forms.Label
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.zu_leer = New System.Windows.Forms.Button()
        Me.erster = New System.Windows.Forms.Button()
        Me.letzer = New System.Windows.Forms.Button()
        Me.vorwaerts = New System.Windows.Forms.Button()
        Me.zurueck = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.ed = New System.Windows.Forms.ToolStripMenuItem()
        Me.aus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ein = New System.Windows.Forms.ToolStripMenuItem()
        Me.info = New System.Windows.Forms.ToolStripMenuItem()
        Me.ueber = New System.Windows.Forms.ToolStripMenuItem()
        Me.file_show = New System.Windows.Forms.Button()
        Me.DataFile = New System.Windows.Forms.TextBox()
        Me.save = New System.Windows.Forms.Button()
        Me.edpos = New System.Windows.Forms.TextBox()
        Me.f_go = New System.Windows.Forms.Button()
        Me.f_forw = New System.Windows.Forms.Button()
        Me.f_back = New System.Windows.Forms.Button()
        Me.anweisung = New System.Windows.Forms.TextBox()
        Me.akt_anz = New System.Windows.Forms.TextBox()
        Me.anzahl = New System.Windows.Forms.TextBox()
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.raus = New System.Windows.Forms.Button()
        Me.lbuff1 = New System.Windows.Forms.TextBox()
        Me.lbuff2 = New System.Windows.Forms.TextBox()
        Me.lbuff3 = New System.Windows.Forms.TextBox()
        Me.tbuff1 = New System.Windows.Forms.TextBox()
        Me.vbuff1 = New System.Windows.Forms.TextBox()
        Me.tbuff2 = New System.Windows.Forms.TextBox()
        Me.vbuff2 = New System.Windows.Forms.TextBox()
        Me.tbuff3 = New System.Windows.Forms.TextBox()
        Me.vbuff3 = New System.Windows.Forms.TextBox()
        Me.eingab = New System.Windows.Forms.TextBox()
        Me.varnum = New System.Windows.Forms.TextBox()
        Me.lab = New System.Windows.Forms.TextBox()
        Me.Shape2 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.Texteingabe = New System.Windows.Forms.TextBox()
        Me.dateiinfo = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.t_edit = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Shape1 = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Shape_edit = New Artinsoft.VB6.Gui.ShapeHelper()
        Me.textframe = New System.Windows.Forms.Label()
        Me.ErrorMessage = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'zu_leer
        '
        Me.zu_leer.BackColor = System.Drawing.SystemColors.Control
        Me.zu_leer.Cursor = System.Windows.Forms.Cursors.Default
        Me.zu_leer.ForeColor = System.Drawing.Color.SteelBlue
        Me.zu_leer.Location = New System.Drawing.Point(480, 328)
        Me.zu_leer.Name = "zu_leer"
        Me.zu_leer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zu_leer.Size = New System.Drawing.Size(65, 34)
        Me.zu_leer.TabIndex = 22
        Me.zu_leer.Text = ">_"
        Me.zu_leer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.zu_leer, "Sprung zur nächsten leeren Variable")
        Me.zu_leer.UseVisualStyleBackColor = False
        '
        'erster
        '
        Me.erster.BackColor = System.Drawing.SystemColors.Control
        Me.erster.Cursor = System.Windows.Forms.Cursors.Default
        Me.erster.ForeColor = System.Drawing.Color.SteelBlue
        Me.erster.Location = New System.Drawing.Point(8, 328)
        Me.erster.Name = "erster"
        Me.erster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.erster.Size = New System.Drawing.Size(65, 34)
        Me.erster.TabIndex = 21
        Me.erster.Text = "|<"
        Me.erster.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.erster, "Sprung zur ersten Variable")
        Me.erster.UseVisualStyleBackColor = False
        '
        'letzer
        '
        Me.letzer.BackColor = System.Drawing.SystemColors.Control
        Me.letzer.Cursor = System.Windows.Forms.Cursors.Default
        Me.letzer.ForeColor = System.Drawing.Color.SteelBlue
        Me.letzer.Location = New System.Drawing.Point(568, 327)
        Me.letzer.Name = "letzer"
        Me.letzer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.letzer.Size = New System.Drawing.Size(65, 34)
        Me.letzer.TabIndex = 20
        Me.letzer.Text = ">|"
        Me.letzer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.letzer, "Sprung zur letzten Variable")
        Me.letzer.UseVisualStyleBackColor = False
        '
        'vorwaerts
        '
        Me.vorwaerts.BackColor = System.Drawing.SystemColors.Control
        Me.vorwaerts.Cursor = System.Windows.Forms.Cursors.Default
        Me.vorwaerts.ForeColor = System.Drawing.Color.SteelBlue
        Me.vorwaerts.Location = New System.Drawing.Point(232, 328)
        Me.vorwaerts.Name = "vorwaerts"
        Me.vorwaerts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vorwaerts.Size = New System.Drawing.Size(65, 34)
        Me.vorwaerts.TabIndex = 19
        Me.vorwaerts.Text = ">"
        Me.vorwaerts.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.vorwaerts, "Zur nächsten Variable")
        Me.vorwaerts.UseVisualStyleBackColor = False
        '
        'zurueck
        '
        Me.zurueck.BackColor = System.Drawing.SystemColors.Control
        Me.zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.zurueck.ForeColor = System.Drawing.Color.SteelBlue
        Me.zurueck.Location = New System.Drawing.Point(144, 328)
        Me.zurueck.Name = "zurueck"
        Me.zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zurueck.Size = New System.Drawing.Size(65, 34)
        Me.zurueck.TabIndex = 18
        Me.zurueck.Text = "<"
        Me.zurueck.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.zurueck, "Zur vorigen Variable")
        Me.zurueck.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ed, Me.info})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(661, 24)
        Me.MainMenu1.TabIndex = 50
        '
        'ed
        '
        Me.ed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.aus, Me.ein})
        Me.ed.Name = "ed"
        Me.ed.Size = New System.Drawing.Size(65, 20)
        Me.ed.Text = "Editieren"
        '
        'aus
        '
        Me.aus.Name = "aus"
        Me.aus.Size = New System.Drawing.Size(229, 22)
        Me.aus.Text = "Editierfunktionen ausblenden"
        '
        'ein
        '
        Me.ein.Name = "ein"
        Me.ein.Size = New System.Drawing.Size(229, 22)
        Me.ein.Text = "Editierfunktionen einblenden"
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
        Me.ueber.Size = New System.Drawing.Size(159, 22)
        Me.ueber.Text = "über WinMask..."
        '
        'file_show
        '
        Me.file_show.BackColor = System.Drawing.SystemColors.Control
        Me.file_show.Cursor = System.Windows.Forms.Cursors.Default
        Me.file_show.ForeColor = System.Drawing.Color.SteelBlue
        Me.file_show.Location = New System.Drawing.Point(480, 444)
        Me.file_show.Name = "file_show"
        Me.file_show.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.file_show.Size = New System.Drawing.Size(153, 33)
        Me.file_show.TabIndex = 42
        Me.file_show.Text = "Daten anzeigen"
        Me.file_show.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.file_show.UseVisualStyleBackColor = False
        '
        'DataFile
        '
        Me.DataFile.AcceptsReturn = True
        Me.DataFile.BackColor = System.Drawing.SystemColors.Control
        Me.DataFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DataFile.Enabled = False
        Me.DataFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DataFile.Location = New System.Drawing.Point(34, 461)
        Me.DataFile.MaxLength = 0
        Me.DataFile.Multiline = True
        Me.DataFile.Name = "DataFile"
        Me.DataFile.ReadOnly = True
        Me.DataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataFile.Size = New System.Drawing.Size(225, 41)
        Me.DataFile.TabIndex = 38
        '
        'save
        '
        Me.save.BackColor = System.Drawing.SystemColors.Control
        Me.save.Cursor = System.Windows.Forms.Cursors.Default
        Me.save.ForeColor = System.Drawing.Color.SteelBlue
        Me.save.Location = New System.Drawing.Point(480, 404)
        Me.save.Name = "save"
        Me.save.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.save.Size = New System.Drawing.Size(65, 36)
        Me.save.TabIndex = 37
        Me.save.Text = "Datensatz speichern"
        Me.save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.save.UseVisualStyleBackColor = False
        '
        'edpos
        '
        Me.edpos.AcceptsReturn = True
        Me.edpos.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.edpos.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.edpos.Enabled = False
        Me.edpos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edpos.Location = New System.Drawing.Point(216, 528)
        Me.edpos.MaxLength = 0
        Me.edpos.Name = "edpos"
        Me.edpos.ReadOnly = True
        Me.edpos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edpos.Size = New System.Drawing.Size(97, 20)
        Me.edpos.TabIndex = 35
        Me.edpos.TabStop = False
        Me.edpos.Visible = False
        '
        'f_go
        '
        Me.f_go.BackColor = System.Drawing.SystemColors.Control
        Me.f_go.Cursor = System.Windows.Forms.Cursors.Default
        Me.f_go.ForeColor = System.Drawing.Color.SteelBlue
        Me.f_go.Location = New System.Drawing.Point(536, 512)
        Me.f_go.Name = "f_go"
        Me.f_go.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.f_go.Size = New System.Drawing.Size(65, 33)
        Me.f_go.TabIndex = 32
        Me.f_go.Text = "gehe zu..."
        Me.f_go.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.f_go.UseVisualStyleBackColor = False
        Me.f_go.Visible = False
        '
        'f_forw
        '
        Me.f_forw.BackColor = System.Drawing.SystemColors.Control
        Me.f_forw.Cursor = System.Windows.Forms.Cursors.Default
        Me.f_forw.ForeColor = System.Drawing.Color.SteelBlue
        Me.f_forw.Location = New System.Drawing.Point(448, 512)
        Me.f_forw.Name = "f_forw"
        Me.f_forw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.f_forw.Size = New System.Drawing.Size(65, 33)
        Me.f_forw.TabIndex = 31
        Me.f_forw.Text = "vorwärts"
        Me.f_forw.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.f_forw.UseVisualStyleBackColor = False
        Me.f_forw.Visible = False
        '
        'f_back
        '
        Me.f_back.BackColor = System.Drawing.SystemColors.Control
        Me.f_back.Cursor = System.Windows.Forms.Cursors.Default
        Me.f_back.ForeColor = System.Drawing.Color.SteelBlue
        Me.f_back.Location = New System.Drawing.Point(360, 512)
        Me.f_back.Name = "f_back"
        Me.f_back.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.f_back.Size = New System.Drawing.Size(65, 33)
        Me.f_back.TabIndex = 30
        Me.f_back.Text = "zurück"
        Me.f_back.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.f_back.UseVisualStyleBackColor = False
        Me.f_back.Visible = False
        '
        'anweisung
        '
        Me.anweisung.AcceptsReturn = True
        Me.anweisung.BackColor = System.Drawing.Color.LightSteelBlue
        Me.anweisung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.anweisung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.anweisung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.anweisung.Location = New System.Drawing.Point(16, 168)
        Me.anweisung.MaxLength = 0
        Me.anweisung.Name = "anweisung"
        Me.anweisung.ReadOnly = True
        Me.anweisung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.anweisung.Size = New System.Drawing.Size(609, 20)
        Me.anweisung.TabIndex = 29
        Me.anweisung.TabStop = False
        '
        'akt_anz
        '
        Me.akt_anz.AcceptsReturn = True
        Me.akt_anz.BackColor = System.Drawing.SystemColors.Control
        Me.akt_anz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.akt_anz.Enabled = False
        Me.akt_anz.ForeColor = System.Drawing.Color.SteelBlue
        Me.akt_anz.Location = New System.Drawing.Point(192, 419)
        Me.akt_anz.MaxLength = 0
        Me.akt_anz.Name = "akt_anz"
        Me.akt_anz.ReadOnly = True
        Me.akt_anz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.akt_anz.Size = New System.Drawing.Size(65, 20)
        Me.akt_anz.TabIndex = 26
        Me.akt_anz.TabStop = False
        '
        'anzahl
        '
        Me.anzahl.AcceptsReturn = True
        Me.anzahl.BackColor = System.Drawing.SystemColors.Control
        Me.anzahl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.anzahl.Enabled = False
        Me.anzahl.ForeColor = System.Drawing.Color.SteelBlue
        Me.anzahl.Location = New System.Drawing.Point(32, 417)
        Me.anzahl.MaxLength = 0
        Me.anzahl.Name = "anzahl"
        Me.anzahl.ReadOnly = True
        Me.anzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.anzahl.Size = New System.Drawing.Size(65, 20)
        Me.anzahl.TabIndex = 24
        Me.anzahl.TabStop = False
        '
        'CommonDialog1Open
        '
        Me.CommonDialog1Open.FileName = "*.em1"
        Me.CommonDialog1Open.Filter = "Maske (*.em1)|*.em1"
        '
        'raus
        '
        Me.raus.BackColor = System.Drawing.SystemColors.Control
        Me.raus.Cursor = System.Windows.Forms.Cursors.Default
        Me.raus.ForeColor = System.Drawing.Color.SteelBlue
        Me.raus.Location = New System.Drawing.Point(568, 405)
        Me.raus.Name = "raus"
        Me.raus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.raus.Size = New System.Drawing.Size(65, 34)
        Me.raus.TabIndex = 23
        Me.raus.Text = "Eingabe beenden"
        Me.raus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.raus.UseVisualStyleBackColor = False
        '
        'lbuff1
        '
        Me.lbuff1.AcceptsReturn = True
        Me.lbuff1.BackColor = System.Drawing.Color.DarkGray
        Me.lbuff1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbuff1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbuff1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbuff1.Location = New System.Drawing.Point(112, 112)
        Me.lbuff1.MaxLength = 0
        Me.lbuff1.Name = "lbuff1"
        Me.lbuff1.ReadOnly = True
        Me.lbuff1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbuff1.Size = New System.Drawing.Size(247, 20)
        Me.lbuff1.TabIndex = 14
        Me.lbuff1.TabStop = False
        '
        'lbuff2
        '
        Me.lbuff2.AcceptsReturn = True
        Me.lbuff2.BackColor = System.Drawing.Color.DarkGray
        Me.lbuff2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbuff2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbuff2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbuff2.Location = New System.Drawing.Point(112, 80)
        Me.lbuff2.MaxLength = 0
        Me.lbuff2.Name = "lbuff2"
        Me.lbuff2.ReadOnly = True
        Me.lbuff2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbuff2.Size = New System.Drawing.Size(247, 20)
        Me.lbuff2.TabIndex = 13
        Me.lbuff2.TabStop = False
        '
        'lbuff3
        '
        Me.lbuff3.AcceptsReturn = True
        Me.lbuff3.BackColor = System.Drawing.Color.DarkGray
        Me.lbuff3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbuff3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lbuff3.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbuff3.Location = New System.Drawing.Point(112, 48)
        Me.lbuff3.MaxLength = 0
        Me.lbuff3.Name = "lbuff3"
        Me.lbuff3.ReadOnly = True
        Me.lbuff3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbuff3.Size = New System.Drawing.Size(247, 20)
        Me.lbuff3.TabIndex = 12
        Me.lbuff3.TabStop = False
        '
        'tbuff1
        '
        Me.tbuff1.AcceptsReturn = True
        Me.tbuff1.BackColor = System.Drawing.Color.DarkGray
        Me.tbuff1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbuff1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbuff1.ForeColor = System.Drawing.Color.SteelBlue
        Me.tbuff1.Location = New System.Drawing.Point(376, 112)
        Me.tbuff1.MaxLength = 0
        Me.tbuff1.Name = "tbuff1"
        Me.tbuff1.ReadOnly = True
        Me.tbuff1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbuff1.Size = New System.Drawing.Size(115, 20)
        Me.tbuff1.TabIndex = 11
        Me.tbuff1.TabStop = False
        '
        'vbuff1
        '
        Me.vbuff1.AcceptsReturn = True
        Me.vbuff1.BackColor = System.Drawing.Color.DarkGray
        Me.vbuff1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vbuff1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.vbuff1.ForeColor = System.Drawing.Color.SteelBlue
        Me.vbuff1.Location = New System.Drawing.Point(32, 112)
        Me.vbuff1.MaxLength = 0
        Me.vbuff1.Name = "vbuff1"
        Me.vbuff1.ReadOnly = True
        Me.vbuff1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vbuff1.Size = New System.Drawing.Size(67, 20)
        Me.vbuff1.TabIndex = 10
        Me.vbuff1.TabStop = False
        '
        'tbuff2
        '
        Me.tbuff2.AcceptsReturn = True
        Me.tbuff2.BackColor = System.Drawing.Color.DarkGray
        Me.tbuff2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbuff2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbuff2.ForeColor = System.Drawing.Color.SteelBlue
        Me.tbuff2.Location = New System.Drawing.Point(376, 80)
        Me.tbuff2.MaxLength = 0
        Me.tbuff2.Name = "tbuff2"
        Me.tbuff2.ReadOnly = True
        Me.tbuff2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbuff2.Size = New System.Drawing.Size(115, 20)
        Me.tbuff2.TabIndex = 9
        Me.tbuff2.TabStop = False
        '
        'vbuff2
        '
        Me.vbuff2.AcceptsReturn = True
        Me.vbuff2.BackColor = System.Drawing.Color.DarkGray
        Me.vbuff2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vbuff2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.vbuff2.ForeColor = System.Drawing.Color.SteelBlue
        Me.vbuff2.Location = New System.Drawing.Point(32, 80)
        Me.vbuff2.MaxLength = 0
        Me.vbuff2.Name = "vbuff2"
        Me.vbuff2.ReadOnly = True
        Me.vbuff2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vbuff2.Size = New System.Drawing.Size(67, 20)
        Me.vbuff2.TabIndex = 8
        Me.vbuff2.TabStop = False
        '
        'tbuff3
        '
        Me.tbuff3.AcceptsReturn = True
        Me.tbuff3.BackColor = System.Drawing.Color.DarkGray
        Me.tbuff3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbuff3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbuff3.ForeColor = System.Drawing.Color.SteelBlue
        Me.tbuff3.Location = New System.Drawing.Point(376, 48)
        Me.tbuff3.MaxLength = 0
        Me.tbuff3.Name = "tbuff3"
        Me.tbuff3.ReadOnly = True
        Me.tbuff3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbuff3.Size = New System.Drawing.Size(115, 20)
        Me.tbuff3.TabIndex = 7
        Me.tbuff3.TabStop = False
        '
        'vbuff3
        '
        Me.vbuff3.AcceptsReturn = True
        Me.vbuff3.BackColor = System.Drawing.Color.DarkGray
        Me.vbuff3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vbuff3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.vbuff3.ForeColor = System.Drawing.Color.SteelBlue
        Me.vbuff3.Location = New System.Drawing.Point(32, 48)
        Me.vbuff3.MaxLength = 0
        Me.vbuff3.Name = "vbuff3"
        Me.vbuff3.ReadOnly = True
        Me.vbuff3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vbuff3.Size = New System.Drawing.Size(67, 20)
        Me.vbuff3.TabIndex = 6
        Me.vbuff3.TabStop = False
        '
        'eingab
        '
        Me.eingab.AcceptsReturn = True
        Me.eingab.BackColor = System.Drawing.SystemColors.Window
        Me.eingab.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eingab.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eingab.Location = New System.Drawing.Point(152, 285)
        Me.eingab.MaxLength = 0
        Me.eingab.Name = "eingab"
        Me.eingab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eingab.Size = New System.Drawing.Size(169, 20)
        Me.eingab.TabIndex = 1
        '
        'varnum
        '
        Me.varnum.AcceptsReturn = True
        Me.varnum.BackColor = System.Drawing.Color.LightSteelBlue
        Me.varnum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.varnum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.varnum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.varnum.Location = New System.Drawing.Point(16, 227)
        Me.varnum.MaxLength = 0
        Me.varnum.Name = "varnum"
        Me.varnum.ReadOnly = True
        Me.varnum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.varnum.Size = New System.Drawing.Size(89, 20)
        Me.varnum.TabIndex = 2
        Me.varnum.TabStop = False
        '
        'lab
        '
        Me.lab.AcceptsReturn = True
        Me.lab.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lab.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lab.Location = New System.Drawing.Point(150, 228)
        Me.lab.MaxLength = 0
        Me.lab.Name = "lab"
        Me.lab.ReadOnly = True
        Me.lab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lab.Size = New System.Drawing.Size(261, 20)
        Me.lab.TabIndex = 0
        Me.lab.TabStop = False
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.SteelBlue
        Me.Shape2.BackStyle = Artinsoft.VB6.Gui.ShapeHelper.BackStyleConstants.Transparent
        Me.Shape2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape2.BorderStyle = Artinsoft.VB6.Gui.ShapeHelper.BorderStyleConstants.FSSolid
        Me.Shape2.BorderWidth = 1
        Me.Shape2.Enabled = False
        Me.Shape2.FillColor = System.Drawing.Color.SteelBlue
        Me.Shape2.FillStyle = Artinsoft.VB6.Gui.ShapeHelper.FillStyleConstants.FSSolid
        Me.Shape2.Location = New System.Drawing.Point(9, 157)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundPercent = 15
        Me.Shape2.Shape = Artinsoft.VB6.Gui.ShapeHelper.ShapeConstants.Rectangle
        Me.Shape2.Size = New System.Drawing.Size(625, 164)
        Me.Shape2.TabIndex = 48
        '
        'Texteingabe
        '
        Me.Texteingabe.AcceptsReturn = True
        Me.Texteingabe.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Texteingabe.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Texteingabe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Texteingabe.Location = New System.Drawing.Point(15, 272)
        Me.Texteingabe.MaxLength = 0
        Me.Texteingabe.Multiline = True
        Me.Texteingabe.Name = "Texteingabe"
        Me.Texteingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Texteingabe.Size = New System.Drawing.Size(613, 42)
        Me.Texteingabe.TabIndex = 41
        '
        'dateiinfo
        '
        Me.dateiinfo.BackColor = System.Drawing.SystemColors.Control
        Me.dateiinfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.dateiinfo.ForeColor = System.Drawing.Color.SteelBlue
        Me.dateiinfo.Location = New System.Drawing.Point(32, 445)
        Me.dateiinfo.Name = "dateiinfo"
        Me.dateiinfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dateiinfo.Size = New System.Drawing.Size(65, 17)
        Me.dateiinfo.TabIndex = 39
        Me.dateiinfo.Text = "Datendatei:"
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.SystemColors.Control
        Me.L1.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1.ForeColor = System.Drawing.Color.SteelBlue
        Me.L1.Location = New System.Drawing.Point(224, 504)
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(97, 17)
        Me.L1.TabIndex = 36
        Me.L1.Text = "Editierposition:"
        Me.L1.Visible = False
        '
        't_edit
        '
        Me.t_edit.BackColor = System.Drawing.Color.Transparent
        Me.t_edit.Cursor = System.Windows.Forms.Cursors.Default
        Me.t_edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_edit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.t_edit.Location = New System.Drawing.Point(40, 524)
        Me.t_edit.Name = "t_edit"
        Me.t_edit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.t_edit.Size = New System.Drawing.Size(156, 25)
        Me.t_edit.TabIndex = 34
        Me.t_edit.Text = "EDITIERMODUS"
        Me.t_edit.Visible = False
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Enabled = False
        Me.Line4.Location = New System.Drawing.Point(352, 504)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 48)
        Me.Line4.TabIndex = 43
        Me.Line4.Visible = False
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Enabled = False
        Me.Line3.Location = New System.Drawing.Point(624, 504)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(1, 48)
        Me.Line3.TabIndex = 44
        Me.Line3.Visible = False
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Enabled = False
        Me.Line2.Location = New System.Drawing.Point(352, 504)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(272, 1)
        Me.Line2.TabIndex = 45
        Me.Line2.Visible = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Enabled = False
        Me.Line1.Location = New System.Drawing.Point(352, 552)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(272, 1)
        Me.Line1.TabIndex = 46
        Me.Line1.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(408, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(73, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Eingabe"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DarkGray
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(176, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(97, 25)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Variablenname"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(59, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(25, 17)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "V"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DarkGray
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(545, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(79, 25)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "WinMask"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(160, 376)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(129, 40)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "in aktueller Sitzung eingegebene Datensätze"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(8, 366)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(121, 60)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Anzahl vorhandener Datensätze"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.SystemColors.Window
        Me.Shape1.BackStyle = Artinsoft.VB6.Gui.ShapeHelper.BackStyleConstants.Transparent
        Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape1.BorderStyle = Artinsoft.VB6.Gui.ShapeHelper.BorderStyleConstants.FSSolid
        Me.Shape1.BorderWidth = 1
        Me.Shape1.Enabled = False
        Me.Shape1.FillColor = System.Drawing.Color.DarkGray
        Me.Shape1.FillStyle = Artinsoft.VB6.Gui.ShapeHelper.FillStyleConstants.FSSolid
        Me.Shape1.Location = New System.Drawing.Point(8, 24)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundPercent = 15
        Me.Shape1.Shape = Artinsoft.VB6.Gui.ShapeHelper.ShapeConstants.Rectangle
        Me.Shape1.Size = New System.Drawing.Size(625, 129)
        Me.Shape1.TabIndex = 47
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SteelBlue
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(152, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(121, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Eingabe"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SteelBlue
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(152, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(177, 25)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Bezeichnung"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SteelBlue
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Variablen Nummer"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(352, 488)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(137, 17)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Datensatznavigation"
        Me.Label10.Visible = False
        '
        'Shape_edit
        '
        Me.Shape_edit.BackColor = System.Drawing.Color.Red
        Me.Shape_edit.BackStyle = Artinsoft.VB6.Gui.ShapeHelper.BackStyleConstants.Opaque
        Me.Shape_edit.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape_edit.BorderStyle = Artinsoft.VB6.Gui.ShapeHelper.BorderStyleConstants.FSSolid
        Me.Shape_edit.BorderWidth = 1
        Me.Shape_edit.Enabled = False
        Me.Shape_edit.FillColor = System.Drawing.Color.Black
        Me.Shape_edit.FillStyle = Artinsoft.VB6.Gui.ShapeHelper.FillStyleConstants.FSTransparent
        Me.Shape_edit.Location = New System.Drawing.Point(32, 520)
        Me.Shape_edit.Name = "Shape_edit"
        Me.Shape_edit.RoundPercent = 15
        Me.Shape_edit.Shape = Artinsoft.VB6.Gui.ShapeHelper.ShapeConstants.Rectangle
        Me.Shape_edit.Size = New System.Drawing.Size(169, 33)
        Me.Shape_edit.TabIndex = 49
        Me.Shape_edit.Visible = False
        '
        'textframe
        '
        Me.textframe.AutoSize = True
        Me.textframe.BackColor = System.Drawing.Color.SteelBlue
        Me.textframe.Location = New System.Drawing.Point(13, 256)
        Me.textframe.Name = "textframe"
        Me.textframe.Size = New System.Drawing.Size(66, 13)
        Me.textframe.TabIndex = 51
        Me.textframe.Text = "Texteingabe"
        '
        'ErrorMessage
        '
        Me.ErrorMessage.AutoSize = True
        Me.ErrorMessage.Location = New System.Drawing.Point(170, 202)
        Me.ErrorMessage.Name = "ErrorMessage"
        Me.ErrorMessage.Size = New System.Drawing.Size(232, 13)
        Me.ErrorMessage.TabIndex = 52
        Me.ErrorMessage.Text = "Keine gültigen Maskeninformationen vorhanden"
        Me.ErrorMessage.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(661, 569)
        Me.Controls.Add(Me.ErrorMessage)
        Me.Controls.Add(Me.textframe)
        Me.Controls.Add(Me.Texteingabe)
        Me.Controls.Add(Me.file_show)
        Me.Controls.Add(Me.lab)
        Me.Controls.Add(Me.DataFile)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.edpos)
        Me.Controls.Add(Me.f_go)
        Me.Controls.Add(Me.f_forw)
        Me.Controls.Add(Me.f_back)
        Me.Controls.Add(Me.anweisung)
        Me.Controls.Add(Me.akt_anz)
        Me.Controls.Add(Me.anzahl)
        Me.Controls.Add(Me.raus)
        Me.Controls.Add(Me.zu_leer)
        Me.Controls.Add(Me.erster)
        Me.Controls.Add(Me.letzer)
        Me.Controls.Add(Me.vorwaerts)
        Me.Controls.Add(Me.zurueck)
        Me.Controls.Add(Me.lbuff1)
        Me.Controls.Add(Me.lbuff2)
        Me.Controls.Add(Me.lbuff3)
        Me.Controls.Add(Me.tbuff1)
        Me.Controls.Add(Me.vbuff1)
        Me.Controls.Add(Me.tbuff2)
        Me.Controls.Add(Me.vbuff2)
        Me.Controls.Add(Me.tbuff3)
        Me.Controls.Add(Me.vbuff3)
        Me.Controls.Add(Me.eingab)
        Me.Controls.Add(Me.varnum)
        Me.Controls.Add(Me.dateiinfo)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.t_edit)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Shape_edit)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Shape1)
        Me.Controls.Add(Me.Shape2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(17, 55)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "WinMask 5     Dateneingabe"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
