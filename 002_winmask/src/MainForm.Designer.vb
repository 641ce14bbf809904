<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MainForm
#Region "Vom Windows Form-Designer generierter Code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTipMain As System.Windows.Forms.ToolTip
    Public WithEvents ueber As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents info As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ende As System.Windows.Forms.Button
    Public WithEvents go As System.Windows.Forms.Button
    Public WithEvents dattxt As System.Windows.Forms.TextBox
    Public WithEvents datbut As System.Windows.Forms.Button
    Public WithEvents deftxt As System.Windows.Forms.TextBox
    Public WithEvents Defbut As System.Windows.Forms.Button
    Public dlg2Open As System.Windows.Forms.OpenFileDialog
    Public dlg2Save As System.Windows.Forms.SaveFileDialog
    Public dlg2Font As System.Windows.Forms.FontDialog
    Public dlg2Color As System.Windows.Forms.ColorDialog
    Public dlg2Print As System.Windows.Forms.PrintDialog
    Public dlg1Open As System.Windows.Forms.OpenFileDialog
    Public dlg1Save As System.Windows.Forms.SaveFileDialog
    Public dlg1Font As System.Windows.Forms.FontDialog
    Public dlg1Color As System.Windows.Forms.ColorDialog
    Public dlg1Print As System.Windows.Forms.PrintDialog
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.datbut = New System.Windows.Forms.Button
        Me.Defbut = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.info = New System.Windows.Forms.ToolStripMenuItem
        Me.ueber = New System.Windows.Forms.ToolStripMenuItem
        Me.ende = New System.Windows.Forms.Button
        Me.go = New System.Windows.Forms.Button
        Me.dattxt = New System.Windows.Forms.TextBox
        Me.deftxt = New System.Windows.Forms.TextBox
        Me.dlg2Open = New System.Windows.Forms.OpenFileDialog
        Me.dlg2Save = New System.Windows.Forms.SaveFileDialog
        Me.dlg2Font = New System.Windows.Forms.FontDialog
        Me.dlg2Color = New System.Windows.Forms.ColorDialog
        Me.dlg2Print = New System.Windows.Forms.PrintDialog
        Me.dlg1Open = New System.Windows.Forms.OpenFileDialog
        Me.dlg1Save = New System.Windows.Forms.SaveFileDialog
        Me.dlg1Font = New System.Windows.Forms.FontDialog
        Me.dlg1Color = New System.Windows.Forms.ColorDialog
        Me.dlg1Print = New System.Windows.Forms.PrintDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'datbut
        '
        Me.datbut.BackColor = System.Drawing.SystemColors.Control
        Me.datbut.Cursor = System.Windows.Forms.Cursors.Default
        Me.datbut.ForeColor = System.Drawing.Color.SteelBlue
        Me.datbut.Location = New System.Drawing.Point(24, 128)
        Me.datbut.Name = "datbut"
        Me.datbut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.datbut.Size = New System.Drawing.Size(121, 33)
        Me.datbut.TabIndex = 2
        Me.datbut.Text = "Datendatei wählen"
        Me.datbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.datbut, "Datendatei festlegen")
        Me.datbut.UseVisualStyleBackColor = False
        '
        'Defbut
        '
        Me.Defbut.BackColor = System.Drawing.SystemColors.Control
        Me.Defbut.Cursor = System.Windows.Forms.Cursors.Default
        Me.Defbut.ForeColor = System.Drawing.Color.SteelBlue
        Me.Defbut.Location = New System.Drawing.Point(24, 48)
        Me.Defbut.Name = "Defbut"
        Me.Defbut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Defbut.Size = New System.Drawing.Size(121, 33)
        Me.Defbut.TabIndex = 0
        Me.Defbut.Text = "Definitionsdatei wählen"
        Me.Defbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipMain.SetToolTip(Me.Defbut, "Eingabemaske anlegen oder laden")
        Me.Defbut.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.info})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(285, 24)
        Me.MainMenu1.TabIndex = 7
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
        Me.ueber.Text = "über WinMask..."
        '
        'ende
        '
        Me.ende.BackColor = System.Drawing.SystemColors.Control
        Me.ende.Cursor = System.Windows.Forms.Cursors.Default
        Me.ende.ForeColor = System.Drawing.Color.SteelBlue
        Me.ende.Location = New System.Drawing.Point(24, 280)
        Me.ende.Name = "ende"
        Me.ende.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ende.Size = New System.Drawing.Size(105, 41)
        Me.ende.TabIndex = 5
        Me.ende.Text = "Abbrechen"
        Me.ende.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ende.UseVisualStyleBackColor = False
        '
        'go
        '
        Me.go.BackColor = System.Drawing.SystemColors.Control
        Me.go.Cursor = System.Windows.Forms.Cursors.Default
        Me.go.ForeColor = System.Drawing.Color.SteelBlue
        Me.go.Location = New System.Drawing.Point(24, 224)
        Me.go.Name = "go"
        Me.go.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.go.Size = New System.Drawing.Size(105, 41)
        Me.go.TabIndex = 4
        Me.go.Text = "Variablen definieren"
        Me.go.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.go.UseVisualStyleBackColor = False
        '
        'dattxt
        '
        Me.dattxt.AcceptsReturn = True
        Me.dattxt.BackColor = System.Drawing.SystemColors.Window
        Me.dattxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dattxt.ForeColor = System.Drawing.Color.SteelBlue
        Me.dattxt.Location = New System.Drawing.Point(24, 176)
        Me.dattxt.MaxLength = 0
        Me.dattxt.Name = "dattxt"
        Me.dattxt.ReadOnly = True
        Me.dattxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dattxt.Size = New System.Drawing.Size(209, 20)
        Me.dattxt.TabIndex = 3
        Me.dattxt.TabStop = False
        '
        'deftxt
        '
        Me.deftxt.AcceptsReturn = True
        Me.deftxt.BackColor = System.Drawing.SystemColors.Window
        Me.deftxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.deftxt.ForeColor = System.Drawing.Color.SteelBlue
        Me.deftxt.Location = New System.Drawing.Point(24, 88)
        Me.deftxt.MaxLength = 0
        Me.deftxt.Name = "deftxt"
        Me.deftxt.ReadOnly = True
        Me.deftxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.deftxt.Size = New System.Drawing.Size(209, 20)
        Me.deftxt.TabIndex = 1
        Me.deftxt.TabStop = False
        '
        'dlg2Open
        '
        Me.dlg2Open.CheckFileExists = False
        '
        'dlg1Open
        '
        Me.dlg1Open.CheckFileExists = False
        Me.dlg1Open.DefaultExt = "em1"
        Me.dlg1Open.Filter = "Maskendefinition (*.em1)|*.em1"
        Me.dlg1Open.Title = "Definitionsdatei"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(184, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(185, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "WinMask"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(285, 347)
        Me.Controls.Add(Me.ende)
        Me.Controls.Add(Me.go)
        Me.Controls.Add(Me.dattxt)
        Me.Controls.Add(Me.datbut)
        Me.Controls.Add(Me.deftxt)
        Me.Controls.Add(Me.Defbut)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 57)
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "WinMask5  Datei auswählen"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
