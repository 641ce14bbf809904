''' <summary>
''' Tests the two exports on Form1's menu: the Almo program file and the semicolon-separated CSV
''' file. Each test gets its own temporary folder holding the standard definition maske.em1, whose
''' data file is daten.txt in that folder. Benutzer.Beantworte answers the file and message dialogs
''' in order and returns their texts. Csv runs the whole CSV path: it writes the records, opens the
''' definition, names the target, checks Form5's radio buttons by name, presses com_ex and appends
''' the written lines to the dialog texts. Dispose closes every window so the shared DefInstance
''' forms start over.
''' </summary>
Public Class ExportTests
    Implements IDisposable

    Private ordner As String = Benutzer.NeuerOrdner()
    Private maske As String = MainFormTests.Definition(ordner)
    Private daten As String = IO.Path.Combine(ordner, "daten.txt")

    Public Sub Dispose() Implements IDisposable.Dispose
        Benutzer.SchliesseAlle()
    End Sub

    <Fact>
    Public Sub WritesTheAlmoProgram()
        Dim f = MainFormTests.Oeffne(maske)
        Dim prog = IO.Path.Combine(ordner, "prog")
        ' The first answer is typed into the save dialog and the second closes the success
        ' message, so the last text seen is that message.
        Dim texte = Benutzer.Beantworte(Sub() f.almo.PerformClick(), prog & ".alm", "OK")
        Assert.StartsWith("Almo Programm erfolgreich angelegt.", texte.Last())
        ' The data file path goes into the Lese line and the base name prog is reused for the
        ' .dir, .ink and .nub files; the text variable V3 is left out of Quantitative_V and gets
        ' ZV_laenge 1*239.
        Assert.Equal({"Vereinbare V=23;", "ZVlaenge=239;", "anfang", "N1=raucher;", "N2=zigaretten;", "N3=name;", "p=5;",
            "Quantitative_V=V1:2;", "Ende_Programmparameter", "", "Zeichenvariable=V3;",
            "-Lese V1:3 aus datei1'" & daten & "' format frei leerzu ende;", "gp", "",
            "Ganzzahlvariable 1 Byte= V1;", "Ganzzahlvariable 2 Byte= V2;", "ZV_laenge V3=1*239;",
            "schreibe v1:3 in Datei2 '" & prog & ".dir' format direkt;", "zu lese", "ende", "",
            "anfang", "p=6;", "Variable=V1:3;", "Option8=Datei1'" & prog & ".ink';", "Option1=1;", "ep", "gp", "ende", "",
            "anfang", "schreibe NUB in datei1'" & prog & ".nub';", "ende"}, IO.File.ReadAllLines(prog & ".alm"))
        IO.File.Delete(prog & ".alm")
        ' Cancel in the save dialog makes "Save As" the only dialog seen, and no program file is
        ' written.
        Assert.Equal({"Save As"}, Benutzer.Beantworte(Sub() f.almo.PerformClick(), "Cancel"))
        Assert.False(IO.File.Exists(prog & ".alm"))
    End Sub

    <Fact>
    Public Sub GroupsAlmoVariablesByTypeAndSize()
        ' Five variables: 2-byte integer, text, 4-byte integer, decimal, 1-byte integer.
        MainFormTests.Definition(ordner, "5" & vbLf & "1,""a"",3,0,300,"""",0" & vbLf & "2,""b"",5,0,0,"""",2" & vbLf &
            "3,""c"",6,0,100000,"""",0" & vbLf & "4,""d"",4,0,9.5,"""",1" & vbLf & "5,""e"",1,0,9,"""",0" & vbLf)
        ' Definition overwrites the maske.em1 that the field initializer wrote, and this rest has
        ' no "s" block, so the five variables load without jump rules.
        Dim f = MainFormTests.Oeffne(maske)
        Dim prog = IO.Path.Combine(ordner, "prog.alm")
        Benutzer.Beantworte(Sub() f.almo.PerformClick(), prog, "OK")
        Dim zeilen = IO.File.ReadAllLines(prog)
        ' V2 is the text variable, so the quantitative list is V1 followed by the range V3 to V5.
        Assert.Contains("Quantitative_V=V1,V3:5;", zeilen)
        Assert.Contains("Ganzzahlvariable 1 Byte= V5;", zeilen)
        Assert.Contains("Ganzzahlvariable 2 Byte= V1;", zeilen)
        Assert.Contains("Ganzzahlvariable 4 Byte= V3;", zeilen)
        Assert.Contains("Dezimalzahlvariable 4 Byte= V4;", zeilen)
        Assert.Contains("Zeichenvariable=V2;", zeilen)
    End Sub

    <Fact>
    Public Sub CountsEveryTextVariableForAlmo()
        MainFormTests.Definition(ordner, "21" & vbLf & String.Concat(Enumerable.Range(1, 21).Select(Function(i) i & ",""t" & i & """,5,0,0,"""",2" & vbLf)))
        Dim f = MainFormTests.Oeffne(maske)
        Dim prog = IO.Path.Combine(ordner, "prog.alm")
        Benutzer.Beantworte(Sub() f.almo.PerformClick(), prog, "OK")
        ' With 21 text variables of type 2, the count written before *239 is 21.
        Assert.Contains("21=21*239;", IO.File.ReadAllLines(prog))
    End Sub

    ''' <summary>Exports the records with the header and missing-value choices named, as Form1's menu opens the export.</summary>
    Private Function Csv(ueberschrift As String, fehlend As String, ParamArray datensaetze As String()) As List(Of String)
        ' Csv runs several times within one test, and each call opens the definition again through
        ' the shared forms, so old windows go first.
        Benutzer.SchliesseAlle()
        IO.File.WriteAllLines(daten, datensaetze)
        Dim f = MainFormTests.Oeffne(maske)
        Dim ziel = IO.Path.Combine(ordner, "daten.csv")
        ' Deleting the target first means the Exists check below only finds a file that this
        ' export wrote; a refused export returns just its dialog texts.
        IO.File.Delete(ziel)
        ' OK closes the hint message box, then the target path is typed into the file dialog.
        Dim texte = Benutzer.Beantworte(Sub() f.excel.PerformClick(), "OK", ziel)
        Assert.Equal("bitte Excel .csv-File angeben.", texte.First())
        Dim export = Form5.DefInstance
        ' Without a header choice only lab_none is checked, otherwise lab_yes plus the header
        ' kind; mis_empty is used unless a missing-value choice is named. For example,
        ' Csv(Nothing, "mis_kw") checks lab_none and mis_kw, and the Nothing entry drops out.
        For Each knopf In {If(ueberschrift Is Nothing, "lab_none", "lab_yes"), ueberschrift, If(fehlend, "mis_empty")}.Where(Function(k) k IsNot Nothing)
            ' CallByName fetches the member by its name, so every name must match a RadioButton
            ' member of Form5 exactly.
            CType(CallByName(export, knopf, CallType.Get), RadioButton).Checked = True
        Next
        texte = Benutzer.Beantworte(Sub() export.com_ex.PerformClick(), "OK")
        If IO.File.Exists(ziel) Then texte.AddRange(IO.File.ReadAllLines(ziel))
        Return texte
    End Function

    <Fact>
    Public Sub ExportsCsvWithEachHeader()
        Dim ziel = IO.Path.Combine(ordner, "daten.csv")
        ' The empty middle record writes no line, and with mis_kw the value kw is kept and quoted
        ' like any other value.
        Assert.Equal({"Excel File als " & ziel & " erfolgreich erstellt.", "V1 raucher;V2 zigaretten;V3 name", """1"";""20"";""Hans""", """0"";""kw"";""Otto"""},
                     Csv("lab_comb", "mis_kw", "1 20 'Hans'", "", "0 kw 'Otto'"))
        ' With mis_empty, kw becomes an unquoted blank field while the blank text ' ' stays a
        ' quoted space; Skip(1) drops the success message.
        Assert.Equal({"V1;V2;V3", """0""; ;"" """}, Csv("lab_number", Nothing, "0 kw ' '").Skip(1))
        Assert.Equal({"raucher;zigaretten;name", """1"";""7"";""Ina"""}, Csv("lab_name", Nothing, "1 7 'Ina'").Skip(1))
        Assert.Equal({"""1"";""7"";""Ina"""}, Csv(Nothing, Nothing, "1 7 'Ina'").Skip(1))
        ' The short record "0" fills its missing number field with kw and its missing text field
        ' with an empty quoted string.
        Assert.Equal({"""1"";""20"";""Hans""", """0"";""kw"";"""""}, Csv(Nothing, "mis_kw", "1 20 'Hans'", "0").Skip(1))
    End Sub

    <Fact>
    Public Sub RefusesABrokenDataLine()
        ' Both a character after the closing quote and a fourth field in a three-variable
        ' definition stop the export with a structure error as the first message.
        Assert.Equal("Fehler in der Datenstruktur!", Csv(Nothing, Nothing, "1 20 'Hans'x").First())
        Assert.Equal("Fehler in der Datenstruktur!", Csv(Nothing, Nothing, "1 20 'Hans' 4").First())
    End Sub
End Class
