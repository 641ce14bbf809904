''' <summary>
''' Tests that drive Form1 as a user would, each on its own folder holding a mask file and the data
''' file that the mask names on its first line. Starte seeds the data file, writes the mask and
''' builds Form1 while Beantworte answers the opening prompt with the mask path. Each test then
''' types, clicks and answers dialogs in order, and checks the form through Zeigt, the counters and
''' the lines of the data file. Dispose closes all windows after every test.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets a new folder, so no test sees another's mask or data file.
    ''' </summary>
    Private ordner As String = Benutzer.NeuerOrdner()
    Private daten As String = IO.Path.Combine(ordner, "daten.txt")

    ''' <summary>
    ''' Runs after each test; ShowsTheDataAsATable finds its preview with Single(), so no preview
    ''' window from an earlier test may still be open.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Benutzer.SchliesseAlle()
    End Sub

    ''' <summary>Writes the mask of ../shared/JOBS.md, with the line ends that the definition program saves: raucher (0..1), zigaretten (0..200, skipped and missing when raucher is 0), name (text of 10).</summary>
    Private Function Maske(Optional inhalt As String = Nothing) As String
        Dim datei = IO.Path.Combine(ordner, "maske.em1")
        ' The text is built with LF and every LF then becomes CRLF, including in a mask passed in
        ' as inhalt. Under rule 1,0,2,2,k, a 0 for variable 1 skips variable 2 and stores kw for
        ' it, as EntersAndAppendsRecordsWithTheJumpRule shows.
        IO.File.WriteAllText(datei, If(inhalt, daten & vbLf & "s" & vbLf & "1" & vbLf & "1,0,2,2,k" & vbLf & "s" & vbLf & "3" & vbLf &
            "1,""raucher"",1,0,1,""Raucher? 0=nein 1=ja"",0" & vbLf & "2,""zigaretten"",3,0,200,""Zigaretten pro Tag"",0" & vbLf & "3,""name"",10,0,0,""Name"",2" & vbLf).Replace(vbLf, vbCrLf))
        Return datei
    End Function

    ''' <summary>Starts the program on the mask, with these records in its data file.</summary>
    Private Function Starte(ParamArray datensaetze As String()) As Form1
        ' With no records this writes an empty file, and a record "" stays an empty line.
        IO.File.WriteAllLines(daten, datensaetze)
        Dim maskendatei = Maske()
        Dim f As Form1 = Nothing
        Benutzer.Beantworte(Sub() f = New Form1(), maskendatei)
        Return f
    End Function

    ''' <summary>The shown variable and its input, then the three before it, most recent first.</summary>
    Private Shared Function Zeigt(f As Form1) As String
        ' Numeric variables take their input in eingab and text variables in Texteingabe, so the
        ' visible one is read.
        Dim eingabe = If(f.Texteingabe.Visible, f.Texteingabe.Text, f.eingab.Text)
        Return String.Join("|", f.varnum.Text, f.lab.Text, eingabe, f.vbuff1.Text, f.tbuff1.Text, f.vbuff2.Text, f.tbuff2.Text)
    End Function

    <Fact>
    Public Sub ReadsTheMaskAndCountsTheRecords()
        ' Three lines give a count of 2 because the empty line is not counted.
        Dim f = Starte("1 20 'Hans'", "", "0 kw 'Otto'")
        Assert.Equal("2", f.anzahl.Text.Trim())
        Assert.Equal(daten, f.DataFile.Text)
        Assert.Equal("1|raucher|||||", Zeigt(f))
        Assert.Equal("Raucher? 0=nein 1=ja", f.anweisung.Text)
    End Sub

    <Fact>
    Public Sub RefusesAMaskThatCannotBeRead()
        Dim f As Form1 = Nothing
        ' Declares three variables but gives only two, the second cut short after its name.
        Dim maskendatei = Maske(daten & vbLf & "3" & vbLf & "1,""raucher"",1,0,1,""Raucher"",0" & vbLf & "2,""zigaretten""" & vbLf)
        Assert.Equal({"Open", "Datei kann nicht geöffnet werden"}, Benutzer.Beantworte(Sub() f = New Form1(), maskendatei))
        ' A child control reports Visible only once its form is shown.
        f.Show()
        Assert.True(f.ErrorMessage.Visible)
        Assert.False(f.eingab.Visible)
        Assert.Equal("Keine gültigen Maskeninformationen vorhanden", f.ErrorMessage.Text)
    End Sub

    <Fact>
    Public Sub EntersAndAppendsRecordsWithTheJumpRule()
        Dim f = Starte("1 20 'Hans'")
        ' A single digit fills the width-1 field and moves on without Enter; the 20 of width 3
        ' needs Enter.
        Benutzer.Tippe(f.eingab, "1")
        Assert.Equal("2|zigaretten||1|1||", Zeigt(f))
        Benutzer.Tippe(f.eingab, "20" & vbCr)
        Assert.Equal("3|name||2|20|1|1", Zeigt(f))
        Assert.Equal({"Datensatz speichern?"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.Texteingabe, "Ina" & vbCr), "Yes"))
        Assert.Equal("1|raucher|||||", Zeigt(f))
        ' Under the jump rule a 0 goes straight to name, and zigaretten is buffered as kw.
        Benutzer.Tippe(f.eingab, "0")
        Assert.Equal("3|name||2|kw|1|0", Zeigt(f))
        ' Enter on an empty name stores a single quoted space.
        Benutzer.Beantworte(Sub() Benutzer.Tippe(f.Texteingabe, vbCr), "Yes")
        Assert.Equal({"1 20 'Hans'", "1 20 'Ina'", "0 kw ' '"}, IO.File.ReadAllLines(daten))
        Assert.Equal("3", f.anzahl.Text.Trim())
        ' Three records in the file, two of them entered in this session.
        Assert.Equal("2", f.akt_anz.Text.Trim())
    End Sub

    <Fact>
    Public Sub AsksOnceWhenARuleFillsTheLastVariable()
        IO.File.WriteAllText(daten, "")
        Dim maskendatei = Maske()
        ' Widening the rule to variables 2 through 3 means a 0 fills every variable, so the save
        ' question comes without any input to name.
        IO.File.WriteAllText(maskendatei, IO.File.ReadAllText(maskendatei).Replace("1,0,2,2,k", "1,0,2,3,k"))
        Dim f As Form1 = Nothing
        Benutzer.Beantworte(Sub() f = New Form1(), maskendatei)
        Assert.Equal({"Datensatz speichern?"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.eingab, "0"), "No"))
        Assert.Equal("3|name||2|kw|1|0", Zeigt(f))
        ' Answering No saves nothing and leaves the form on name with the filled values.
        Assert.Empty(IO.File.ReadAllLines(daten))
    End Sub

    <Fact>
    Public Sub ChecksTypedValues()
        Dim f = Starte()
        Assert.Equal({"Wert ausserhalb Ober- oder Untergrenze (0 / 1)"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.eingab, "5")))
        Assert.Equal("1|raucher|||||", Zeigt(f))
        Benutzer.Tippe(f.eingab, "1")
        ' The letter and the comma are each refused, one message per key; the minus sign is let
        ' through and only the range check on Enter refuses -5.
        Assert.Equal({"Eingabefehler", "Eingabefehler"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.eingab, "a,")))
        Assert.Equal({"Wert ausserhalb Ober- oder Untergrenze (0 / 200)"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.eingab, "-5" & vbCr)))
        ' An empty Enter on zigaretten stores kw, as the buffer shows.
        Benutzer.Tippe(f.eingab, vbCr)
        Assert.Equal("3|name||2|kw|1|1", Zeigt(f))
        ' The quote and the double quote are each refused, so only Otto stays.
        Assert.Equal({"Zeichen nicht erlaubt!", "Zeichen nicht erlaubt!"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.Texteingabe, "O'""tto")))
        Assert.Equal("Otto", f.Texteingabe.Text)
        ' Otto plus 123456 reaches the width of 10, and only the x beyond it is refused.
        Assert.Equal({"Maximale Textlänge überschritten"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.Texteingabe, "123456x")))
        Assert.Equal("Otto123456", f.Texteingabe.Text)
    End Sub

    <Fact>
    Public Sub MovesAsTheButtonsSay()
        Dim f = Starte()
        Benutzer.Tippe(f.eingab, "0")
        Assert.Equal("3", f.varnum.Text)
        ' Going back from name passes over the skipped zigaretten to raucher and shows its 0.
        f.zurueck.PerformClick()
        Assert.Equal("1|raucher|0||||", Zeigt(f))
        f.vorwaerts.PerformClick()
        Assert.Equal("3", f.varnum.Text)
        f.erster.PerformClick()
        f.eingab.Text = "1"
        ' Moving forward takes the 1 set in the field, so the jump rule no longer applies and
        ' zigaretten comes next.
        f.vorwaerts.PerformClick()
        Assert.Equal("2|zigaretten||1|1||", Zeigt(f))
        f.letzer.PerformClick()
        Assert.Equal("3", f.varnum.Text)
        f.erster.PerformClick()
        ' From raucher this goes to zigaretten, the variable still without a value.
        f.zu_leer.PerformClick()
        Assert.Equal("2", f.varnum.Text)
        f.eingab.Text = "300"
        ' An out-of-range value blocks moving forward and the form stays on variable 2.
        Assert.Equal({"Wert ausserhalb Ober- oder Untergrenze (0 / 200)"}, Benutzer.Beantworte(Sub() f.vorwaerts.PerformClick()))
        Assert.Equal("2", f.varnum.Text)
    End Sub

    <Fact>
    Public Sub SavesFromAnEarlierVariable()
        Dim f = Starte()
        Benutzer.Tippe(f.eingab, "1")
        f.eingab.Text = "7"
        ' Saving from zigaretten takes the untyped-through 7 and stores a blank name, then starts
        ' over at variable 1.
        Assert.Equal({"Datensatz speichern?"}, Benutzer.Beantworte(Sub() f.save.PerformClick(), "Yes"))
        Assert.Equal({"1 7 ' '"}, IO.File.ReadAllLines(daten))
        Assert.Equal("1", f.varnum.Text)
    End Sub

    <Fact>
    Public Sub EditsASavedRecord()
        Dim f = Starte("1 20 'Hans'", "", "0 kw 'Otto'", "1 3 'Ina'")
        f.ein.PerformClick()
        ' Edit mode shows its navigation buttons; the empty line is not a record, so the file
        ' holds three.
        Assert.True(f.f_go.Visible)
        f.f_back.PerformClick()
        Assert.Equal("3", f.edpos.Text)
        Assert.Equal("1|raucher|1||||", Zeigt(f))
        f.f_back.PerformClick()
        Assert.Equal("1|raucher|0||||", Zeigt(f))
        f.f_forw.PerformClick()
        Assert.Equal("3", f.edpos.Text)
        ' Record numbers outside 1 to 3 are refused.
        Assert.Equal({"zu Datensatz springen", "Sprung zu Datensatz nicht möglich!"}, Benutzer.Beantworte(Sub() f.f_go.PerformClick(), "0", "OK"))
        Assert.Equal({"zu Datensatz springen", "Sprung zu Datensatz nicht möglich!"}, Benutzer.Beantworte(Sub() f.f_go.PerformClick(), "4", "OK"))
        Benutzer.Beantworte(Sub() f.f_go.PerformClick(), "2")
        Assert.Equal("2", f.edpos.Text)
        Benutzer.Tippe(f.eingab, "1")
        Benutzer.Tippe(f.eingab, "21" & vbCr)
        Assert.Equal({"Datensatz speichern?"}, Benutzer.Beantworte(Sub() Benutzer.Tippe(f.Texteingabe, "Hanna" & vbCr), "Yes"))
        ' The edited record replaces Otto's line in place and the empty line stays.
        Assert.Equal({"1 20 'Hans'", "", "1 21 'Hanna'", "1 3 'Ina'"}, IO.File.ReadAllLines(daten))
        Assert.False(f.f_go.Visible)
        f.ein.PerformClick()
        Benutzer.Beantworte(Sub() f.f_go.PerformClick(), "2")
        ' Answering No keeps edit mode; Yes leaves it and clears the record number.
        Assert.Equal({"Editiermodus ohne speichern verlassen?"}, Benutzer.Beantworte(Sub() f.aus.PerformClick(), "No"))
        Assert.True(f.f_go.Visible)
        Benutzer.Beantworte(Sub() f.aus.PerformClick(), "Yes")
        Assert.False(f.f_go.Visible)
        Assert.Equal("", f.edpos.Text)
    End Sub

    <Fact>
    Public Sub KeepsTheDecimalsOfALoadedValueUnderACommaCulture()
        Dim kultur = Threading.Thread.CurrentThread.CurrentCulture
        ' A comma-decimal culture checks that 72.5 read from the file is written back with its
        ' point and decimals; the old culture is restored in Finally for the other tests.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            IO.File.WriteAllLines(daten, {"72.5"})
            Dim maskendatei = Maske(daten & vbLf & "1" & vbLf & "1,""gewicht"",5,0,200,""Gewicht"",1" & vbLf)
            Dim f As Form1 = Nothing
            Benutzer.Beantworte(Sub() f = New Form1(), maskendatei)
            f.ein.PerformClick()
            Benutzer.Beantworte(Sub() f.f_go.PerformClick(), "1")
            Benutzer.Beantworte(Sub() Benutzer.Tippe(f.eingab, vbCr), "Yes")
            Assert.Equal({"72.5"}, IO.File.ReadAllLines(daten))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = kultur
        End Try
    End Sub

    <Fact>
    Public Sub ShowsTheDataAsATable()
        Dim f = Starte("1 20 'Hans'", "0 kw ' '")
        f.file_show.PerformClick()
        Dim vorschau = Application.OpenForms.OfType(Of Vorschau).Single()
        Dim linie = New String("-"c, 22)
        ' Column widths follow header or field width: Nr. 3, V1 2, V2 3, V3 10, plus one bar each,
        ' giving the 22 dashes.
        Assert.Equal({"Nr.|V1| V2|        V3|", linie, "  1| 1| 20|      Hans|", linie, "  2| 0| kw|          |", linie},
                     vorschau.RtfData.Text.Replace(vbCr, "").Split(ChrW(10)))
        ' Showing the table leaves no other text file in the folder.
        Assert.Equal({daten}, IO.Directory.GetFiles(ordner, "*.txt"))
    End Sub

    <Fact>
    Public Sub QuittingOffersToSaveThenAsks()
        Dim f = Starte()
        Benutzer.Tippe(f.eingab, "1")
        ' The save question comes first; Yes stores raucher 1 with the empty zigaretten as kw, and
        ' No to quitting keeps the form open.
        Assert.Equal({"Datensatz speichern?", "Programm beenden?"}, Benutzer.Beantworte(Sub() f.raus.PerformClick(), "Yes", "No"))
        Assert.True(f.Visible)
        Assert.Equal({"1 kw ' '"}, IO.File.ReadAllLines(daten))
        Benutzer.Tippe(f.eingab, "0")
        ' No to saving and Yes to quitting disposes the form and leaves the file as it was.
        Assert.Equal({"Datensatz speichern?", "Programm beenden?"}, Benutzer.Beantworte(Sub() f.raus.PerformClick(), "No", "Yes"))
        Assert.True(f.IsDisposed)
        Assert.Equal({"1 kw ' '"}, IO.File.ReadAllLines(daten))
    End Sub

    <Fact>
    Public Sub ClosingTheWindowOffersToSave()
        Dim f = Starte()
        Benutzer.Tippe(f.eingab, "0")
        ' Closing the window with unsaved input asks to save as well.
        Assert.Equal({"Datensatz speichern?"}, Benutzer.Beantworte(Sub() f.Close(), "Yes"))
        Assert.Equal({"0 kw ' '"}, IO.File.ReadAllLines(daten))
    End Sub

    <Fact>
    Public Sub AboutBoxOpens()
        Dim f = Starte()
        ' The about button shows the default instance of Form2.
        f.ueber.PerformClick()
        Assert.True(Form2.DefInstance.Visible)
    End Sub
End Class
