' Exports the program's data file (datendatei) to a semicolon-separated .csv file that the user
' picks. When the form is built through CreateInstance, Form_Load asks for the target path right
' away via excel_sav and puts it in ex_file. The export button runs ex_export, which reads
' datendatei line by line and splits each line into numeric tokens and single-quoted text fields.
' For each non-empty line it writes one row of quoted, semicolon-joined values. The radio buttons
' decide whether a header row is written and how its labels are built, and mis_kw decides how
' missing numbers appear.
Option Strict Off
Option Explicit On
Partial Friend Class Form5
    Inherits System.Windows.Forms.Form
    Private visualControls() As String = New String() {"components", "ToolTipMain", "cd5Save", "lab_comb", "lab_name", "lab_number", "Frame3", "lab_yes", "lab_none", "Frame2", "Command2", "com_ex", "mis_empty", "mis_kw", "Label3", "Frame1", "ex_file", "Label2", "Label1"}
    Private isInitializingComponent As Boolean

#Region "Upgrade Support"
    Private Shared m_vb6FormDefInstance As Form5
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' The form is built lazily and rebuilt after disposal. Because building goes through
    ''' CreateInstance, reading this property can pop up the file prompt.
    ''' </summary>
    Public Shared Property DefInstance() As Form5
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal value As Form5)
            m_vb6FormDefInstance = value
        End Set
    End Property

    ''' <summary>
    ''' Form_Load is called directly here rather than through a Load event, so the path prompt runs
    ''' before the form is ever shown.
    ''' </summary>
    Public Shared Function CreateInstance() As Form5
        Dim theInstance As New Form5()
        theInstance.Form_Load()
        Return theInstance
    End Function
