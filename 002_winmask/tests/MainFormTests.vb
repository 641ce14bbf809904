''' <summary>
''' Tests the start window MainForm and holds the helpers the other test classes use. Each Variablen
''' line gives number, label, width, lower and upper bound, text and type, where the tests use 0 for
''' integer, 1 for decimal and 2 for text. Definition writes maske.em1 as the data file path
''' followed by the rest. Waehle answers Defbut's open dialog with that path, and Oeffne then
''' presses go to reach Form1. The tests check what a choice loads into the module state, how broken
''' files are refused and that go needs both files.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    Public Const Variablen As String = "3" & vbLf &
        "1,""raucher"",1,0,1,""Raucher? 0=nein 1=ja"",0" & vbLf &
        "2,""zigaretten"",3,0,200,""Zigaretten pro Tag"",0" & vbLf &
        "3,""name"",10,0,0,""Name"",2" & vbLf

    ''' <summary>Writes the definition of ../shared/JOBS.md, or the given lines after its data file name.</summary>
    Public Shared Function Definition(ordner As String, Optional rest As String = "s" & vbLf & "1" & vbLf & "1,0,2,2,k" & vbLf & "s" & vbLf & Variablen) As String
        ' The name is fixed, so a second call in the same folder overwrites the file.
        Dim datei = IO.Path.Combine(ordner, "maske.em1")
        IO.File.WriteAllText(datei, IO.Path.Combine(ordner, "daten.txt") & vbLf & rest)
        Return datei
    End Function

    ''' <summary>Chooses the definition in the start window and returns what the dialogs said.</summary>
    Public Shared Function Waehle(maske As String, ParamArray antworten As String()) As List(Of String)
        Dim start = MainForm.DefInstance
        start.Show()
        ' The definition path answers the open dialog, and any further answers go to the message
        ' boxes that follow.
        Return Benutzer.Beantworte(Sub() start.Defbut.PerformClick(), {maske}.Concat(antworten).ToArray())
    End Function

    ''' <summary>Opens the definition and the variable window, as "Variablen definieren" does.</summary>
    Friend Shared Function Oeffne(maske As String) As Form1
        Waehle(maske)
        MainForm.DefInstance.go.PerformClick()
        Return Form1.DefInstance
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Benutzer.SchliesseAlle()
    End Sub

    <Fact>
    Public Sub OpensADefinitionAndShowsItsDataFile()
        Dim ordner = Benutzer.NeuerOrdner()
        Dim maske = Definition(ordner)
        ' Skip(1) drops the open dialog's title; a good file brings no further message.
        Assert.Empty(Waehle(maske).Skip(1))
        Assert.Equal(maske, MainForm.DefInstance.deftxt.Text)
        Assert.Equal(IO.Path.Combine(ordner, "daten.txt"), MainForm.DefInstance.dattxt.Text)
        Assert.Equal(3, var)
        Assert.Equal(1, sprung)
        ' The rule 1,0,2,2,k loads as source 1, value 0 and range 2 to 2, and the missing target k
        ' is stored as -(10^308).
        Assert.Equal({1.0, 0.0, 2.0, 2.0, -(10 ^ 308)}, {s_mat(1, 1), s_mat(2, 1), s_mat(3, 1), s_mat(4, 1), s_mat(5, 1)})
    End Sub

    <Fact>
    Public Sub RefusesBrokenDefinitionsAndAcceptsANewName()
        Dim ordner = Benutzer.NeuerOrdner()
        ' The unreadable count "drei" resets var to 0; below, the "s" block and a count of 3 with
        ' no variable lines give a structure error.
        Assert.Equal("Fehler in vorhandener Definitionsdatei. Variablenanzahl auf null zurückgesetzt!", Waehle(Definition(ordner, "drei" & vbLf)).Last())
        Assert.Equal(0, var)
        Assert.Equal("Fehler in Dateistruktur!", Waehle(Definition(ordner, "s" & vbLf & "1" & vbLf & "1,0,2,2,k" & vbLf & "3" & vbLf)).Last())
        Dim neu = IO.Path.Combine(ordner, "neu.em1")
        ' A name with no file brings only the open dialog, becomes the definition file and clears
        ' the data file.
        Assert.Single(Waehle(neu))
        Assert.Equal(neu, MainForm.DefInstance.deftxt.Text)
        Assert.Equal("", MainForm.DefInstance.dattxt.Text)
        ' A good definition opens after the broken ones.
        Waehle(Definition(ordner))
        Assert.Equal(3, var)
    End Sub

    <Fact>
    Public Sub ChoosesTheDataFile()
        Dim daten = IO.Path.Combine(Benutzer.NeuerOrdner(), "neu.txt")
        Dim start = MainForm.DefInstance
        start.Show()
        Benutzer.Beantworte(Sub() start.datbut.PerformClick(), daten)
        Assert.Equal(daten, datendatei)
        Assert.Equal(daten, start.dattxt.Text)
    End Sub

    <Fact>
    Public Sub VariablesOpenOnlyWithBothFiles()
        Dim ordner = Benutzer.NeuerOrdner()
        Dim start = MainForm.DefInstance
        start.Show()
        ' datei is cleared by hand because module state survives from earlier tests.
        datei = ""
        Assert.Equal({"Keine Definitionsdatei angegeben!"}, Benutzer.Beantworte(Sub() start.go.PerformClick()))
        Waehle(IO.Path.Combine(ordner, "neu.em1"))
        Assert.Equal({"keine Datendatei angegeben!"}, Benutzer.Beantworte(Sub() start.go.PerformClick()))
        Benutzer.Beantworte(Sub() start.datbut.PerformClick(), IO.Path.Combine(ordner, "neu.txt"))
        ' With both files chosen, go hides the start window and opens Form1 with one blank
        ' variable.
        start.go.PerformClick()
        Assert.False(start.Visible)
        Dim f = Form1.DefInstance
        Assert.True(f.Visible)
        Assert.Equal("1", f.nummer.Text)
        Assert.Equal("", f.label.Text)
        Assert.Equal(IO.Path.Combine(ordner, "neu.txt"), f.datdat.Text)
    End Sub

    <Fact>
    Public Sub AboutBoxOpensFromBothWindows()
        Dim f = Oeffne(Definition(Benutzer.NeuerOrdner()))
        MainForm.DefInstance.ueber.PerformClick()
        Assert.True(Form2.DefInstance.Visible)
        Form2.DefInstance.ok.PerformClick()
        ' OK closes the box, so DefInstance gives a box that is not visible, and Form1's ueber
        ' shows one again.
        Assert.True(Form2.DefInstance.Visible = False)
        f.ueber.PerformClick()
        Assert.True(Form2.DefInstance.Visible)
    End Sub
End Class
