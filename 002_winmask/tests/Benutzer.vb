Imports System.Reflection

' Forms and the programs' shared state allow one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Acts as the user: answers the modal dialogs (message boxes, file dialogs, input boxes) that an
''' action opens, in the order given (an answer that names a button presses it, any other is typed
''' into the dialog's text box and accepted), and types keys into a text box.
''' </summary>
Public Class Benutzer
    Private ReadOnly antworten As Queue(Of String)
    Private ReadOnly gesehen As New HashSet(Of Form)
    Private ReadOnly texte As New List(Of String)
    Private WithEvents uhr As New Timer With {.Interval = 30}

    Private Sub New(antworten As String())
        Me.antworten = New Queue(Of String)(antworten)
    End Sub

    ''' <summary>Runs the action, answers its dialogs and returns the text each one showed.</summary>
    Public Shared Function Beantworte(aktion As Action, ParamArray antworten As String()) As List(Of String)
        Dim d As New Benutzer(antworten)
        d.uhr.Start()
        Try
            aktion()
        Finally
            d.uhr.Dispose()
        End Try
        Assert.Empty(d.antworten)
        Return d.texte
    End Function

    ''' <summary>
    ''' Types each character as the keyboard would: KeyPress first, then the character lands in
    ''' the box unless handled (Enter never does), then KeyUp.
    ''' </summary>
    Public Shared Sub Tippe(feld As TextBox, text As String)
        For Each zeichen In text
            Dim druck As New KeyPressEventArgs(zeichen)
            Ereignis(feld, "OnKeyPress", druck)
            If Not druck.Handled AndAlso druck.KeyChar <> vbCr Then feld.SelectedText = druck.KeyChar
            Ereignis(feld, "OnKeyUp", New KeyEventArgs(If(zeichen = vbCr, Keys.Enter, CType(AscW(Char.ToUpper(zeichen)), Keys))))
        Next
    End Sub

    Public Shared Function NeuerOrdner() As String
        Dim ordner = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(ordner)
        Return ordner
    End Function

    ''' <summary>Closes every window that a test left open, without asking.</summary>
    Public Shared Sub SchliesseAlle()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    Private Shared Sub Ereignis(feld As Control, name As String, args As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(feld, {args})
    End Sub

    Private Sub uhr_Tick(sender As Object, e As EventArgs) Handles uhr.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing OrElse Not gesehen.Add(dialog) Then Return
        Dim meldung = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        texte.Add(If(meldung Is Nothing, dialog.Text, CStr(meldung.GetValue(dialog))))
        Dim antwort = If(antworten.Count > 0, antworten.Dequeue(), "")
        Dim knoepfe = Alle(dialog).OfType(Of Button)().Where(Function(k) k.Visible).ToList()
        Dim knopf = knoepfe.FirstOrDefault(Function(k) k.Text = antwort)
        If knopf Is Nothing AndAlso antwort <> "" Then
            Alle(dialog).First(Function(c) TypeOf c Is TextBox OrElse
                (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = antwort
            knopf = knoepfe.First(Function(k) k.Text = "OK" OrElse k.Text = "Open" OrElse k.Text = "Save")
        End If
        If knopf Is Nothing Then knopf = knoepfe.First()
        knopf.PerformClick()
    End Sub

    Private Shared Function Alle(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function
End Class