#End Region

	Private Sub com_ex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles com_ex.Click
		ex_export()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
	
	Private Sub Form_Load()
		ex_file.Text = excel_sav()
	End Sub
	
	''' <summary>
	''' Shows a hint box and then the file dialog, and returns the chosen path, or an empty string
	''' if any error is raised on the way.
	''' </summary>
	Public Function excel_sav() As String
		Const title As String = "bitte Excel .csv-File angeben."
		Const caption As String = "Excel Datenfile"
		
		excel_sav = ""
		
		On Error GoTo ex_error
		
		MessageBox.Show(title, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		With ExcelFileDialog
            .Filter = "Excel Data File (*.csv)|*.csv"
			.FilterIndex = 0
			' The dialog result isn't checked, so the returned name is whatever FileName holds
			' after the dialog closes.
			.ShowDialog()
			excel_sav = .FileName
		End With
		
		Exit Function
		
ex_error: 
		
		excel_sav = ""
		
	End Function
	
	''' <summary>
	''' Only the button that becomes checked acts, so one switch between the pair updates Frame3
	''' once. The header options stay visible only while lab_yes is checked.
	''' </summary>
	Private Sub lab_none_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lab_none.CheckedChanged
		If eventSender.Checked Then
			If isInitializingComponent Then
				Exit Sub
			End If
			Frame3.Visible = lab_yes.Checked
		End If
	End Sub
	
	Private Sub lab_yes_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lab_yes.CheckedChanged
		If eventSender.Checked Then
			If isInitializingComponent Then
				Exit Sub
			End If
			Frame3.Visible = lab_yes.Checked
		End If
	End Sub
	
    Private Sub ex_export()
        Dim zeichen As String = ""
        ' Indices run 1 to var; 0 is unused. werte and texte are cleared for each line, so columns
        ' a short line leaves out are exported as missing.
        Dim werte(var) As Double
        Dim texte(var) As String
        Dim lbb(var) As String
        Dim a2 As String
        Dim c As String
        Dim b As Double
        Dim v As Double
        a2 = ""

        ' With var = 2 and lab_comb checked, labels "Alter" and "Gewicht" give the header "V1
        ' Alter;V2 Gewicht". With lab_number checked it is "V1;V2", and otherwise it is just the
        ' labels.
        If lab_yes.Checked = True Then
            For v = 1 To var
                If Me.lab_number.Checked Or Me.lab_comb.Checked Then
                    lbb(v) = "V" & v.ToString
                    If lab_comb.Checked Then
                        lbb(v) = lbb(v) & " " & lbl(v)
                    End If
                Else
                    lbb(v) = lbl(v)
                End If
                a2 = a2 & lbb(v)
                If v < var Then a2 = a2 & ";"
            Next
        End If
        ' Each open gets its own handler, so the message tells whether the output, the input or
        ' the parsing failed. ex_error2 then covers the whole read loop.
        On Error GoTo ex_ex

        FileOpen(3, Me.ex_file.Text, OpenMode.Output)


        If lab_yes.Checked = True Then
            PrintLine(3, a2)
        End If

        On Error GoTo 0
        On Error GoTo ex_error1
        FileOpen(2, datendatei, OpenMode.Input)

        On Error GoTo 0
        On Error GoTo ex_error2

        Do Until EOF(2)
            c = LineInput(2)
            If c <> "" Then

                ' b is the 1-based column that the current token fills. A space ends a numeric
                ' token, and a single quote starts a text field.
                b = 1
                For v = 1 To var
                    werte(v) = -1.0E+308
                    texte(v) = ""
                Next v
                Dim a As String
                Dim textfeld As Boolean
                Dim im_text As Boolean
                a = ""
                textfeld = False
                im_text = False

                For v = 1 To c.Length
                    zeichen = Mid(c, v, 1)
                    If zeichen = "'" Then
                        textfeld = True
                    End If
                    If textfeld = False Then
                        If zeichen = " " Then
                            werte(b) = Val(a)
                            a = ""
                            b += 1
                            ' A line with more fields than var is treated as a broken data
                            ' structure, and the export stops.
                            If b > var Then
                                FileClose(2)
                                GoTo schwerer_fehler
                            End If
                        Else
                            ' A k or w turns the token into the missing-value marker -1E308, so
                            ' the token "kw" parses to missing.
                            If zeichen = "k" Or zeichen = "w" Then
                                a = (-1.0E+308).ToString
                            Else
                                a = a & zeichen
                            End If
                        End If
                        ' The last token has no trailing space, so it is stored when the final
                        ' character is reached.
                        If v = c.Length Then
                            werte(b) = Val(a)
                        End If
                    Else
                        If im_text = True Then
                            If zeichen = "'" Then
                                texte(b) = a
                                ' b moves on only if more characters follow, so a text field at
                                ' the end of the line stays in its own column.
                                If v < c.Length Then
                                    b = b + 1
                                End If
                                im_text = False
                                If b > var Then
                                    FileClose(2)
                                    GoTo schwerer_fehler
                                End If
                            Else
                                a = a & zeichen
                            End If

                        Else
                            If zeichen = "'" Then
                                im_text = True
                            ElseIf zeichen = " " Then
                                textfeld = False
                                a = ""
                            Else
                                GoTo schwerer_fehler
                            End If
                        End If
                    End If
                Next v
                ' For the line "3.5 kw 'abc'" with var = 3, only column 3 a string column, and
                ' mis_kw checked, the row is "3.5";"kw";"abc". With mis_kw unchecked, the middle
                ' field is a bare space.
                a2 = ""
                For v = 1 To var
                    If stringvar(v) = False Then
                        If werte(v) <= -1.0E+308 Then
                            If Me.mis_kw.Checked Then
                                a2 = a2 & ControlChars.Quote & "kw" & ControlChars.Quote
                            Else
                                a2 = a2 & " "
                            End If
                        Else
                            ' Concatenating a Double uses the current culture, so the decimal
                            ' separator follows the system settings.
                            a2 = a2 & ControlChars.Quote & werte(v) & ControlChars.Quote
                        End If
                    Else
                        a2 = a2 & ControlChars.Quote & texte(v) & ControlChars.Quote
                    End If
                    If v < var Then a2 = a2 & ";"
                Next v
                PrintLine(3, a2)

            End If
        Loop

        FileClose(3)
        FileClose(2)

        MessageBox.Show("Excel File als " & ex_file.Text & " erfolgreich erstellt.", Application.ProductName)
        Me.Close()
        Exit Sub
' Reached when a line breaks the expected field layout. Both file numbers are closed before
' returning.
schwerer_fehler:

        MessageBox.Show("Fehler in der Datenstruktur!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        FileClose(2)
        FileClose(3)
        Exit Sub
ex_ex:

        MessageBox.Show("Fehler: Excel File kann nicht angelegt werden! Möglicherweise wird die Datei gerade verwendet.", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
ex_error1:
        MessageBox.Show("Datendatei kann nicht geöffnet werden!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        FileClose(3)
        Exit Sub
ex_error2:
        MessageBox.Show("Fehler beim Erstellen eines Excel Files!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        FileClose(2)
        FileClose(3)
        Exit Sub
    End Sub
	
	Private Sub Form5_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
	End Sub
End Class
