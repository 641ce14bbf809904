' Lets the user pick an SPSS .sav target and exports the program's data file into it through the
' spssio32 write calls. Creating the form runs Form_Load, which prompts for the path and puts it
' in file_text; the continue button then runs savexport and closes. savexport reads shared state
' not declared here: var as the variable count, stringvar and laen for type and string width, lbl
' for names or labels, and datendatei as the source text file. The SPSS calls follow a fixed
' order: open, set compression, define variables, commit header, fetch handles, write and commit
' each case, then close.
Imports UpgradeSolution1Support.SafeNative.spssio32

Friend Partial Class Form4
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As Form4
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns one shared form and builds a new one through CreateInstance when none exists or the
    ''' last one was disposed, so reopening after Close gives a fresh form and a fresh file prompt.
    ''' </summary>
    Public Shared Property DefInstance() As Form4
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set
            m_vb6FormDefInstance = Value
        End Set
    End Property


    ''' <summary>
    ''' Calls Form_Load itself right after construction, so the file prompt appears as soon as an
    ''' instance is created, before the form is shown.
    ''' </summary>
    Public Shared Function CreateInstance() As Form4
        Dim theInstance As Form4 = New Form4()
        theInstance.Form_Load()
        Return theInstance
    End Function
#End Region

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

    Private Sub Form_Load()
        file_text.Text = ChooseSavFile()
    End Sub

    Private Sub weiter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles weiter.Click
        savexport()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns FileName without checking the dialog result; any runtime error yields an empty
    ''' string, which savexport treats as a missing path.
    ''' </summary>
    Public Function ChooseSavFile() As String
        ChooseSavFile = String.Empty
        On Error GoTo err1
        MessageBox.Show("bitte SPSS .sav-File angeben.", "SPSS Datenfile", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        With CD4Save
            .Filter = "SPSS Data File (*.sav)|*.sav"
            .FilterIndex = 0
            .ShowDialog()
            ChooseSavFile = .FileName
        End With
        Exit Function
err1:
        Return ""
    End Function
    ''' <summary>
    ''' Writes one SPSS case per nonblank line of datendatei. Bad path, header or handle failures
    ''' jump to f1, later SPSS or parse failures to f0, runtime errors while reading to d0; each
    ''' closes the SPSS handle.
    ''' </summary>
    Private Sub savexport()
        Dim Cerr, Cout As Integer
        Dim z As String = ""
        Dim Zeichen, dateiname As String
        Dim Werte(var) As Double, Texte(var) As String, Variablennamen(var) As String
        Dim Keywerte(var) As Double
        Dim Namensfehler As Boolean = False
        Dim im_text As Boolean = False
        Dim textfeld As Boolean
        Dim speicher As String
        Dim spstr As String
        Dim c, x As Integer
        dateiname = file_text.Text
        'export nach spss
        If dateiname = "" Then GoTo f1
        Cerr = spssOpenWrite(dateiname, Cout)
        If Cerr <> 0 Then GoTo f1
        Cerr = spssSetCompression(Cout, 1)
        If Cerr <> 0 Then GoTo f1
        Dim i, j As Integer
        ' Both the plain and the label option use generated names V1, V2, and so on; a width of 0
        ' declares a numeric variable, laen gives the width of a string variable.
        If no_opt.Checked Or lab_opt.Checked Then
            For i = 1 To var
                spstr = "V" & i.ToString
                Variablennamen(i) = spstr
                If Not stringvar(i) Then
                    Cerr = spssSetVarName(Cout, spstr, 0)
                Else
                    Cerr = spssSetVarName(Cout, spstr, laen(i))
                End If
                If Cerr <> 0 Then GoTo f0
            Next i
        ElseIf nam_opt.Checked Then
            For j = 1 To var
                spstr = lbl(j).Trim
                'spssSetVarName interpredates space as end of variable name! so one blank name 'll make a serious failure
                If spstr = "" Then
                    Variablennamen(j) = "V" & j.ToString
                    Namensfehler = True
                Else
                    Variablennamen(j) = spstr
                End If
                If Not stringvar(j) Then
                    Cerr = spssSetVarName(Cout, Variablennamen(j), 0)
                Else
                    Cerr = spssSetVarName(Cout, Variablennamen(j), laen(j))
                End If
                ' If the library rejects the label as a name, the variable is redefined under its
                ' number and Namensfehler triggers a warning later; a second rejection aborts.
                If Cerr <> 0 Then
                    spstr = "V" & j.ToString
                    Variablennamen(j) = spstr
                    Namensfehler = True
                    If Not stringvar(j) Then
                        Cerr = spssSetVarName(Cout, spstr, 0)
                    Else
                        Cerr = spssSetVarName(Cout, spstr, laen(j))
                    End If
                    If Cerr <> 0 Then GoTo f0
                End If
            Next
        End If
        ' Labels are attached by the names just registered, so this must follow the naming loop
        ' and precede the header commit; a failing label only sets the warning flag.
        If lab_opt.Checked Then
            'einführung der variablenlabel
            For k As Integer = 1 To var
                spstr = lbl(k).Trim()
                If spstr <> "" Then
                    Cerr = spssSetVarLabel(Cout, Variablennamen(k), lbl(k))
                    If Cerr <> 0 Then Namensfehler = True
                End If
            Next k
        End If
        'dictionary schreiben
        If spssCommitHeader(Cout) <> 0 Then GoTo f1
        'ermitteln der Fileregisterschlüssel
        For d As Integer = 1 To var
            ' Handles exist only after spssCommitHeader; Keywerte(d) keeps the handle used for
            ' every value of variable d.
            Cerr = spssGetVarHandle(Cout, Variablennamen(d), Keywerte(d))
            If Cerr <> 0 Then GoTo f1
        Next
        'auslesen der Datenwerte aus winmaskdatei
        On Error GoTo d0
        ' File number 2 stays open through the loop, which is why each jump out of it closes the
        ' file first.
        FileOpen(2, datendatei, OpenMode.Input)
        Do While Not EOF(2)
            speicher = LineInput(2)
            If speicher <> "" Then
                c = 1
                ' Fields that a short line leaves out are missing.
                For y As Integer = 1 To var
                    ' -1.0E+308 marks a missing value; any numeric field still holding it at write
                    ' time becomes system-missing.
                    Werte(y) = -1.0E+308
                    Texte(y) = ""
                Next
                z = ""
                textfeld = False
                im_text = False
                For x = 1 To speicher.Length
                    Zeichen = Mid(speicher, x, 1)
                    ' A quote switches to text mode; outside it, spaces end a numeric field and
                    ' other characters collect in z.
                    If Zeichen = "'" Then textfeld = True
                    If Not textfeld Then
                        If Zeichen = " " Then
                            Werte(c) = Val(z)
                            z = ""
                            c = c + 1
                            ' A separator after the last variable means the line has too many
                            ' fields, which aborts the export.
                            If c > var Then
                                FileClose(2)
                                GoTo f0
                            End If
                        ElseIf Zeichen = "k" Or Zeichen = "w" Then
                            z = (-1.0E+308).ToString
                        Else
                            z = z & Zeichen
                        End If
                        ' The last field has no trailing space, so it is stored when the final
                        ' character is reached.
                        If x = speicher.Length Then
                            Werte(c) = Val(z)
                        End If
                    Else
                        If im_text Then
                            If Zeichen = "'" Then
                                Texte(c) = z
                                If x < speicher.Length Then
                                    c = c + 1
                                End If
                                im_text = False
                                If c > var Then
                                    FileClose(2)
                                    GoTo f0
                                End If
                            Else
                                z = z & Zeichen
                            End If
                        Else
                            If Zeichen = "'" Then
                                im_text = True
                            Else
                                If Zeichen = " " Then
                                    textfeld = False
                                    z = ""
                                Else
                                    ' After a closing quote only a space or another quote may
                                    ' follow; anything else counts as a malformed line.
                                    FileClose(2)
                                    GoTo f0
                                End If
                            End If
                        End If
                    End If
                Next
                ' String variables take Texte and numeric ones take Werte, so a field of the wrong
                ' kind is written as empty text or as system-missing.
                For y As Integer = 1 To var
                    If Not stringvar(y) Then
                        If Werte(y) <= -1.0E+308 Then
                            Cerr = spssSetValueNumeric(Cout, Keywerte(y), spssSysmisVal())
                        Else
                            Cerr = spssSetValueNumeric(Cout, Keywerte(y), Werte(y))
                        End If
                    Else
                        Cerr = spssSetValueChar(Cout, Keywerte(y), Texte(y))
                    End If
                    If Cerr <> 0 Then
                        FileClose(2)
                        GoTo f0
                    End If
                Next
                Cerr = spssCommitCaseRecord(Cout)
                If Cerr <> 0 Then
                    FileClose(2)
                    GoTo f0
                End If
            End If
        Loop
        FileClose(2)
        spssCloseWrite(Cout)
        If Namensfehler = True Then
            MessageBox.Show("Für mindestens eine Variable war der vorhandene Variablenname nicht SPSS-kompartibel. Es wurde statt dessen die Variablennummer als Name verwendet!", Application.ProductName)
        End If
        MessageBox.Show("Spss-file als " & dateiname & " erfolgreich angelegt.", Application.ProductName)
        Exit Sub

' Failures in variable definition, parsing or value writing end here; the partly written file is
' closed, not deleted.
f0:
        MessageBox.Show("Fehler aufgetreten!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        spssCloseWrite(Cout)
        Exit Sub

f1:
        MessageBox.Show("Fehler in Dateiangaben (SPSS-Datei kann nicht erstellt werden)!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        spssCloseWrite(Cout)
        Exit Sub

' Reached through On Error for any runtime error once reading starts, including a failed FileOpen.
d0:
        FileClose(2)
        MessageBox.Show("Fehler beim Öffnen der Datendatei!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        spssCloseWrite(Cout)
        Exit Sub
    End Sub

    Private Sub Form4_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

    End Sub
End Class
