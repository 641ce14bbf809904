''' <summary>
''' Tests the variable editor Form1 on the standard three-variable definition. Zeigt joins the shown
''' number and label, so an assertion tells which variable is on screen. The tests cover the six
''' navigation buttons, the checks run on the shown variable before leaving it, the key filters of
''' the number fields, and insert, delete and copy. They also cover saving and reopening through the
''' start window, the variable list and the save question on quitting. Module arrays such as lbl and
''' laen are read directly to see what the form stored.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ordner As String = Benutzer.NeuerOrdner()
    Private maske As String = MainFormTests.Definition(ordner)

    Public Sub Dispose() Implements IDisposable.Dispose
        Benutzer.SchliesseAlle()
    End Sub

    Private Shared Function Zeigt(f As Form1) As String
        ' vnum may carry padding, so it is trimmed; the first variable gives "1 raucher".
        Return f.vnum.Text.Trim() & " " & f.label.Text
    End Function

    <Fact>
    Public Sub MovesWithAllSixButtons()
        Dim f = MainFormTests.Oeffne(maske)
        Assert.Equal("1 raucher", Zeigt(f))
        ' nummer shows the count of variables, 3 for the standard definition.
        Assert.Equal("3", f.nummer.Text)
        f.vor.PerformClick()
        Assert.Equal("2 zigaretten", Zeigt(f))
        f.Zu_Ende.PerformClick()
        Assert.Equal("3 name", Zeigt(f))
        ' Variable 3 is a text variable, so the lower bound box is hidden there and shown again on
        ' variable 2.
        Assert.False(f.ug.Visible)
        f.zurueck.PerformClick()
        Assert.Equal("2 zigaretten", Zeigt(f))
        Assert.True(f.ug.Visible)
        f.Zu_Beginn.PerformClick()
        Assert.Equal("1 raucher", Zeigt(f))
        ' With three variables, Fvor lands on variable 3 and F_zurueck back on 1.
        f.Fvor.PerformClick()
        Assert.Equal("3 name", Zeigt(f))
        f.F_zurueck.PerformClick()
        Assert.Equal("1 raucher", Zeigt(f))
    End Sub

    <Fact>
    Public Sub ChecksTheShownVariableBeforeMoving()
        Dim f = MainFormTests.Oeffne(maske)
        ' A width of 0 is refused, and the form stays on variable 1.
        f.breit.Text = "0"
        Assert.Equal({"ungültige Breitenangabe!"}, Benutzer.Beantworte(Sub() f.vor.PerformClick()))
        Assert.Equal("1 raucher", Zeigt(f))
        f.breit.Text = "1"
        ' A lower bound of 1 equals the upper bound of 1 and is refused.
        f.ug.Text = "1"
        Assert.Equal({"Untergrenze größer oder gleich Obergrenze!"}, Benutzer.Beantworte(Sub() f.vor.PerformClick()))
        f.ug.Text = "-10"
        ' A bound of -10 needs three characters in a width of 1, which draws only a warning, so
        ' the move to variable 2 still happens.
        Assert.StartsWith("Achtung: Die Variablenbreite ist zu klein gewählt!", Benutzer.Beantworte(Sub() f.vor.PerformClick()).Single())
        Assert.Equal("2 zigaretten", Zeigt(f))
        f.Zu_Ende.PerformClick()
        ' On the text variable a width of 256 is refused, while 240 passes with an Almo warning
        ' and is stored in laen(3).
        f.breit.Text = "256"
        Assert.StartsWith("Breite zu groß gewählt!", Benutzer.Beantworte(Sub() f.zurueck.PerformClick()).Single())
        Assert.Equal("3 name", Zeigt(f))
        f.breit.Text = "240"
        Assert.StartsWith("Achtung: Maximale Breite für Textvariablen in Almo", Benutzer.Beantworte(Sub() f.zurueck.PerformClick()).Single())
        Assert.Equal(240, laen(3))
        ' Checking zeichen turns variable 2 into a text variable, where 256 is refused as well.
        f.zeichen.Checked = True
        f.breit.Text = "256"
        Assert.StartsWith("Breite zu groß gewählt!", Benutzer.Beantworte(Sub() f.vor.PerformClick()).Single())
        Assert.Equal("2 zigaretten", Zeigt(f))
    End Sub

    <Fact>
    Public Sub FiltersTypedKeys()
        Dim f = MainFormTests.Oeffne(maske)
        f.breit.Text = ""
        ' The letter is refused with one message while the digits go in; in an integer field a
        ' comma is refused too, leaving "-3".
        Assert.Equal({"Eingabefehler"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.breit, "1a2")))
        Assert.Equal("12", f.breit.Text)
        f.og.Text = ""
        Assert.Equal({"Eingabefehler"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.og, "-3,")))
        Assert.Equal("-3", f.og.Text)
        f.dezimal.Checked = True
        f.og.Text = ""
        ' In decimal mode a typed comma becomes a point, so "2,5" gives "2.5" without a message.
        Benutzer.Tippe(f.og, "2,5")
        Assert.Equal("2.5", f.og.Text)
    End Sub

    <Fact>
    Public Sub InsertsDeletesAndCopiesVariables()
        Dim f = MainFormTests.Oeffne(maske)
        ' The new blank variable takes number 2, after the shown variable 1, and the count rises
        ' to 4.
        f.einfuegen.PerformClick()
        Assert.Equal("4", f.nummer.Text)
        Assert.Equal("2 ", Zeigt(f))
        f.label.Text = "alter"
        f.breit.Text = "2"
        f.og.Text = "99"
        f.vor.PerformClick()
        Assert.Equal("3 zigaretten", Zeigt(f))
        ' Moving on stores the typed values; Skip(1) passes over the unused index 0.
        Assert.Equal({"raucher", "alter", "zigaretten", "name"}, lbl.Skip(1))
        ' Deleting removes the shown variable 3, zigaretten, and shows variable 2.
        f.loeschen.PerformClick()
        Assert.Equal("3", f.nummer.Text)
        Assert.Equal("2 alter", Zeigt(f))
        Assert.Equal({"raucher", "alter", "name"}, lbl.Skip(1))
        f.vor.PerformClick()
        ' After answering Yes, variable 3 takes the label, upper bound and integer type of
        ' variable 2.
        Assert.Equal({"Vorhandene Variablendefinition ändern?"}, Benutzer.Beantworte(Sub() f.uebernehmen.PerformClick(), "Yes"))
        Assert.Equal("3 alter", Zeigt(f))
        Assert.Equal("99", f.og.Text)
        Assert.True(f.ganz.Checked)
    End Sub

    <Fact>
    Public Sub SavesTheDefinitionThatMainFormReadsBack()
        Dim original = IO.File.ReadAllText(maske)
        Dim f = MainFormTests.Oeffne(maske)
        ' The definition file is deleted first, so the comparison below sees only what speichern
        ' wrote; the save writes CRLF line endings, hence the Replace.
        IO.File.Delete(maske)
        Assert.Equal("Beim Speichern werden eventuell bestehende Variablendefinitionen überschrieben. Jetzt speichern?",
                     Benutzer.Beantworte(Sub() f.speichern.PerformClick(), "Yes").Single())
        Assert.Equal(original, IO.File.ReadAllText(maske).Replace(vbCrLf, vbLf))
        f.label.Text = "raucherin"
        ' datfrei unlocks the data file box so a new name can be typed.
        f.datfrei.PerformClick()
        Assert.False(f.datdat.ReadOnly)
        f.datdat.Text = IO.Path.Combine(ordner, "neu.txt")
        ' Answering No keeps the renamed label and the new data file out of the file.
        Assert.Equal("Definitionen nicht gespeichert", Benutzer.Beantworte(Sub() f.speichern.PerformClick(), "No").Last())
        Assert.Equal(original, IO.File.ReadAllText(maske).Replace(vbCrLf, vbLf))
        Benutzer.Beantworte(Sub() f.speichern.PerformClick(), "Yes")
        Benutzer.SchliesseAlle()
        ' Reopening through the start window shows both saved changes.
        MainFormTests.Waehle(maske)
        Assert.Equal(IO.Path.Combine(ordner, "neu.txt"), MainForm.DefInstance.dattxt.Text)
        MainForm.DefInstance.go.PerformClick()
        Assert.Equal("1 raucherin", Zeigt(Form1.DefInstance))
    End Sub

    <Fact>
    Public Sub SavesAfterAVariableLineThatCannotBeRead()
        ' The width "drei" of the second variable line cannot be read.
        MainFormTests.Definition(ordner, "2" & vbLf & "1,""raucher"",1,0,1,"""",0" & vbLf & "2,""zigaretten"",drei,0,200,"""",0" & vbLf)
        Dim f = MainFormTests.Oeffne(maske)
        f.label.Text = "raucher"
        f.breit.Text = "1"
        f.og.Text = "1"
        Assert.Equal({"Beim Speichern werden eventuell bestehende Variablendefinitionen überschrieben. Jetzt speichern?"},
                     Benutzer.Beantworte(Sub() f.speichern.PerformClick(), "Yes"))
        Assert.Equal("1,""raucher"",1,0,1,"""",0", IO.File.ReadAllLines(maske)(2))
    End Sub

    <Fact>
    Public Sub ListsEveryVariableWithItsJumpRoles()
        Dim f = MainFormTests.Oeffne(maske)
        f.Dict_but.PerformClick()
        ' Form6 lists one row per variable; the last two cells show whether the rule 1,0,2,2 uses
        ' it as source or target, giving ja/nein for variable 1 and nein/ja for variable 2.
        Dim liste = Application.OpenForms.OfType(Of Form6).Single().DataGrid1
        Dim zeilen = liste.Rows.Cast(Of DataGridViewRow).Where(Function(z) Not z.IsNewRow).
            Select(Function(z) String.Join("|", z.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        Assert.Equal({"1|Ganzzahl|raucher|1|0|1|Raucher? 0=nein 1=ja|ja|nein",
                      "2|Ganzzahl|zigaretten|3|0|200|Zigaretten pro Tag|nein|ja",
                      "3|Zeichenvariable|name|10|0|0|Name|nein|nein"}, zeilen)
    End Sub

    <Theory>
    <InlineData("Yes", True, False)>
    <InlineData("No", False, False)>
    <InlineData("Cancel", False, True)>
    Public Sub QuittingAsksToSave(antwort As String, gespeichert As Boolean, bleibt As Boolean)
        ' Yes saves and closes both windows, No closes them without saving, and Cancel keeps both
        ' open.
        Dim f = MainFormTests.Oeffne(maske)
        Dim start = MainForm.DefInstance
        ' Deleting the file lets Exists show whether a save happened.
        IO.File.Delete(maske)
        f.label.Text = "raucherin"
        Assert.Equal({"Wenn Sie Änderungen nicht gespeichert haben, gehen diese verloren! Wollen Sie die Änderungen speichern?"},
                     Benutzer.Beantworte(Sub() f.quit.PerformClick(), antwort))
        Assert.Equal(gespeichert, IO.File.Exists(maske))
        Assert.Equal(bleibt, f.Visible)
        Assert.Equal(bleibt, Not start.IsDisposed)
    End Sub

    <Fact>
    Public Sub QuittingWithYesKeepsARefusedVariableOnScreen()
        Dim f = MainFormTests.Oeffne(maske)
        Dim start = MainForm.DefInstance
        IO.File.Delete(maske)
        ' The width 0 makes the save refuse the variable, so the quit stops, nothing is written
        ' and both windows stay.
        f.breit.Text = "0"
        Assert.Equal({"Wenn Sie Änderungen nicht gespeichert haben, gehen diese verloren! Wollen Sie die Änderungen speichern?", "ungültige Breitenangabe!"},
                     Benutzer.Beantworte(Sub() f.quit.PerformClick(), "Yes"))
        Assert.False(IO.File.Exists(maske))
        Assert.True(f.Visible)
        Assert.False(start.IsDisposed)
    End Sub
End Class
