''' <summary>
''' The definition that all forms share: the variables, their jump rules and the two file names.
''' Every per-variable array runs from 1 to var; index 0 stays unused.
''' </summary>
Module Module1
    Public var As Double 'anzahl der variablen
    Public pos As Integer 'angezeigte variable
    Public sprung As Integer 'anzahl der sprunganweisungen
    Public s_mat(,) As Double 'sprunganweisungen, spalte je regel
    Public laen() As Integer 'breite
    Public lbl() As String 'name
    Public u() As Double 'untergrenze
    Public o() As Double 'obergrenze
    Public an() As String 'anweisung
    Public dez() As Boolean 'dezimalzahl
    Public stringvar() As Boolean 'zeichenvariable
    Public datei As String = "" 'definitionsdatei
    Public datendatei As String = ""
End Module
