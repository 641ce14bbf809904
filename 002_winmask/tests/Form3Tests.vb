''' <summary>
''' Tests the jump-rule editor Form3, opened with Form1's sdef button. Regel fills the rule on
''' screen: variable numbers become 0-based combo indexes, and "k" checks the missing box instead of
''' typing a value. Rules live in s_mat and sprung; ende checks and keeps them and closes the
''' editor, and Form1's speichern then writes them between two "s" lines of the definition file.
''' </summary>
Public Class Form3Tests
    Implements IDisposable

    Private maske As String = MainFormTests.Definition(Benutzer.NeuerOrdner())

    Public Sub Dispose() Implements IDisposable.Dispose
        Benutzer.SchliesseAlle()
    End Sub

    ''' <summary>Fills the shown rule: source variable and value, target range and value ("" with missing checked).</summary>
    Private Shared Sub Regel(r As Form3, quelle As Integer, wert As String, von As Integer, bis As Integer, ziel As String)
        ' Combo indexes start at 0, so variable 1 is index 0.
        r.ursprung.SelectedIndex = quelle - 1
        ' "k" checks the missing box and leaves the value box untouched.
        r.urcheck.Checked = wert = "k"
        If wert <> "k" Then r.urwert.Text = wert
        r.cvon.SelectedIndex = von - 1
        r.cbis.SelectedIndex = bis - 1
        r.sprungcheck.Checked = ziel = "k"
        If ziel <> "k" Then r.sprungwert.Text = ziel
    End Sub

    <Fact>
    Public Sub AddsMovesDeletesAndSavesRules()
        Dim f = MainFormTests.Oeffne(maske)
        f.sdef.PerformClick()
        Dim r = Form3.DefInstance
        ' The standard definition has one rule, whose source is variable 1.
        Assert.Equal("V 1 raucher", r.ursprung.Text)
        Assert.Equal("1", r.anzahl.Text.Trim())
        ' neu adds a rule after the shown one.
        r.neu.PerformClick()
        Assert.Equal("2", r.aktuell.Text)
        Regel(r, 1, "k", 2, 3, "k")
        r.neu.PerformClick()
        Regel(r, 2, "5", 3, 3, "k")
        ' Going back shows rule 2, the one with a missing source value and the target range 2 to
        ' 3.
        r.zurueck.PerformClick()
        Assert.Equal("V 1 raucher", r.ursprung.Text)
        Assert.True(r.urcheck.Checked)
        Assert.Equal("V 3 name", r.cbis.Text)
        r.vor.PerformClick()
        Assert.Equal("3", r.aktuell.Text)
        ' Deleting rule 3 leaves two rules.
        r.loeschen.PerformClick()
        Assert.Equal("2", r.anzahl.Text.Trim())
        Assert.Equal({"Sprungdefinitionen werden gespeichert"}, Benutzer.Beantworte(Sub() r.ende.PerformClick()))
        Assert.True(r.IsDisposed)
        Benutzer.Beantworte(Sub() f.speichern.PerformClick(), "Yes")
        ' Each rule line is source, value, from, to, target, with k for a missing value; for
        ' example "1,k,2,3,k".
        Assert.Equal({"s", "2", "1,0,2,2,k", "1,k,2,3,k", "s"}, IO.File.ReadAllLines(maske).Skip(1).Take(5))
    End Sub

    <Fact>
    Public Sub DefinesTheFirstRuleOfADefinition()
        ' This definition has variables only and no "s" block.
        maske = MainFormTests.Definition(IO.Path.GetDirectoryName(maske), MainFormTests.Variablen)
        Dim f = MainFormTests.Oeffne(maske)
        f.sdef.PerformClick()
        Dim r = Form3.DefInstance
        Assert.True(r.Visible)
        ' With no rules the editor still opens at rule 1 of 1 with empty fields.
        Assert.Equal({"1", "1", "", "", ""}, {r.anzahl.Text.Trim(), r.aktuell.Text, r.ursprung.Text, r.urwert.Text, r.sprungwert.Text})
        Assert.Equal({"Sprungdefinitionen werden gespeichert"}, Benutzer.Beantworte(Sub() r.ende.PerformClick()))
        ' Closing an empty rule counts no rule.
        Assert.Equal(0, sprung)
        f.sdef.PerformClick()
        r = Form3.DefInstance
        Regel(r, 1, "1", 2, 3, "k")
        Benutzer.Beantworte(Sub() r.ende.PerformClick())
        Benutzer.Beantworte(Sub() f.speichern.PerformClick(), "Yes")
        ' The variable count 3 follows right after the closing "s".
        Assert.Equal({"s", "1", "1,1,2,3,k", "s", "3"}, IO.File.ReadAllLines(maske).Skip(1).Take(5))
        MainFormTests.Waehle(maske)
        ' Reading the file back puts the rule in column 1 of s_mat: source 1, value 1, from 2, to
        ' 3.
        Assert.Equal({1.0, 1.0, 2.0, 3.0}, {s_mat(1, 1), s_mat(2, 1), s_mat(3, 1), s_mat(4, 1)})
    End Sub

    <Theory>
    <InlineData(1, "", 2, 2, "5", "Sprunganweisung nicht vollständig definiert!")>
    <InlineData(3, "1", 2, 2, "5", "Sprungvariable darf keine Zeichenvariable sein!")>
    <InlineData(1, "1", 3, 2, "5", "Variablenbereich der Zielvariablen ungültig!")>
    <InlineData(1, "2", 2, 2, "5", "Wert der Sprungvariable ausserhalb der Ober-/Untergrenzen!")>
    <InlineData(1, "1", 2, 2, "201", "Wert der Zielvariable(n) ausserhalb der Ober-/Untergrenzen oder Breite der Zielvariable bei Zeichnvariablen überschritten!")>
    <InlineData(1, "1", 3, 3, "abcdefghijk", "Wert der Zielvariable(n) ausserhalb der Ober-/Untergrenzen oder Breite der Zielvariable bei Zeichnvariablen überschritten!")>
    <InlineData(1, "1", 3, 3, "12345678901", "Wert der Zielvariable(n) ausserhalb der Ober-/Untergrenzen oder Breite der Zielvariable bei Zeichnvariablen überschritten!")>
    Public Sub RefusesInvalidRules(quelle As Integer, wert As String, von As Integer, bis As Integer, ziel As String, meldung As String)
        ' Each row leaves the editor open with one message. Value 2 lies outside raucher's bounds
        ' of 0 to 1, target 201 exceeds zigaretten's 200, and eleven characters exceed name's
        ' width of 10.
        Dim f = MainFormTests.Oeffne(maske)
        f.sdef.PerformClick()
        Dim r = Form3.DefInstance
        Regel(r, quelle, wert, von, bis, ziel)
        Assert.Equal({meldung}, Benutzer.Beantworte(Sub() r.ende.PerformClick()))
        Assert.False(r.IsDisposed)
    End Sub
End Class
