''' <summary>
''' Tests the SPSS .sav export that Form1 starts through Form4, reading the file back with the
''' readstat and extract_metadata programs. Exportiere writes a four-variable definition (integer,
''' decimal with the given name, text, integer) and the records. It names the target, checks one
''' Form4 radio button by its name and presses weiter. Gelesen runs both programs and returns the
''' CSV lines, then the metadata lines that hold a "name" entry. The last test checks that setting
''' CommonDialog's Action writes a trace line.
''' </summary>
Public Class SpssTests
    Implements IDisposable

    Private ordner As String = Benutzer.NeuerOrdner()
    Private sav As String = IO.Path.Combine(ordner, "daten.sav")

    Public Sub Dispose() Implements IDisposable.Dispose
        Benutzer.SchliesseAlle()
    End Sub

    ''' <summary>
    ''' Exports the records of a definition with an integer, a decimal, a text and a second
    ''' integer variable (the second one named as given) through Form1's menu, with the naming
    ''' choice given, and returns what the dialogs said.
    ''' </summary>
    Private Function Exportiere(wahl As String, zweiterName As String, antworten As String(), ParamArray datensaetze As String()) As List(Of String)
        Dim maske = MainFormTests.Definition(ordner, "4" & vbLf & "1,""raucher"",1,0,1,""Raucher"",0" & vbLf &
            "2,""" & zweiterName & """,5,0,200,""Gewicht"",1" & vbLf & "3,""name"",10,0,0,""Name"",2" & vbLf & "4,""zigaretten"",3,0,200,"""",0" & vbLf)
        IO.File.WriteAllLines(IO.Path.Combine(ordner, "daten.txt"), datensaetze)
        Dim f = MainFormTests.Oeffne(maske)
        ' OK closes the hint message, and the sav path answers the save dialog.
        Assert.Equal({"bitte SPSS .sav-File angeben.", "Save As"}, Benutzer.Beantworte(Sub() f.spss.PerformClick(), "OK", sav))
        Dim export = Form4.DefInstance
        ' wahl names the Form4 radio member, one of no_opt, nam_opt or lab_opt.
        CType(CallByName(export, wahl, CallType.Get), RadioButton).Checked = True
        Return Benutzer.Beantworte(Sub() export.weiter.PerformClick(), antworten)
    End Function

    ''' <summary>What readstat reads back from the .sav file: the CSV lines, then the variables' metadata.</summary>
    Private Function Gelesen() As String()
        Dim csv = IO.Path.Combine(ordner, "gelesen.csv")
        Dim json = IO.Path.Combine(ordner, "gelesen.json")
        ' Waiting for each program to exit makes sure its output file is complete before it is
        ' read.
        Process.Start("readstat", """" & sav & """ """ & csv & """").WaitForExit()
        Process.Start("extract_metadata", """" & sav & """ """ & json & """").WaitForExit()
        ' One metadata line per variable contains "name":, so Take(5) gets the header, two records
        ' and the first two variables.
        Return IO.File.ReadAllLines(csv).Concat(IO.File.ReadAllLines(json).Where(Function(z) z.Contains("""name"":"))).ToArray()
    End Function

    <Theory>
    <InlineData("no_opt", """V1"",""V2"",""V3"",""V4""", "", "")>
    <InlineData("nam_opt", """raucher"",""gewicht"",""name"",""zigaretten""", "", "")>
    <InlineData("lab_opt", """V1"",""V2"",""V3"",""V4""", ", ""label"": ""raucher""", ", ""label"": ""gewicht""")>
    Public Sub ExportsUnderEachNamingChoice(wahl As String, namen As String, label1 As String, label2 As String)
        ' kw reads back as an empty cell and the blank text ' ' as an empty string, and numbers
        ' come back with six decimals; lab_opt keeps the V names and uses the variable names as
        ' labels.
        Assert.Equal({"Spss-file als " & sav & " erfolgreich angelegt."}, Exportiere(wahl, "gewicht", {"OK"}, "1 72.5 'Hans' 20", "0 kw ' ' kw"))
        ' The quotes are stripped to get the plain names for the metadata lines.
        Dim name = namen.Split(","c).Select(Function(n) n.Trim(""""c)).ToArray()
        Assert.Equal({namen, "1.000000,72.500000,""Hans"",20.000000", "0.000000,,"""",",
            "{""type"": ""NUMERIC"", ""name"": """ & name(0) & """, ""format"": ""NUMBER"", ""decimals"": 2" & label1 & "},",
            "{""type"": ""NUMERIC"", ""name"": """ & name(1) & """, ""format"": ""NUMBER"", ""decimals"": 2" & label2 & "},"}, Gelesen().Take(5))
    End Sub

    <Fact>
    Public Sub FallsBackToTheNumberForARefusedName()
        ' "mein gewicht" contains a space, so only V2 falls back to its number; the short record
        ' "0 5" leaves its text and last fields empty.
        Assert.Equal({"Für mindestens eine Variable war der vorhandene Variablenname nicht SPSS-kompartibel. Es wurde statt dessen die Variablennummer als Name verwendet!",
                      "Spss-file als " & sav & " erfolgreich angelegt."}, Exportiere("nam_opt", "mein gewicht", {"OK", "OK"}, "1 72.5 'Hans' 20", "0 5"))
        Assert.Equal({"""raucher"",""V2"",""name"",""zigaretten""", "1.000000,72.500000,""Hans"",20.000000", "0.000000,5.000000,"""","}, Gelesen().Take(3))
    End Sub

    <Fact>
    Public Sub StopsAtALineWithTooManyFields()
        ' Five fields for four variables stop the export with a general error.
        Assert.Equal({"Fehler aufgetreten!"}, Exportiere("no_opt", "gewicht", {"OK"}, "1 72.5 'Hans' 20 5"))
    End Sub

    <Fact>
    Public Sub CommonDialogActionReportsItsElement()
        Dim bericht As New IO.StringWriter()
        Dim zuhoerer As New TextWriterTraceListener(bericht)
        Trace.Listeners.Add(zuhoerer)
        ' The listener is removed right after the call so that it does not stay on the global
        ' Trace listeners for later tests.
        UpgradeSolution1Support.UpgradeStubs.MSComDlg_CommonDialog.setAction(Nothing, 1)
        Trace.Listeners.Remove(zuhoerer)
        Assert.Contains("MSComDlg.CommonDialog.Action", bericht.ToString())
    End Sub
End Class
