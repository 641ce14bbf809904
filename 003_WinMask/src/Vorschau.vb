''' <summary>
''' The preview window in which "Daten anzeigen" shows the data file as a table.
''' </summary>
Public Class Vorschau
    Inherits System.Windows.Forms.Form

    Public RtfData As New System.Windows.Forms.RichTextBox

    Public Sub New()
        MyBase.New()
        Me.Text = "Vorschau"
        Me.ClientSize = New System.Drawing.Size(640, 400)
        RtfData.Dock = System.Windows.Forms.DockStyle.Fill
        RtfData.ReadOnly = True
        RtfData.WordWrap = False
        RtfData.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.0!)
        Me.Controls.Add(RtfData)
    End Sub
End Class
