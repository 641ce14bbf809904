' Edits a list of variable definitions held in shared 1-based arrays (label, width, lower and
' upper bound, statement, decimal and text flags), which are indexed by the current position pos
' and sized by var. Form_Load fills those arrays from the definition file named in datei. Every
' navigation step first calls ein_ok, which checks the input controls and stores them into the
' slot at pos; zuweisen then copies the newly selected slot back into the controls. sichern writes
' the arrays back in the same line format Form_Load reads, and almo_Click turns them into an Almo
' syntax file. Insert and delete shift array entries and then call neudim, which resizes every
' array to var.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'---------------------------------------------------------
	'neu anlegen oder vorhande bearbeiten
	'---------------------------------------------------------
	
	Private visualControls() As String = New String() {"components", "ToolTipMain", "almo", "excel", "spss", "daten", "sdef", "sprungan", "ueber", "info", "MainMenu1", "datfrei", "zeichen", "ganz", "dezimal", "Frame1", "anweisung", "quit", "datdat", "uebernehmen", "defdat", "nummer", "speichern", "einfuegen", "loeschen", "vor", "zurueck", "og", "ug", "breit", "label", "vnum", "Label10", "Label9", "Label7", "Label6", "Label5", "Label4", "Label3", "Label2", "Label1"}
	''' <summary>
	''' True only while InitializeComponent runs, so the TextChanged and CheckedChanged handlers
	''' return early instead of writing designer defaults into the shared fields.
	''' </summary>
	Private isInitializingComponent As Boolean
    ''' <summary>
    ''' Default instance handed out by DefInstance; it is replaced whenever it is Nothing or has
    ''' been disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form1
	''' <summary>
	''' Set only while DefInstance creates a form, so the constructor knows to register that new
	''' form as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Form1
		Get
			' Lazily builds a fresh form when none exists yet or the previous one was closed and
			' disposed.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = CreateInstance()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As Form1)
			m_vb6FormDefInstance = Value
		End Set
    End Property

    Public Shared Function CreateInstance() As Form1
        Dim theInstance As New Form1()
        ' Form_Load runs here in addition to the run the constructor already makes through
        ' ReLoadForm.
        theInstance.Form_Load()
        Return theInstance
    End Function

    '---------------------------------------------------------
    'start und init
    '---------------------------------------------------------
    Public Sub New()
        MyBase.New()
        ' Only the first form created can become the default; later instances leave the shared
        ' field alone.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when the assembly has no entry point, and reading
                ' DeclaringType would then throw; the empty Catch ignores that case.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        ' The flag brackets InitializeComponent so that event handlers fired by designer
        ' assignments are ignored.
        isInitializingComponent = True
        InitializeComponent()
        isInitializingComponent = False
        ' Passing False adds no extra Closing handler, because the Handles Me.Closing clause on
        ' Form1_Closing already connects it.
        ReLoadForm(False)
    End Sub

    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        Form_Load()
        If addEvents Then
            AddHandler Me.Closing, AddressOf Me.Form1_Closing
        End If
    End Sub

    '---------------------------------------------------------
    'Event-Prozeduren
    '---------------------------------------------------------
    '
    'Navigation
    '--------------------------------------------------------
    '----daten eingeben
    'rausschreiben
    Public Function ein_ok() As Boolean
        ' Holds the printed length of the lower bound, used to check that the width can fit it.
        Dim lnge1 As Double
        Dim lnge2 As Integer

        ' Checks the input controls and writes them into slot pos; callers move pos only when this
        ' returns True. A failure shows an error box and returns False, although any fields stored
        ' before the failing check stay stored.
        ein_ok = True
        ' Val of an empty box is 0, which passes this range check but is rejected by the width <=
        ' 0 test further down.
        If Val(breit.Text) <= 32767 And Val(breit.Text) >= -32767 Then
            ' The width is stored before the text-width checks, so it is kept even when one of
            ' them fails.
            laen(pos) = Val(breit.Text)
        Else
            MessageBox.Show("Breite zu groß gewählt!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ein_ok = False
            Exit Function
        End If

        ' Stringlänge korrekt eintragen (wenigstens darf sie nicht zu klein sein!)

        If zeichen.Checked Then
            ' Text variables allow at most 255 characters; widths from 240 to 255 are only warned
            ' about.
            If Val(breit.Text) > 255 Then
                MessageBox.Show("Breite zu groß gewählt! Die maximale Breite für Textvariablen beträgt 255 Zeichen.", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ein_ok = False
                Exit Function
            End If
            If Val(breit.Text) > 239 Then
                MessageBox.Show("Achtung: Maximale Breite für Textvariablen in Almo beträgt 239 Zeichen. Die Daten können eventuell nicht in Almo gelesen werden!", "Warnung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
        lbl(pos) = label.Text
        u(pos) = Val(ug.Text)
        o(pos) = Val(og.Text)
        an(pos) = anweisung.Text
        dez(pos) = dezimal.Checked
        stringvar(pos) = zeichen.Checked
        ' Compares the printed length of each bound with the width; for example, u = -100 prints
        ' as "-100", 4 characters, so a width of 3 triggers the warning.
        lnge1 = u(pos).ToString.Length
        lnge2 = o(pos).ToString.Length
        If laen(pos) <= 0 Then
            MessageBox.Show("ungültige Breitenangabe!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ein_ok = False
            Exit Function
        End If
        ' Bound checks apply only to numeric variables, because text variables hide the bound
        ' fields.
        If Not stringvar(pos) Then

            If u(pos) >= o(pos) Then
                MessageBox.Show("Untergrenze größer oder gleich Obergrenze!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ein_ok = False
                Exit Function
            End If

            ' This is only a warning, so ein_ok still returns True.
            If laen(pos) < lnge1 Or laen(pos) < lnge2 Then
                MessageBox.Show("Achtung: Die Variablenbreite ist zu klein gewählt! Manche Werte können dadurch nicht eingegeben werden. Beachten Sie, dass die Variablenbreite auch Vorzeichen und Dezimalpunkt umfasst.", "Warnung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Function

    Public Sub almo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles almo.Click
        Dim i As Integer
        Dim prog_hilf As String
        Dim ink As String = ""
        Dim dir As String
        Dim nub As String
        Dim alm As String
        Dim ganz1 As New System.Text.StringBuilder
        Dim ganz2 As New System.Text.StringBuilder
        Dim ganz4 As New System.Text.StringBuilder
        Dim dez4 As New System.Text.StringBuilder
        Dim zeichenvariablen As New System.Text.StringBuilder
        Dim g1, g2, g4, de4, ze, q As Integer
        q = 0
        g1 = 0
        g2 = 0
        g4 = 0
        de4 = 0
        ze = 0

        ' An empty name means the dialog was cancelled or failed, and nothing is written.
        alm = almo_datei()
        If alm = "" Then
            Exit Sub
        End If
        ' Drops the last four characters, the ".alm" extension, so "C:\d\test.alm" yields
        ' "C:\d\test.nub", "C:\d\test.dir" and "C:\d\test.ink".
        q = alm.Length - 4
        prog_hilf = Microsoft.VisualBasic.Left(alm, q)
        nub = prog_hilf & ".nub"
        dir = prog_hilf & ".dir"
        ink = prog_hilf & ".ink"

        'es werden 2 arrays angelegt die Zeichenvariablen und Dezimalzahlvariablen enthalten
        For i = 1 To var
            ' Sorts each variable into one comma-separated list: integers by the smallest of 1, 2
            ' or 4 bytes whose range holds both bounds, decimals only when their width is at most
            ' 5, and text variables always. Integers beyond ±2147483647 and wider decimals are
            ' left out of every type list.
            If Not stringvar(i) Then
                If Not dez(i) Then
                    If u(i) >= -127 And u(i) <= 127 And o(i) >= -127 And o(i) <= 127 Then
                        If ganz1.ToString <> "" Then
                            ganz1.Append(",")
                        End If
                        g1 = g1 + 1
                        ' The counter reaches 21 at the 21st entry, so a line break follows the
                        ' comma before item 21; after the reset, the next break comes before item
                        ' 42.
                        If g1 > 20 Then
                            ganz1.Append(vbCrLf)
                            g1 = 0
                        End If
                        ganz1.Append(i.ToString)

                    Else
                        ' Bounds of, for example, -200 and 300 miss the 1-byte range of ±127 but
                        ' fit ±32767, so the variable lands in the 2-byte list.
                        If u(i) >= -32767 And u(i) <= 32767 And o(i) >= -32767 And o(i) <= 32767 Then
                            If ganz2.ToString <> "" Then
                                ganz2.Append(",")
                            End If
                            g2 = g2 + 1
                            If g2 > 20 Then
                                ganz2.Append(vbCrLf)
                                g2 = 0
                            End If
                            ganz2.Append(i.ToString)
                        Else
                            If u(i) >= -2147483647 And u(i) <= 2147483647 And o(i) >= -2147483647 And o(i) <= 2147483647 Then
                                If ganz4.ToString <> "" Then
                                    ganz4.Append(",")
                                End If
                                g4 = g4 + 1
                                If g4 > 20 Then
                                    ganz4.Append(vbCrLf)
                                    g4 = 0
                                End If
                                ganz4.Append(i.ToString)
                            End If
                        End If
                    End If
                Else
                    ' Only decimals of width 5 or less are listed as 4-byte decimal variables.
                    If laen(i) <= 5 Then
                        If dez4.ToString <> "" Then

                            dez4.Append(",")

                        End If
                        de4 = de4 + 1
                        If de4 > 20 Then
                            dez4.Append(vbCrLf)
                            de4 = 0
                        End If
                        dez4.Append(i.ToString)
                    End If
                End If

            Else
                If zeichenvariablen.ToString <> "" Then
                    zeichenvariablen.Append(",")
                End If
                ze = ze + 1
                If ze > 20 Then
                    zeichenvariablen.Append(vbCrLf)
                    ze = 0
                End If
                zeichenvariablen.Append(i.ToString)
            End If
        Next i

        ' From here on, any file error jumps to err1, which closes file 1 and reports it; the
        ' success path leaves through Exit Sub before that label.
        On Error GoTo err1

        FileOpen(1, alm, OpenMode.Output)
        ' Declares 20 more variable slots than defined, for example V=32 for 12 variables.
        PrintLine(1, "Vereinbare V=" & (var + 20).ToString & ";")
        'sämtliche variablen vereinbaren
        If zeichenvariablen.ToString <> "" Then
            ' The text-length setting is written only when at least one text variable exists.
            PrintLine(1, "ZVlaenge=239;")
        End If

        PrintLine(1, "anfang")

        ' Writes one naming line per variable, Nn=label; the label is inserted unquoted.
        For i = 1 To var
            'variablen benennen
            PrintLine(1, "N" & i.ToString & "=" & lbl(i) & ";")

        Next i
        ' Variablen der einzelnen Typen named code

        PrintLine(1, "p=5;")
        Dim x As Integer

        ' Without text variables, all numeric variables form one range, V1:var.
        If zeichenvariablen.ToString = "" Then
            prog_hilf = "  Quantitative_V=V1:" & var.ToString & ";"

        Else
            ' q holds the start of the numeric run in progress, or 0 outside a run. With var = 5
            ' and only variable 3 as text, the loop builds "V1", then ":2" when it reaches text
            ' variable 3, then ",V4", and then ":5" at the last index, giving
            ' "Quantitative_V=V1:2,V4:5;".
            q = 0
            prog_hilf = "Quantitative_V="
            Dim y As Boolean = True
            For x = 1 To var
                If Not stringvar(x) And q = 0 Then
                    If y = False Then
                        prog_hilf = prog_hilf & ","
                    Else
                        y = False
                    End If
                    prog_hilf = prog_hilf & "V" & x.ToString

                    q = x
                Else
                    ' Closes a run that reaches the last variable. The q > 1 test never hides the
                    ' end of a run starting at 1, because that would need no text variables and
                    ' the branch above handles that case.
                    If Not stringvar(x) And q > 1 And x = var Then
                        prog_hilf = prog_hilf & ":" & x.ToString
                    Else
                        If stringvar(x) And q > 0 Then
                            ' A run of one variable gets no ":end" suffix, since q then equals x -
                            ' 1.
                            If Not (q = (x - 1)) Then

                                prog_hilf = prog_hilf & ":" & (x - 1).ToString

                            End If
                            q = 0
                        End If
                    End If
                End If
            Next x

            prog_hilf = prog_hilf & ";"

        End If
        PrintLine(1, prog_hilf)
        PrintLine(1, "Ende_Programmparameter")
        PrintLine(1, "")
        If zeichenvariablen.ToString <> "" Then

            ' Here q counts the text variables listed, and the ZV_laenge line later uses that
            ' count.
            q = 0
            prog_hilf = "Zeichenvariable="

            For x = 1 To var

                If stringvar(x) Then
                    If q = 0 Then
                        prog_hilf = prog_hilf & "V" & x.ToString
                    Else
                        prog_hilf = prog_hilf & ", V" & x.ToString
                    End If
                    q = q + 1
                End If
            Next x
            prog_hilf = prog_hilf & ";"
            PrintLine(1, prog_hilf)
        End If

        ' Reads variables 1 through var from the data file named in datendatei.
        PrintLine(1, "-Lese V1:" & var.ToString & " aus datei1'" & datendatei & "' format frei leerzu ende;")

        PrintLine(1, "gp")
        PrintLine(1, "")
        ' Each type list that is non-empty is written once, behind a "V" prefix.
        If ganz1.ToString <> "" Then
            PrintLine(1, "Ganzzahlvariable 1 Byte= V" & ganz1.ToString & ";")
        End If
        If ganz2.ToString <> "" Then
            PrintLine(1, "Ganzzahlvariable 2 Byte= V" & ganz2.ToString & ";")
        End If
        If ganz4.ToString <> "" Then
            PrintLine(1, "Ganzzahlvariable 4 Byte= V" & ganz4.ToString & ";")
        End If
        If dez4.ToString <> "" Then
            PrintLine(1, "Dezimalzahlvariable 4 Byte= V" & dez4.ToString & ";")

        End If
        If zeichenvariablen.ToString <> "" Then
            ' q counted every text variable above; ze restarts at each line break.
            PrintLine(1, "ZV_laenge V" & zeichenvariablen.ToString & "=" & q.ToString & "*239;")

        End If

        ' The first block ends by writing all variables to the .dir file; the second block names
        ' the .ink file, and the third writes NUB to the .nub file.
        PrintLine(1, "schreibe v1:" & var.ToString & " in Datei2 '" & dir & "' format direkt;")
        PrintLine(1, "zu lese")
        PrintLine(1, "ende")
        PrintLine(1, "")
        PrintLine(1, "anfang")
        PrintLine(1, "p=6;")
        PrintLine(1, "Variable=V1:" & var.ToString & ";")

        PrintLine(1, "Option8=Datei1'" & ink & "';")
        PrintLine(1, "Option1=1;")

        PrintLine(1, "ep")
        PrintLine(1, "gp")
        PrintLine(1, "ende")
        PrintLine(1, "")

        'gesamtes Programm zur Konvertierung der Variablen aufzeichnen.
        '--------------------------------------------------------------
        PrintLine(1, "anfang")
        PrintLine(1, "schreibe NUB in datei1'" & nub & "';")
        PrintLine(1, "ende")
        FileClose(1)
        ' The success message lists the program file and the three derived file names.
        prog_hilf = "Almo Programm erfolgreich angelegt."
        prog_hilf = prog_hilf & vbCr & "Programmname: " & alm
        prog_hilf = prog_hilf & vbCr & "folgende Dateien werden erzeugt:"
        prog_hilf = prog_hilf & vbCr & " "
        prog_hilf = prog_hilf & vbCr & "ink-Datei: " & ink
        prog_hilf = prog_hilf & vbCr & "nub-Datei: " & nub
        prog_hilf = prog_hilf & vbCr & "dir-Datei: " & dir
        MessageBox.Show(prog_hilf, System.Windows.Forms.Application.ProductName)
        Exit Sub
' Also reached when the failure happens after FileOpen succeeded, so the file is closed first.
err1:
        FileClose(1)
        MessageBox.Show("Datei kann nicht geöffnet werden!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Returns the chosen file name, or an empty string on cancel or on error, so that almo_Click
    ''' can stop.
    ''' </summary>
    Function almo_datei() As String
        almo_datei = String.Empty
        On Error GoTo err1
        With cdl3Save
            .Filter = "Almo Syntax File (*.alm)|*.alm"
            .FilterIndex = 0
            ' Any result other than OK leaves the return value empty.
            If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Function
            almo_datei = .FileName
        End With
        Exit Function
err1:
        almo_datei = ""

        MessageBox.Show("Almo-Prog kann nicht angelegt werden", System.Windows.Forms.Application.ProductName)
    End Function

    ''' <summary>
    ''' Keys the shared digit check rejects are swallowed: KeyChar becomes character 0 and Handled
    ''' is set.
    ''' </summary>
    Private Sub breit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles breit.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        If Not digit(KeyAscii) Then
            MessageBox.Show("Eingabefehler", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyAscii = 0
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        eventArgs.KeyChar = Convert.ToChar(KeyAscii)
    End Sub

    ''' <summary>
    ''' Mirrors the data-file name into the shared datendatei field, which sichern and almo_Click
    ''' write out.
    ''' </summary>
    Private Sub datdat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles datdat.TextChanged
        If Me.isInitializingComponent Then
            Return
        End If
        datendatei = datdat.Text
    End Sub

    ''' <summary>
    ''' The data-file box is editable only between a datfrei click and leaving the box.
    ''' </summary>
    Private Sub datdat_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles datdat.Leave
        datdat.ReadOnly = True
    End Sub

    Private Sub datfrei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles datfrei.Click
        datdat.ReadOnly = False
        datdat.Focus()
        datdat.SelectionStart = 0
        ' Selects the whole name so that typing replaces it.
        datdat.SelectionLength = Len(datdat.Text)
    End Sub

    ''' <summary>
    ''' Keeps the shared definition-file name datei in step with the box; Form_Load reads from this
    ''' name and sichern writes to it.
    ''' </summary>
    Private Sub defdat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles defdat.TextChanged
        If Me.isInitializingComponent Then
            Return
        End If
        datei = defdat.Text
    End Sub

    Private Sub dezimal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dezimal.CheckedChanged
        ' Reacts only to the control becoming checked; eventSender is late-bound under Option
        ' Strict Off.
        If eventSender.Checked Then
            If Me.isInitializingComponent Then
                Return
            End If
            ugog_visible()
        End If
    End Sub

    Private Sub einfuegen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles einfuegen.Click
        ' Inserts a new blank entry after the current one, but only once the current entry has
        ' passed ein_ok and been stored.
        If ein_ok() Then
            pos = pos + 1
            vnum.Text = pos
            label.Text = ""
            breit.Text = ""
            ug.Text = ""
            og.Text = ""
            anweisung.Text = ""
            dezimal.Checked = False
            ganz.Checked = True
            ' At the end of the list the new slot is simply appended, and ReDim Preserve leaves it
            ' with default values.
            If pos > var Then
                var = pos
                neudim()
            Else
                ' Otherwise the tail is moved up by one, from the top down so nothing is
                ' overwritten. For example, with var = 3 and pos going from 1 to 2, var becomes 4,
                ' slot 3 is copied to slot 4, slot 2 to slot 3, and slot 2 is then blanked.
                var = var + 1
                neudim()
                Dim z, count As Integer
                z = var - 1
                For count = z To pos Step -1
                    laen(count + 1) = laen(count)
                    lbl(count + 1) = lbl(count)
                    u(count + 1) = u(count)
                    o(count + 1) = o(count)
                    an(count + 1) = an(count)
                    dez(count + 1) = dez(count)
                    stringvar(count + 1) = stringvar(count)
                Next count
                ' The blank slot gets a width of -1 and empty values.
                laen(pos) = -1
                lbl(pos) = ""
                u(pos) = 0
                o(pos) = 0.0#
                an(pos) = ""
                dez(pos) = False
                stringvar(pos) = False
                display()
            End If
            label.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resizes every shared array to upper bound var while keeping the existing entries; index 0
    ''' stays unused because all loops start at 1. Shrinking drops the last slot, which is why
    ''' deletions shift entries first and resize after.
    ''' </summary>
    Private Sub neudim()
        'load neu
        nummer.Text = var
        ' All seven arrays must keep the same bound, because every loop indexes them together from
        ' 1 to var.
        ReDim Preserve lbl(var)
        ReDim Preserve laen(var)
        ReDim Preserve u(var)
        ReDim Preserve o(var)
        ReDim Preserve an(var)
        ReDim Preserve dez(var)
        ReDim Preserve stringvar(var)

    End Sub

    Public Sub excel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles excel.Click
        Form5.DefInstance.Show()
    End Sub

    ''' <summary>
    ''' Loads the definitions from the file named in datei, using the count already stored in var.
    ''' With no definitions yet (var &lt; 1), it sets up a single empty slot and skips the file.
    ''' </summary>
    Private Sub Form_Load()
        Dim xx As Double
        Dim hilf1 As String
        Dim dummy As Object
        Dim breite As Integer
        Dim untergrenze, obergrenze As Double
        Dim anweisungstext As String
        Dim vtyp As Integer
        Dim akt_pos As Integer
        akt_pos = 0


        If var < 1 Then
            var = 1
            akt_pos = 1
        End If
        pos = 1

        ' Makes sure the arrays can hold var entries before they are filled.
        neudim()
        vnum.Text = Str(pos)

        If akt_pos = 0 Then
            ' A read error jumps to err1, which closes the file and skips filling the fields but
            ' still shows the file names.
            On Error GoTo err1

            ' File layout, matching sichern: first the data-file name, then an optional block of
            ' "s", a count, one row per jump and a closing "s", then the variable count, then one
            ' row per variable.
            FileOpen(1, datei, OpenMode.Input)

            'definitionsdatei öffnen
            hilf1 = LineInput(1)
            ' The second line is either "s" or, with no jump block, the variable count.
            hilf1 = LineInput(1)

            If hilf1 = "s" Then
                ' Skips the count line. The loop below steps over as many rows as the shared
                ' sprung value says, so sprung must already match the file.
                hilf1 = LineInput(1)

                For xx = 1 To sprung
                    hilf1 = LineInput(1)
                Next xx
                hilf1 = LineInput(1)
                ' Skips the variable count line; var is not taken from the file.
                hilf1 = LineInput(1)
            End If
            xx = 0

            'variablen einsetzen
            Do While Not EOF(1)
                xx = xx + 1
                ' More rows than var is treated as a broken file: loading stops right here, before
                ' the fields and the file names are shown.
                If xx > var Then
                    MessageBox.Show("Achtung: Fehler in Variablenzahl", System.Windows.Forms.Application.ProductName)
                    FileClose(1)
                    Exit Sub
                End If
                ' Each row holds seven fields: index (discarded), label, width, lower bound, upper
                ' bound, statement and type code.
                Input(1, dummy)
                Input(1, hilf1)
                Input(1, breite)
                Input(1, untergrenze)
                Input(1, obergrenze)
                Input(1, anweisungstext)
                Input(1, vtyp)
                lbl(xx) = hilf1
                laen(xx) = breite
                u(xx) = untergrenze
                o(xx) = obergrenze
                an(xx) = anweisungstext
                ' Type code 1 means decimal and 2 means text; any other value leaves both flags
                ' False, which is an integer.
                dez(xx) = vtyp = 1

                stringvar(xx) = vtyp = 2
            Loop
            ' Too few rows is only reported; the missing slots keep their default values.
            If xx < var Then
                MessageBox.Show("Fehler in Dateistruktur!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
            FileClose(1)
            'display
            label.Text = lbl(pos)
            ' Str puts a leading space before non-negative numbers, which Val ignores when ein_ok
            ' reads them back.
            breit.Text = Str(laen(pos))
            ug.Text = Str(u(pos))
            og.Text = Str(o(pos))
            anweisung.Text = an(pos)
            dezimal.Checked = dez(pos)
            If Not dez(pos) Then ganz.Checked = True
            If stringvar(pos) Then zeichen.Checked = True
        Else
            laen(pos) = u(pos) = o(pos) = 1.0E-306

        End If
        'load
err1:
        ' The err1 label sits on the normal path as well, so this close and the display steps run
        ' after every load, whether it succeeded or failed.
        FileClose(1)


        display()
        defdat.Text = datei
        datdat.Text = datendatei
    End Sub

    ''' <summary>
    ''' Hides the bound fields for text variables and shows them for everything else, based on the
    ''' stored flag at pos rather than the option controls.
    ''' </summary>
    Private Sub display()
        If stringvar(pos) Then
            ugog_invisible()
        Else
            ugog_visible()
        End If

    End Sub

    Private Sub ugog_visible()
        Label4.Visible = True
        Label5.Visible = True
        ug.Visible = True
        og.Visible = True
    End Sub

    Private Sub ugog_invisible()
        Label4.Visible = False
        Label5.Visible = False
        ug.Visible = False
        og.Visible = False
    End Sub

    ''' <summary>
    ''' Asks whether to save before closing. Closing this form also closes MainForm's default
    ''' instance, unless the close is cancelled.
    ''' </summary>
    Private Sub Form1_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim result As System.Windows.Forms.DialogResult

        result = MessageBox.Show("Wenn Sie Änderungen nicht gespeichert haben, gehen diese verloren! Wollen Sie die Änderungen speichern?", "speichern", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)


        ' Yes saves without the overwrite question, Cancel or a failed save keeps the form open,
        ' and No closes without saving.
        If result = System.Windows.Forms.DialogResult.Yes Then
            ' A False result, from failed validation or a failed write, keeps the form open.
            If Not sichern(False) Then
                eventArgs.Cancel = True
                Exit Sub
            End If
        ElseIf result = System.Windows.Forms.DialogResult.Cancel Then
            eventArgs.Cancel = True
            Exit Sub
        End If

        MainForm.DefInstance.Close()

    End Sub

    Private Sub ganz_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ganz.CheckedChanged
        ' Switching to integer truncates any decimal bounds already typed: Math.Floor turns "2.7"
        ' into 2 and "-2.5" into -3.
        If eventSender.Checked Then
            If Me.isInitializingComponent Then
                Return
            End If
            ugog_visible()
            'verhindern, dass Untere und Obere Grenze von DezimalZahlvariable auf ganzzahlvariable gesetzt werden.
            If Not ug.Text = "" Then
                ug.Text = Math.Floor(Val(ug.Text))
            End If

            If Not og.Text = "" Then
                og.Text = Math.Floor(Val(og.Text))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the entry at pos in one of three ways, depending on whether it is in the middle, at
    ''' the end, or the only entry.
    ''' </summary>
    Private Sub loeschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles loeschen.Click
        'nur bedeutung, wenn in der Mitte der Werte, also Var>1 und pos<var
        Dim count As Integer

        ' Moves every later entry down one slot; neudim then drops the duplicated last slot.
        If var > 1 And pos < var Then
            For count = pos To var - 1
                laen(count) = laen(count + 1)
                lbl(count) = lbl(count + 1)
                u(count) = u(count + 1)
                o(count) = o(count + 1)
                an(count) = an(count + 1)
                dez(count) = dez(count + 1)
                stringvar(count) = stringvar(count + 1)
            Next count

            var = var - 1
            ' The view moves to the entry before the deleted one. For example, deleting entry 3 of
            ' 5 leaves 4 entries and shows entry 2, while deleting entry 1 keeps pos at 1.
            If pos > 1 Then pos = pos - 1
            neudim()
            zuweisen()

        ElseIf var > 1 And pos = var Then
            'wenn man ganz hinten ist.
            pos = pos - 1
            var = var - 1
            neudim()
            zuweisen()
        ElseIf var <= 1 Then
            label.Text = ""
            breit.Text = ""
            ug.Text = ""
            og.Text = ""
            anweisung.Text = ""
            dezimal.Checked = False
            ganz.Checked = True
            display()
        End If

    End Sub

    Private Sub og_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles og.TextChanged
        If Me.isInitializingComponent Then
            Return
        End If
        ' Writes the result of komma back into the box; this is skipped during
        ' InitializeComponent.
        og.Text = komma(og.Text)

    End Sub

    Private Sub og_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles og.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        ' The converted code is written back to KeyChar at the end, so a typed comma arrives as a
        ' period.
        If KeyAscii = 44 Then 'das komma durch punkt ersetzen.
            KeyAscii = 46
        End If

        ' Integer mode checks keys with digit, decimal mode with fdigit; a rejected key is
        ' swallowed.
        If Not digit(KeyAscii) And Not dezimal.Checked Then
            MessageBox.Show("Eingabefehler", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyAscii = 0
        End If

        If Not fdigit(KeyAscii) And dezimal.Checked Then
            MessageBox.Show("Eingabefehler", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyAscii = 0
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        eventArgs.KeyChar = Convert.ToChar(KeyAscii)
    End Sub

    Private Sub quit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles quit.Click
        ' The Closing handler closes the hidden MainForm too, unless the user cancels.
        Me.Close()
    End Sub

    Public Sub sdef_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sdef.Click
        Form3.DefInstance.Show()
    End Sub

    Private Sub speichern_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles speichern.Click
        sichern(True)
    End Sub

    ''' <summary>
    ''' Checks the current entry, optionally asks before overwriting, and writes the definition file
    ''' in the layout Form_Load reads. It returns True only when the file was written; a refusal,
    ''' failed validation or a file error returns False. dialog False, as used when closing, skips
    ''' the question.
    ''' </summary>
    Private Function sichern(ByRef dialog As Boolean) As Boolean
        Dim tmp_sum As String = ""
        Dim tmp_o As String
        Dim tmp_u As String = ""
        Dim xi As Double
        Dim wert As String
        Dim schreib_wert As String = ""
        Dim antwort As System.Windows.Forms.DialogResult

        On Error GoTo err1

        If ein_ok() Then
            If dialog Then
                antwort = MessageBox.Show("Beim Speichern werden eventuell bestehende Variablendefinitionen überschrieben. Jetzt speichern?", "speichern", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Else
                antwort = System.Windows.Forms.DialogResult.Yes
            End If
            If antwort = System.Windows.Forms.DialogResult.Yes Then
                FileOpen(1, datei, OpenMode.Output)


                PrintLine(1, datendatei)
                ' The jump block is written only when sprung is positive, and it is framed by "s"
                ' lines.
                If sprung > 0 Then
                    PrintLine(1, "s")
                    PrintLine(1, sprung.ToString)
                    For xi = 1 To sprung
                        ' Values of -1.0E+308 or lower in columns 2 and 5 of s_mat are written as
                        ' "k"; every other value goes through komma.
                        If s_mat(2, xi) <= -1.0E+308 Then
                            tmp_u = "k"
                        Else
                            tmp_u = komma(s_mat(2, xi).ToString)
                        End If
                        If s_mat(5, xi) <= -1.0E+308 Then
                            tmp_o = "k"
                        Else
                            tmp_o = komma(s_mat(5, xi).ToString)
                        End If
                        PrintLine(1, s_mat(1, xi).ToString & "," & tmp_u & "," & s_mat(3, xi).ToString & "," & s_mat(4, xi).ToString & "," & tmp_o)
                    Next xi
                    PrintLine(1, "s")
                End If
                PrintLine(1, var.ToString)
                For xi = 1 To var
                    ' Text variables are stored with both bounds as "0".
                    If Not stringvar(xi) Then
                        schreib_wert = komma(u(xi).ToString)

                        wert = komma(o(xi).ToString)
                    Else
                        schreib_wert = "0"
                        wert = "0"
                    End If

                    ' Type code 0 means integer and 1 decimal; the text flag, checked last,
                    ' overrides either with 2.
                    If dez(xi) Then
                        tmp_sum = "1"
                    Else
                        tmp_sum = "0"
                    End If

                    If stringvar(xi) Then
                        tmp_sum = "2"
                    End If
                    ' Label and statement are wrapped in quotes so Input can read them back as
                    ' single fields.
                    PrintLine(1, xi.ToString & "," & ControlChars.Quote & lbl(xi) & ControlChars.Quote & "," & laen(xi).ToString & "," & schreib_wert & "," & wert & "," & ControlChars.Quote & an(xi) & ControlChars.Quote & "," & tmp_sum)
                Next xi
                FileClose(1)
                sichern = True
            Else
                MessageBox.Show("Definitionen nicht gespeichert", System.Windows.Forms.Application.ProductName)
            End If
        End If
        Exit Function
' Reached on any file error; the form shows a message and returns False.
err1:
        FileClose(1)
        MessageBox.Show("Definitionsdatei kann nichtgeöffnet werden", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Function
        Resume Next
    End Function

    Public Sub spss_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles spss.Click
        Form4.DefInstance.Show()
    End Sub

    Public Sub ueber_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ueber.Click
        Form2.DefInstance.Show()
    End Sub

    ''' <summary>
    ''' Copies the previous entry into the current slot. When any input box is non-empty, it first
    ''' asks for confirmation, and on the first entry it does nothing.
    ''' </summary>
    Private Sub uebernehmen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles uebernehmen.Click
        Dim antwort As System.Windows.Forms.DialogResult
        Dim leer As Boolean = True
        If Not label.Text = "" Then
            leer = False
        End If
        If Not breit.Text = "" Then
            leer = False
        End If
        If Not ug.Text = "" Then
            leer = False
        End If
        If Not og.Text = "" Then
            leer = False
        End If
        If Not anweisung.Text = "" Then
            leer = False
        End If

        If leer = False Then
            antwort = MessageBox.Show("Vorhandene Variablendefinition ändern?", "ändern", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If antwort = System.Windows.Forms.DialogResult.Yes Then
                leer = True
            End If
        End If
        ' Copies straight into the arrays without ein_ok, then zuweisen shows the copied values.
        If leer = True Then
            If pos > 1 Then
                laen(pos) = laen(pos - 1)
                lbl(pos) = lbl(pos - 1)
                u(pos) = u(pos - 1)
                o(pos) = o(pos - 1)
                an(pos) = an(pos - 1)
                dez(pos) = dez(pos - 1)
                stringvar(pos) = stringvar(pos - 1)
                zuweisen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same write-back as og_TextChanged, for the lower bound.
    ''' </summary>
    Private Sub ug_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ug.TextChanged
        If Me.isInitializingComponent Then
            Return
        End If
        ug.Text = komma(ug.Text)
    End Sub

    Private Sub ug_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ug.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        ' Same key filtering as og_KeyPress: a comma becomes a period, and the allowed keys depend
        ' on the decimal option.
        If KeyAscii = 44 Then 'das komma durch punkt ersetzen.
            KeyAscii = 46
        End If

        If Not digit(KeyAscii) And Not dezimal.Checked Then
            MessageBox.Show("Eingabefehler", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyAscii = 0
        End If

        If Not fdigit(KeyAscii) And dezimal.Checked Then
            MessageBox.Show("Eingabefehler", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            KeyAscii = 0
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        eventArgs.KeyChar = Convert.ToChar(KeyAscii)
    End Sub

    Private Sub vor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vor.Click
        ' Every move stores the current entry through ein_ok first, and stays put when validation
        ' fails.
        If pos < var Then
            If ein_ok() Then
                pos = pos + 1
                zuweisen()
            End If
        End If
    End Sub

    Private Sub zeichen_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles zeichen.CheckedChanged
        If eventSender.Checked Then
            If Me.isInitializingComponent Then
                Return
            End If
            ugog_invisible()
        End If
    End Sub

    Private Sub zurueck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles zurueck.Click
        If pos > 1 Then
            If ein_ok() Then
                pos = pos - 1
                zuweisen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows slot pos in the controls. Assigning numbers to Text relies on implicit conversion
    ''' under Option Strict Off, and setting the bound boxes runs their TextChanged handlers.
    ''' </summary>
    Private Sub zuweisen()
        vnum.Text = pos
        label.Text = lbl(pos)
        breit.Text = laen(pos)
        ug.Text = u(pos)
        og.Text = o(pos)
        anweisung.Text = an(pos)
        dezimal.Checked = dez(pos)
        ' The option handlers change bound visibility while these assignments run, so display() at
        ' the end sets it from the stored text flag.
        If Not dez(pos) Then ganz.Checked = True
        If stringvar(pos) Then zeichen.Checked = True
        display()
        label.Focus()
    End Sub

    Private Sub Fvor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fvor.Click
        If pos < var Then
            If ein_ok() Then
                ' Jumps 10 forward or stops at the last entry; for example, with var = 15, pos 8
                ' goes straight to 15.
                If pos <= var - 10 Then
                    pos = pos + 10
                    zuweisen()
                Else
                    pos = var
                    zuweisen()
                End If
            End If
        End If
    End Sub

    Private Sub F_zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F_zurueck.Click
        If pos > 1 Then
            If ein_ok() Then
                ' Jumps 10 back or stops at the first entry; for example, pos 7 goes to 1.
                If pos > 10 Then
                    pos = pos - 10
                    zuweisen()
                Else
                    pos = 1
                    zuweisen()
                End If
            End If
        End If
    End Sub

    Private Sub Zu_Beginn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zu_Beginn.Click

        ' These jumps have no position guard, so even a jump to the current entry must first pass
        ' ein_ok.
        If ein_ok() Then
            pos = 1
            zuweisen()
        End If
    End Sub

    Private Sub Zu_Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zu_Ende.Click
        If ein_ok() Then
            pos = var
            zuweisen()
        End If
    End Sub

    ''' <summary>
    ''' Adds one grid row per variable on Form6, showing its type, definition and jump usage.
    ''' </summary>
    Private Sub Dict_but_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dict_but.Click
        Form6.Show()
        Dim typ, genutzt, sprunge As String
        Dim i, j As Integer
        For i = 1 To var
            ' The decimal flag is checked first, so an entry with both flags set shows as decimal.
            If dez(i) = True Then
                typ = "Dezimalzahl"
            Else
                If stringvar(i) = True Then
                    typ = "Zeichenvariable"
                Else
                    typ = "Ganzzahl"
                End If
            End If
            sprunge = "nein"
            genutzt = "nein"
            If sprung >= 1 Then
                For j = 1 To sprung
                    ' "sprunge" is "ja" when any jump row names this variable in column 1;
                    ' "genutzt" is "ja" when the variable lies in the inclusive range given by
                    ' columns 3 and 4.
                    If s_mat(1, j) = i Then sprunge = "ja"
                    If i >= s_mat(3, j) And i <= s_mat(4, j) Then genutzt = "ja"
                Next
            End If

            Form6.DataGrid1.Rows.Add(i, typ, lbl(i), laen(i), u(i), o(i), an(i), sprunge, genutzt)
        Next
    End Sub
End Class
