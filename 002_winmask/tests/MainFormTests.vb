Public Class MainFormTests
    Public Shared Function Definition(ordner As String, Optional inhalt As String = Nothing) As String
        Dim datei = IO.Path.Combine(ordner, "maske.em1")
        IO.File.WriteAllText(datei, If(inhalt, IO.Path.Combine(ordner, "daten.txt") & vbLf & "s" & vbLf & "1" & vbLf & "1,0,2,2,k" & vbLf & "s" & vbLf & "3" & vbLf &
            "1,""raucher"",1,0,1,""Raucher? 0=nein 1=ja"",0" & vbLf & "2,""zigaretten"",3,0,200,""Zigaretten pro Tag"",0" & vbLf & "3,""name"",10,0,0,""Name"",2" & vbLf))
        Return datei
    End Function

    <Fact>
    Public Sub OpensADefinitionAndShowsItsDataFile()
        Dim ordner = Dialoge.NeuerOrdner()
        Dim maske = Definition(ordner)
        Dim start = MainForm.DefInstance
        start.Show()
        Dim texte = Dialoge.Beantworte(Sub() start.Defbut.PerformClick(), maske)
        Assert.Equal(maske, start.deftxt.Text)
        Assert.Equal(IO.Path.Combine(ordner, "daten.txt"), start.dattxt.Text)
        Assert.Equal(3, var)
        Assert.Equal(1, sprung)
        Assert.Equal(2, s_mat(3, 1))
        Assert.Equal(-(10 ^ 308), s_mat(5, 1))
    End Sub
End Class
