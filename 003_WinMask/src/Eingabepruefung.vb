''' <summary>
''' Key and text checks of the number fields, shared by the definition and the data-entry program.
''' </summary>
Module Eingabepruefung

  'zulässige Zeichenprüfung bei ganzen Zahlen
  Public Function digit(ByRef k As Integer) As Boolean
    ' Allowed are backspace (8), minus (45) and the digits 48 to 57. All other codes are refused.
    Select Case k
      Case 8, 45 ' backspace und minus erlaubt
      Case Is < 48, Is > 57
        Return False
    End Select
    Return True
  End Function

  'zulässige Zeichenprüfung bei Fliesskommazahlen
  Public Function fdigit(ByRef k As Integer) As Boolean
    ' The same as digit plus the point (46). A typed comma arrives here already turned into 46.
    Select Case k
      Case 8, 45, 46 ' backspace, minus und punkt erlaubt
      Case Is < 48, Is > 57
        Return False
    End Select
    Return True
  End Function

  'komma entfernen und durch . ersetzen
  Public Function komma(ByRef s1 As String) As String
    Dim s2 As String = ""
    Dim l As Integer
    Dim builder As New System.Text.StringBuilder
    l = s1.Length
    For i As Integer = 1 To l
      s2 = Mid(s1, i, 1)
      ' Every comma becomes a point. For example, "3,5" gives "3.5", and "12" stays "12".
      If s2 = "," Then s2 = "."
      builder.Append(s2)
    Next
    Return builder.ToString
  End Function
End Module
