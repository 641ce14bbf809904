<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form3
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.vor = New System.Windows.Forms.Button()
        Me.zurueck = New System.Windows.Forms.Button()
        Me.aktuell = New System.Windows.Forms.TextBox()
        Me.anzahl = New System.Windows.Forms.TextBox()
        Me.ende = New System.Windows.Forms.Button()
        Me.neu = New System.Windows.Forms.Button()
        Me.loeschen = New System.Windows.Forms.Button()
        Me.cbis = New System.Windows.Forms.ComboBox()
        Me.cvon = New System.Windows.Forms.ComboBox()
        Me.ursprung = New System.Windows.Forms.ComboBox()
        Me.sprungcheck = New System.Windows.Forms.CheckBox()
        Me.urcheck = New System.Windows.Forms.CheckBox()
        Me.sprungwert = New System.Windows.Forms.TextBox()
        Me.urwert = New System.Windows.Forms.TextBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._Line2_3 = New System.Windows.Forms.Label()
        Me._Line2_2 = New System.Windows.Forms.Label()
        Me._Line1_3 = New System.Windows.Forms.Label()
        Me._Line1_2 = New System.Windows.Forms.Label()
        Me._Line1_1 = New System.Windows.Forms.Label()
        Me._Line2_1 = New System.Windows.Forms.Label()
        Me._Line2_0 = New System.Windows.Forms.Label()
        Me._Line1_0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Sprunganweisungen = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'vor
        '
        Me.vor.BackColor = System.Drawing.SystemColors.Control
        Me.vor.Cursor = System.Windows.Forms.Cursors.Default
        Me.vor.ForeColor = System.Drawing.Color.SteelBlue
        Me.vor.Location = New System.Drawing.Point(216, 256)
        Me.vor.Name = "vor"
        Me.vor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vor.Size = New System.Drawing.Size(33, 25)
        Me.vor.TabIndex = 21
        Me.vor.Text = ">"
        Me.vor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.vor, "nächste Sprunganweisung")
        Me.vor.UseVisualStyleBackColor = False
        '
        'zurueck
        '
        Me.zurueck.BackColor = System.Drawing.SystemColors.Control
        Me.zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.zurueck.ForeColor = System.Drawing.Color.SteelBlue
        Me.zurueck.Location = New System.Drawing.Point(160, 256)
        Me.zurueck.Name = "zurueck"
        Me.zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.zurueck.Size = New System.Drawing.Size(33, 25)
        Me.zurueck.TabIndex = 20
        Me.zurueck.Text = "<"
        Me.zurueck.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.zurueck, "vorige Sprunganweisung")
        Me.zurueck.UseVisualStyleBackColor = False
        '
        'aktuell
        '
        Me.aktuell.AcceptsReturn = True
        Me.aktuell.BackColor = System.Drawing.SystemColors.Menu
        Me.aktuell.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.aktuell.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.aktuell.Enabled = False
        Me.aktuell.ForeColor = System.Drawing.Color.SteelBlue
        Me.aktuell.Location = New System.Drawing.Point(168, 340)
        Me.aktuell.MaxLength = 0
        Me.aktuell.Name = "aktuell"
        Me.aktuell.ReadOnly = True
        Me.aktuell.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.aktuell.Size = New System.Drawing.Size(65, 13)
        Me.aktuell.TabIndex = 19
        Me.aktuell.Text = "Text2"
        Me.aktuell.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'anzahl
        '
        Me.anzahl.AcceptsReturn = True
        Me.anzahl.BackColor = System.Drawing.SystemColors.Menu
        Me.anzahl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.anzahl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.anzahl.Enabled = False
        Me.anzahl.ForeColor = System.Drawing.Color.SteelBlue
        Me.anzahl.Location = New System.Drawing.Point(40, 340)
        Me.anzahl.MaxLength = 0
        Me.anzahl.Name = "anzahl"
        Me.anzahl.ReadOnly = True
        Me.anzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.anzahl.Size = New System.Drawing.Size(65, 13)
        Me.anzahl.TabIndex = 18
        Me.anzahl.Text = "Text1"
        Me.anzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ende
        '
        Me.ende.BackColor = System.Drawing.SystemColors.Control
        Me.ende.Cursor = System.Windows.Forms.Cursors.Default
        Me.ende.ForeColor = System.Drawing.Color.SteelBlue
        Me.ende.Location = New System.Drawing.Point(384, 318)
        Me.ende.Name = "ende"
        Me.ende.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ende.Size = New System.Drawing.Size(97, 33)
        Me.ende.TabIndex = 17
        Me.ende.Text = "schliessen"
        Me.ende.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ende.UseVisualStyleBackColor = False
        '
        'neu
        '
        Me.neu.BackColor = System.Drawing.SystemColors.Control
        Me.neu.Cursor = System.Windows.Forms.Cursors.Default
        Me.neu.ForeColor = System.Drawing.Color.SteelBlue
        Me.neu.Location = New System.Drawing.Point(448, 248)
        Me.neu.Name = "neu"
        Me.neu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.neu.Size = New System.Drawing.Size(113, 43)
        Me.neu.TabIndex = 16
        Me.neu.Text = " neue Sprunganweisung"
        Me.neu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.neu.UseVisualStyleBackColor = False
        '
        'loeschen
        '
        Me.loeschen.BackColor = System.Drawing.SystemColors.Control
        Me.loeschen.Cursor = System.Windows.Forms.Cursors.Default
        Me.loeschen.ForeColor = System.Drawing.Color.SteelBlue
        Me.loeschen.Location = New System.Drawing.Point(312, 248)
        Me.loeschen.Name = "loeschen"
        Me.loeschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.loeschen.Size = New System.Drawing.Size(114, 43)
        Me.loeschen.TabIndex = 14
        Me.loeschen.Text = "Sprunganweisung  löschen"
        Me.loeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loeschen.UseVisualStyleBackColor = False
        '
        'cbis
        '
        Me.cbis.BackColor = System.Drawing.SystemColors.Window
        Me.cbis.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbis.ForeColor = System.Drawing.Color.SteelBlue
        Me.cbis.Location = New System.Drawing.Point(264, 168)
        Me.cbis.Name = "cbis"
        Me.cbis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbis.Size = New System.Drawing.Size(145, 21)
        Me.cbis.TabIndex = 12
        Me.cbis.Text = "cbis"
        '
        'cvon
        '
        Me.cvon.BackColor = System.Drawing.SystemColors.Window
        Me.cvon.Cursor = System.Windows.Forms.Cursors.Default
        Me.cvon.ForeColor = System.Drawing.Color.SteelBlue
        Me.cvon.Location = New System.Drawing.Point(80, 168)
        Me.cvon.Name = "cvon"
        Me.cvon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cvon.Size = New System.Drawing.Size(145, 21)
        Me.cvon.TabIndex = 11
        Me.cvon.Text = "cvon"
        '
        'ursprung
        '
        Me.ursprung.BackColor = System.Drawing.SystemColors.Window
        Me.ursprung.Cursor = System.Windows.Forms.Cursors.Default
        Me.ursprung.ForeColor = System.Drawing.Color.SteelBlue
        Me.ursprung.Location = New System.Drawing.Point(136, 64)
        Me.ursprung.Name = "ursprung"
        Me.ursprung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ursprung.Size = New System.Drawing.Size(145, 21)
        Me.ursprung.TabIndex = 10
        Me.ursprung.Text = "ursprung"
        '
        'sprungcheck
        '
        Me.sprungcheck.BackColor = System.Drawing.SystemColors.Control
        Me.sprungcheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.sprungcheck.ForeColor = System.Drawing.Color.SteelBlue
        Me.sprungcheck.Location = New System.Drawing.Point(488, 200)
        Me.sprungcheck.Name = "sprungcheck"
        Me.sprungcheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sprungcheck.Size = New System.Drawing.Size(65, 25)
        Me.sprungcheck.TabIndex = 9
        Me.sprungcheck.Text = "missing"
        Me.sprungcheck.UseVisualStyleBackColor = False
        '
        'urcheck
        '
        Me.urcheck.BackColor = System.Drawing.SystemColors.Control
        Me.urcheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.urcheck.ForeColor = System.Drawing.Color.SteelBlue
        Me.urcheck.Location = New System.Drawing.Point(384, 96)
        Me.urcheck.Name = "urcheck"
        Me.urcheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.urcheck.Size = New System.Drawing.Size(81, 25)
        Me.urcheck.TabIndex = 8
        Me.urcheck.Text = "missing"
        Me.urcheck.UseVisualStyleBackColor = False
        '
        'sprungwert
        '
        Me.sprungwert.AcceptsReturn = True
        Me.sprungwert.BackColor = System.Drawing.SystemColors.Window
        Me.sprungwert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sprungwert.ForeColor = System.Drawing.Color.SteelBlue
        Me.sprungwert.Location = New System.Drawing.Point(480, 168)
        Me.sprungwert.MaxLength = 0
        Me.sprungwert.Name = "sprungwert"
        Me.sprungwert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sprungwert.Size = New System.Drawing.Size(65, 20)
        Me.sprungwert.TabIndex = 7
        '
        'urwert
        '
        Me.urwert.AcceptsReturn = True
        Me.urwert.BackColor = System.Drawing.SystemColors.Window
        Me.urwert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.urwert.ForeColor = System.Drawing.Color.SteelBlue
        Me.urwert.Location = New System.Drawing.Point(384, 64)
        Me.urwert.MaxLength = 0
        Me.urwert.Name = "urwert"
        Me.urwert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.urwert.Size = New System.Drawing.Size(65, 20)
        Me.urwert.TabIndex = 3
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(376, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(105, 81)
        Me.Frame1.TabIndex = 23
        Me.Frame1.TabStop = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(472, 152)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(89, 81)
        Me.Frame2.TabIndex = 24
        Me.Frame2.TabStop = False
        '
        '_Line2_3
        '
        Me._Line2_3.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line2_3.Enabled = False
        Me._Line2_3.Location = New System.Drawing.Point(264, 248)
        Me._Line2_3.Name = "_Line2_3"
        Me._Line2_3.Size = New System.Drawing.Size(1, 96)
        Me._Line2_3.TabIndex = 25
        '
        '_Line2_2
        '
        Me._Line2_2.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line2_2.Enabled = False
        Me._Line2_2.Location = New System.Drawing.Point(144, 248)
        Me._Line2_2.Name = "_Line2_2"
        Me._Line2_2.Size = New System.Drawing.Size(1, 96)
        Me._Line2_2.TabIndex = 26
        '
        '_Line1_3
        '
        Me._Line1_3.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line1_3.Enabled = False
        Me._Line1_3.Location = New System.Drawing.Point(144, 248)
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.Size = New System.Drawing.Size(120, 1)
        Me._Line1_3.TabIndex = 27
        '
        '_Line1_2
        '
        Me._Line1_2.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line1_2.Enabled = False
        Me._Line1_2.Location = New System.Drawing.Point(144, 344)
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.Size = New System.Drawing.Size(120, 1)
        Me._Line1_2.TabIndex = 28
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line1_1.Enabled = False
        Me._Line1_1.Location = New System.Drawing.Point(16, 344)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(120, 1)
        Me._Line1_1.TabIndex = 29
        '
        '_Line2_1
        '
        Me._Line2_1.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line2_1.Enabled = False
        Me._Line2_1.Location = New System.Drawing.Point(136, 248)
        Me._Line2_1.Name = "_Line2_1"
        Me._Line2_1.Size = New System.Drawing.Size(1, 96)
        Me._Line2_1.TabIndex = 30
        '
        '_Line2_0
        '
        Me._Line2_0.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line2_0.Enabled = False
        Me._Line2_0.Location = New System.Drawing.Point(16, 248)
        Me._Line2_0.Name = "_Line2_0"
        Me._Line2_0.Size = New System.Drawing.Size(1, 96)
        Me._Line2_0.TabIndex = 31
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.SystemColors.ControlLight
        Me._Line1_0.Enabled = False
        Me._Line1_0.Location = New System.Drawing.Point(16, 248)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(120, 1)
        Me._Line1_0.TabIndex = 32
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(152, 314)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 25)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Sprunganweisung Nr."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(20, 302)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(112, 33)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "definierte Sprunganweisungen"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(8, 8)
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
        Me.Label7.Location = New System.Drawing.Point(424, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(65, 25)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "gleich"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(240, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(41, 25)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "bis"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(121, 33)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "dann setze"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(312, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "gleich"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(249, 41)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Wenn Sprungvariable"
        '
        'Sprunganweisungen
        '
        Me.Sprunganweisungen.BackColor = System.Drawing.SystemColors.Control
        Me.Sprunganweisungen.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sprunganweisungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sprunganweisungen.ForeColor = System.Drawing.Color.SteelBlue
        Me.Sprunganweisungen.Location = New System.Drawing.Point(240, 8)
        Me.Sprunganweisungen.Name = "Sprunganweisungen"
        Me.Sprunganweisungen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sprunganweisungen.Size = New System.Drawing.Size(201, 49)
        Me.Sprunganweisungen.TabIndex = 0
        Me.Sprunganweisungen.Text = "Sprunganweisungen"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(660, 364)
        Me.Controls.Add(Me.vor)
        Me.Controls.Add(Me.zurueck)
        Me.Controls.Add(Me.aktuell)
        Me.Controls.Add(Me.anzahl)
        Me.Controls.Add(Me.ende)
        Me.Controls.Add(Me.neu)
        Me.Controls.Add(Me.loeschen)
        Me.Controls.Add(Me.cbis)
        Me.Controls.Add(Me.cvon)
        Me.Controls.Add(Me.ursprung)
        Me.Controls.Add(Me.sprungcheck)
        Me.Controls.Add(Me.urcheck)
        Me.Controls.Add(Me.sprungwert)
        Me.Controls.Add(Me.urwert)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me._Line2_3)
        Me.Controls.Add(Me._Line2_2)
        Me.Controls.Add(Me._Line1_3)
        Me.Controls.Add(Me._Line1_2)
        Me.Controls.Add(Me._Line1_1)
        Me.Controls.Add(Me._Line2_1)
        Me.Controls.Add(Me._Line2_0)
        Me.Controls.Add(Me._Line1_0)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Sprunganweisungen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "WinMask 5 Sprunganweisungen"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Public WithEvents vor As System.Windows.Forms.Button
    Public WithEvents zurueck As System.Windows.Forms.Button
    Public WithEvents aktuell As System.Windows.Forms.TextBox
    Public WithEvents anzahl As System.Windows.Forms.TextBox
    Public WithEvents ende As System.Windows.Forms.Button
    Public WithEvents neu As System.Windows.Forms.Button
    Public WithEvents loeschen As System.Windows.Forms.Button
    Public WithEvents cbis As System.Windows.Forms.ComboBox
    Public WithEvents cvon As System.Windows.Forms.ComboBox
    Public WithEvents ursprung As System.Windows.Forms.ComboBox
    Public WithEvents sprungcheck As System.Windows.Forms.CheckBox
    Public WithEvents urcheck As System.Windows.Forms.CheckBox
    Public WithEvents sprungwert As System.Windows.Forms.TextBox
    Public WithEvents urwert As System.Windows.Forms.TextBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Private WithEvents _Line2_3 As System.Windows.Forms.Label
    Private WithEvents _Line2_2 As System.Windows.Forms.Label
    Private WithEvents _Line1_3 As System.Windows.Forms.Label
    Private WithEvents _Line1_2 As System.Windows.Forms.Label
    Private WithEvents _Line1_1 As System.Windows.Forms.Label
    Private WithEvents _Line2_1 As System.Windows.Forms.Label
    Private WithEvents _Line2_0 As System.Windows.Forms.Label
    Private WithEvents _Line1_0 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Sprunganweisungen As System.Windows.Forms.Label
#End Region 
End Class
