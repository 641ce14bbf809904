<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.Vnummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Typ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Varname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Breite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Untergrenze = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Obergrenze = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anmerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Filterausloeser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Filteradressat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Button1.Location = New System.Drawing.Point(286, 407)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 25)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Vnummer, Me.Typ, Me.Varname, Me.Breite, Me.Untergrenze, Me.Obergrenze, Me.Anmerkung, Me.Filterausloeser, Me.Filteradressat})
        Me.DataGrid1.Location = New System.Drawing.Point(12, 40)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.ShowEditingIcon = False
        Me.DataGrid1.Size = New System.Drawing.Size(601, 338)
        Me.DataGrid1.TabIndex = 2
        '
        'Vnummer
        '
        Me.Vnummer.HeaderText = "Variablennummer"
        Me.Vnummer.Name = "Vnummer"
        Me.Vnummer.ReadOnly = True
        '
        'Typ
        '
        Me.Typ.HeaderText = "Variablentyp"
        Me.Typ.Name = "Typ"
        Me.Typ.ReadOnly = True
        '
        'Varname
        '
        Me.Varname.HeaderText = "Variablenname"
        Me.Varname.Name = "Varname"
        Me.Varname.ReadOnly = True
        '
        'Breite
        '
        Me.Breite.HeaderText = "Variablenbreite"
        Me.Breite.Name = "Breite"
        Me.Breite.ReadOnly = True
        '
        'Untergrenze
        '
        Me.Untergrenze.HeaderText = "Untergrenze"
        Me.Untergrenze.Name = "Untergrenze"
        Me.Untergrenze.ReadOnly = True
        '
        'Obergrenze
        '
        Me.Obergrenze.HeaderText = "Obergrenze"
        Me.Obergrenze.Name = "Obergrenze"
        Me.Obergrenze.ReadOnly = True
        '
        'Anmerkung
        '
        Me.Anmerkung.HeaderText = "Codieranmerkung"
        Me.Anmerkung.Name = "Anmerkung"
        Me.Anmerkung.ReadOnly = True
        '
        'Filterausloeser
        '
        Me.Filterausloeser.HeaderText = "Filterauslöser"
        Me.Filterausloeser.Name = "Filterausloeser"
        Me.Filterausloeser.ReadOnly = True
        '
        'Filteradressat
        '
        Me.Filteradressat.HeaderText = "Filteradressat"
        Me.Filteradressat.Name = "Filteradressat"
        Me.Filteradressat.ReadOnly = True
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(625, 458)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form6"
        Me.Text = "WinMask Listenansicht"
        Me.TopMost = True
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Vnummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Typ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Varname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Breite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Untergrenze As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Obergrenze As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anmerkung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Filterausloeser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Filteradressat As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
