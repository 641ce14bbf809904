<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(components)
        Me.Command1 = New System.Windows.Forms.Button
        Me.file_text = New System.Windows.Forms.TextBox
        Me.CD4Save = New System.Windows.Forms.SaveFileDialog
        Me.weiter = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.lab_opt = New System.Windows.Forms.RadioButton
        Me.nam_opt = New System.Windows.Forms.RadioButton
        Me.no_opt = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Command1.Location = New System.Drawing.Point(16, 264)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(89, 33)
        Me.Command1.TabIndex = 7
        Me.Command1.Text = "abbrechen"
        Me.Command1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Command1.UseVisualStyleBackColor = False
        '
        'file_text
        '
        Me.file_text.AcceptsReturn = True
        Me.file_text.BackColor = System.Drawing.SystemColors.Control
        Me.file_text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.file_text.Enabled = False
        Me.file_text.ForeColor = System.Drawing.Color.SteelBlue
        Me.file_text.Location = New System.Drawing.Point(144, 208)
        Me.file_text.MaxLength = 0
        Me.file_text.Multiline = True
        Me.file_text.Name = "file_text"
        Me.file_text.ReadOnly = True
        Me.file_text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.file_text.Size = New System.Drawing.Size(185, 57)
        Me.file_text.TabIndex = 6
        '
        'weiter
        '
        Me.weiter.BackColor = System.Drawing.SystemColors.Control
        Me.weiter.Cursor = System.Windows.Forms.Cursors.Default
        Me.weiter.ForeColor = System.Drawing.Color.SteelBlue
        Me.weiter.Location = New System.Drawing.Point(16, 208)
        Me.weiter.Name = "weiter"
        Me.weiter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.weiter.Size = New System.Drawing.Size(89, 33)
        Me.weiter.TabIndex = 5
        Me.weiter.Text = "weiter"
        Me.weiter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.weiter.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.lab_opt)
        Me.Frame1.Controls.Add(Me.nam_opt)
        Me.Frame1.Controls.Add(Me.no_opt)
        Me.Frame1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Frame1.Location = New System.Drawing.Point(16, 24)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(225, 161)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Variablennamen"
        '
        'lab_opt
        '
        Me.lab_opt.BackColor = System.Drawing.SystemColors.Control
        Me.lab_opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lab_opt.ForeColor = System.Drawing.Color.SteelBlue
        Me.lab_opt.Location = New System.Drawing.Point(24, 107)
        Me.lab_opt.Name = "lab_opt"
        Me.lab_opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lab_opt.Size = New System.Drawing.Size(185, 41)
        Me.lab_opt.TabIndex = 4
        Me.lab_opt.TabStop = True
        Me.lab_opt.Text = "Variablennamen als SPSS-Variablenlabels exportieren"
        Me.lab_opt.UseVisualStyleBackColor = False
        '
        'nam_opt
        '
        Me.nam_opt.BackColor = System.Drawing.SystemColors.Control
        Me.nam_opt.Checked = True
        Me.nam_opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.nam_opt.ForeColor = System.Drawing.Color.SteelBlue
        Me.nam_opt.Location = New System.Drawing.Point(24, 66)
        Me.nam_opt.Name = "nam_opt"
        Me.nam_opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nam_opt.Size = New System.Drawing.Size(145, 41)
        Me.nam_opt.TabIndex = 3
        Me.nam_opt.TabStop = True
        Me.nam_opt.Text = "Variablennamen als SPSS-Variablennamen exportieren"
        Me.nam_opt.UseVisualStyleBackColor = False
        '
        'no_opt
        '
        Me.no_opt.BackColor = System.Drawing.SystemColors.Control
        Me.no_opt.Cursor = System.Windows.Forms.Cursors.Default
        Me.no_opt.ForeColor = System.Drawing.Color.SteelBlue
        Me.no_opt.Location = New System.Drawing.Point(24, 16)
        Me.no_opt.Name = "no_opt"
        Me.no_opt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.no_opt.Size = New System.Drawing.Size(137, 41)
        Me.no_opt.TabIndex = 2
        Me.no_opt.TabStop = True
        Me.no_opt.Text = "keine Variablennamen exportieren"
        Me.no_opt.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(0, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(177, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Export für SPSS"
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(350, 314)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.file_text)
        Me.Controls.Add(Me.weiter)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Winmask-Export SPSS"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        Form_Load()
        If addEvents Then
            AddHandler Me.Closed, AddressOf Me.Form4_Closed
        End If
    End Sub
    Public Sub New()
        MyBase.New()
        Me.visualControls = New String() {"components", "ToolTipMain", "Command1", "file_text", "CD4Save", "weiter", "lab_opt", "nam_opt", "no_opt", "Frame1", "Label1"}
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub
    Dim visualControls() As String
    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents file_text As System.Windows.Forms.TextBox
    Public CD4Save As System.Windows.Forms.SaveFileDialog
    Public WithEvents weiter As System.Windows.Forms.Button
    Public WithEvents lab_opt As System.Windows.Forms.RadioButton
    Public WithEvents nam_opt As System.Windows.Forms.RadioButton
    Public WithEvents no_opt As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
