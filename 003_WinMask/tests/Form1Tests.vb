Public Class Form1Tests
    Private ordner As String = Benutzer.NeuerOrdner()
    Private daten As String = IO.Path.Combine(ordner, "daten.txt")

    ''' <summary>The mask of ../shared/JOBS.md: raucher (0..1), zigaretten (0..200, skipped when raucher is 0), name (text of 10).</summary>
    Private Function Maske() As String
        Dim datei = IO.Path.Combine(ordner, "maske.em1")
        IO.File.WriteAllText(datei, daten & vbLf & "s" & vbLf & "1" & vbLf & "1,0,2,2,k" & vbLf & "s" & vbLf & "3" & vbLf &
            "1,""raucher"",1,0,1,""Raucher? 0=nein 1=ja"",0" & vbLf & "2,""zigaretten"",3,0,200,""Zigaretten pro Tag"",0" & vbLf & "3,""name"",10,0,0,""Name"",2" & vbLf)
        Return datei
    End Function

    Private Function Starte(ParamArray datensaetze As String()) As Form1
        IO.File.WriteAllLines(daten, datensaetze)
        Dim maskendatei = Maske()
        Dim f As Form1 = Nothing
        Benutzer.Beantworte(Sub() f = New Form1(), maskendatei)
        Return f
    End Function

    <Fact>
    Public Sub ReadsTheMaskAndCountsTheRecords()
        Dim f = Starte("1 20 'Hans'", "", "0 kw 'Otto'")
        Assert.Equal("2", f.anzahl.Text.Trim())
        Assert.Equal(daten, f.DataFile.Text)
        Assert.Equal("1", f.varnum.Text)
        Assert.Equal("raucher", f.lab.Text)
        Assert.Equal("Raucher? 0=nein 1=ja", f.anweisung.Text)
        f.Dispose()
    End Sub
End Class
