<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        isInitializingComponent = True
        InitializeComponent()
        isInitializingComponent = False
    End Sub
    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        Form_Load()
        If addEvents Then
            AddHandler Closed, AddressOf Form5_Closed
        End If
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Public ExcelFileDialog As System.Windows.Forms.SaveFileDialog
	Public WithEvents lab_comb As System.Windows.Forms.RadioButton
	Public WithEvents lab_name As System.Windows.Forms.RadioButton
	Public WithEvents lab_number As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents lab_yes As System.Windows.Forms.RadioButton
	Public WithEvents lab_none As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents com_ex As System.Windows.Forms.Button
	Public WithEvents mis_empty As System.Windows.Forms.RadioButton
	Public WithEvents mis_kw As System.Windows.Forms.RadioButton
	Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents ex_file As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'You can modify the procedure below using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(components)
        Me.ExcelFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.lab_comb = New System.Windows.Forms.RadioButton
        Me.lab_name = New System.Windows.Forms.RadioButton
        Me.lab_number = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.lab_yes = New System.Windows.Forms.RadioButton
        Me.lab_none = New System.Windows.Forms.RadioButton
        Me.Command2 = New System.Windows.Forms.Button
        Me.com_ex = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.mis_empty = New System.Windows.Forms.RadioButton
        Me.mis_kw = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.ex_file = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.lab_comb)
        Me.Frame3.Controls.Add(Me.lab_name)
        Me.Frame3.Controls.Add(Me.lab_number)
        Me.Frame3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Frame3.Location = New System.Drawing.Point(176, 264)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(193, 137)
        Me.Frame3.TabIndex = 12
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Ausgabe Variablenbezeichnungen"
        Me.Frame3.Visible = False
        '
        'lab_comb
        '
        Me.lab_comb.BackColor = System.Drawing.SystemColors.Control
        Me.lab_comb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lab_comb.ForeColor = System.Drawing.Color.SteelBlue
        Me.lab_comb.Location = New System.Drawing.Point(16, 80)
        Me.lab_comb.Name = "lab_comb"
        Me.lab_comb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lab_comb.Size = New System.Drawing.Size(148, 25)
        Me.lab_comb.TabIndex = 15
        Me.lab_comb.TabStop = True
        Me.lab_comb.Text = "V-Nummer und Namen"
        Me.lab_comb.UseVisualStyleBackColor = False
        '
        'lab_name
        '
        Me.lab_name.BackColor = System.Drawing.SystemColors.Control
        Me.lab_name.Cursor = System.Windows.Forms.Cursors.Default
        Me.lab_name.ForeColor = System.Drawing.Color.SteelBlue
        Me.lab_name.Location = New System.Drawing.Point(104, 24)
        Me.lab_name.Name = "lab_name"
        Me.lab_name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lab_name.Size = New System.Drawing.Size(81, 33)
        Me.lab_name.TabIndex = 14
        Me.lab_name.TabStop = True
        Me.lab_name.Text = "nur Namen"
        Me.lab_name.UseVisualStyleBackColor = False
        '
        'lab_number
        '
        Me.lab_number.BackColor = System.Drawing.SystemColors.Control
        Me.lab_number.Cursor = System.Windows.Forms.Cursors.Default
        Me.lab_number.ForeColor = System.Drawing.Color.SteelBlue
        Me.lab_number.Location = New System.Drawing.Point(16, 24)
        Me.lab_number.Name = "lab_number"
        Me.lab_number.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lab_number.Size = New System.Drawing.Size(82, 33)
        Me.lab_number.TabIndex = 13
        Me.lab_number.TabStop = True
        Me.lab_number.Text = "nur V-Nummer"
        Me.lab_number.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.lab_yes)
        Me.Frame2.Controls.Add(Me.lab_none)
        Me.Frame2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Frame2.Location = New System.Drawing.Point(24, 264)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(146, 137)
        Me.Frame2.TabIndex = 9
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Variablebezeichnungen"
        '
        'lab_yes
        '
        Me.lab_yes.BackColor = System.Drawing.SystemColors.Control
        Me.lab_yes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lab_yes.ForeColor = System.Drawing.Color.SteelBlue
        Me.lab_yes.Location = New System.Drawing.Point(16, 71)
        Me.lab_yes.Name = "lab_yes"
        Me.lab_yes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lab_yes.Size = New System.Drawing.Size(113, 57)
        Me.lab_yes.TabIndex = 11
        Me.lab_yes.TabStop = True
        Me.lab_yes.Text = "Bezeichnungen ausgeben"
        Me.lab_yes.UseVisualStyleBackColor = False
        '
        'lab_none
        '
        Me.lab_none.BackColor = System.Drawing.SystemColors.Control
        Me.lab_none.Checked = True
        Me.lab_none.Cursor = System.Windows.Forms.Cursors.Default
        Me.lab_none.ForeColor = System.Drawing.Color.SteelBlue
        Me.lab_none.Location = New System.Drawing.Point(16, 24)
        Me.lab_none.Name = "lab_none"
        Me.lab_none.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lab_none.Size = New System.Drawing.Size(73, 41)
        Me.lab_none.TabIndex = 10
        Me.lab_none.TabStop = True
        Me.lab_none.Text = "keine"
        Me.lab_none.UseVisualStyleBackColor = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Command2.Location = New System.Drawing.Point(272, 432)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(97, 49)
        Me.Command2.TabIndex = 8
        Me.Command2.Text = "Abburch"
        Me.Command2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command2.UseVisualStyleBackColor = False
        '
        'com_ex
        '
        Me.com_ex.BackColor = System.Drawing.SystemColors.Control
        Me.com_ex.Cursor = System.Windows.Forms.Cursors.Default
        Me.com_ex.ForeColor = System.Drawing.Color.SteelBlue
        Me.com_ex.Location = New System.Drawing.Point(24, 432)
        Me.com_ex.Name = "com_ex"
        Me.com_ex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.com_ex.Size = New System.Drawing.Size(97, 49)
        Me.com_ex.TabIndex = 7
        Me.com_ex.Text = "Exportieren"
        Me.com_ex.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.com_ex.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.mis_empty)
        Me.Frame1.Controls.Add(Me.mis_kw)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Frame1.Location = New System.Drawing.Point(24, 128)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(345, 121)
        Me.Frame1.TabIndex = 3
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Fehlende Werte"
        '
        'mis_empty
        '
        Me.mis_empty.BackColor = System.Drawing.SystemColors.Control
        Me.mis_empty.Checked = True
        Me.mis_empty.Cursor = System.Windows.Forms.Cursors.Default
        Me.mis_empty.ForeColor = System.Drawing.Color.SteelBlue
        Me.mis_empty.Location = New System.Drawing.Point(176, 80)
        Me.mis_empty.Name = "mis_empty"
        Me.mis_empty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mis_empty.Size = New System.Drawing.Size(97, 33)
        Me.mis_empty.TabIndex = 6
        Me.mis_empty.TabStop = True
        Me.mis_empty.Text = "als Leerzellen speichern"
        Me.mis_empty.UseVisualStyleBackColor = False
        '
        'mis_kw
        '
        Me.mis_kw.BackColor = System.Drawing.SystemColors.Control
        Me.mis_kw.Cursor = System.Windows.Forms.Cursors.Default
        Me.mis_kw.ForeColor = System.Drawing.Color.SteelBlue
        Me.mis_kw.Location = New System.Drawing.Point(24, 80)
        Me.mis_kw.Name = "mis_kw"
        Me.mis_kw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mis_kw.Size = New System.Drawing.Size(105, 25)
        Me.mis_kw.TabIndex = 5
        Me.mis_kw.TabStop = True
        Me.mis_kw.Text = "als ""kw"" speichern"
        Me.mis_kw.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(177, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Behandlung fehlender Werte:"
        '
        'ex_file
        '
        Me.ex_file.AcceptsReturn = True
        Me.ex_file.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ex_file.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ex_file.Enabled = False
        Me.ex_file.ForeColor = System.Drawing.Color.SteelBlue
        Me.ex_file.Location = New System.Drawing.Point(88, 56)
        Me.ex_file.MaxLength = 0
        Me.ex_file.Name = "ex_file"
        Me.ex_file.ReadOnly = True
        Me.ex_file.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ex_file.Size = New System.Drawing.Size(281, 20)
        Me.ex_file.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(201, 33)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Export für Excel (csv-Format)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Exporieren nach:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(458, 549)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.com_ex)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ex_file)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "Form5"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Export Excel"
        Me.TopMost = True
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
