Option Strict Off
Option Explicit On
Imports System.IO
Partial Friend Class Form1
  Inherits System.Windows.Forms.Form

  Private visualControls As String() = New String(){"components", "ToolTipMain", "aus", "ein", "ed", "ueber", "info", "MainMenu1", "file_show", "DataFile", "save", "edpos", "f_go", "f_forw", "f_back", "anweisung", "akt_anz", "anzahl", "CommonDialog1Open", "raus", "zu_leer", "erster", "letzer", "vorwaerts", "zurueck", "lbuff1", "lbuff2", "lbuff3", "tbuff1", "vbuff1", "tbuff2", "vbuff2", "tbuff3", "vbuff3", "eingab", "varnum", "lab", "Texteingabe", "textframe", "dateiinfo", "L1", "t_edit", "Line4", "Line3", "Line2", "Line1", "Label6", "Label5", "Label4", "Label9", "Label8", "Label7", "Shape1", "Label3", "Label2", "Label1", "Shape2", "Label10", "Shape_edit"}

  Private sprung As Integer ' sprungmatrixanzahl
  Private s_mat(,) As Double
  Private laen() As Integer 'Speicherung der variablenlängen
  Private var As Double 'anzahl der variablen
  Private pos As Integer 'position der anzeige bei der dateiausgabe
  Private anz As Integer 'richtigzähler für dateiausgabe

  Private datendatei As String = ""

  Private lbl() As String 'name der variablen
  Private ug() As Double 'unterer grenzwert
  Private og() As Double 'oberer grenzwert
  Private an() As String 'anweisung
  Private dez() As Boolean
  Private textvar() As Boolean 'Variable enthält Text oder Zahl?
  Private ok As Boolean 'prüfung ob keypress bereits fehlerhaft
  Private wert() As Double
  Private stringwert() As String
  Private success As Boolean
  Private endProcess As Boolean

#Region "Upgrade Support "
  Private Shared m_vb6FormDefInstance As Form1
  Private Shared m_InitializingDefInstance As Boolean
  Public Shared Property DefInstance() As Form1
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

  Public Shared Function CreateInstance() As Form1
    Dim theInstance As New Form1()
    theInstance.Form_Load()
    Return theInstance
  End Function
#End Region

  Public Sub New()
    MyBase.New()
    ' The default instance is recorded only once. m_InitializingDefInstance is set while
    ' DefInstance builds it.
    If m_vb6FormDefInstance Is Nothing Then
      If m_InitializingDefInstance Then
        m_vb6FormDefInstance = Me
      Else
        Try
          'For the start-up form, the first instance created is the default instance.
          If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
            m_vb6FormDefInstance = Me
          End If
        Catch
        End Try
      End If
    End If
    'This call is required by the Windows Form Designer.
    Me.InitializeComponent()

    ' success is set before loading. Form_Load clears it when the mask cannot be read.
    success = True
    endProcess = False

    ReLoadForm(False)

    If Not success Then Me.invisible()

  End Sub

  Public Sub ReLoadForm(ByVal addEvents As Boolean)
    Form_Load()
    If addEvents Then
      AddHandler Me.FormClosing, AddressOf Me.Form1_FormClosing
    End If
  End Sub

  Public Sub aus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles aus.Click
    unedit()
  End Sub

  Public Sub ein_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ein.Click
    edit()
  End Sub

  Private Sub eingab_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles eingab.Enter

    'beim Klick in Text wird alles markiert
    eingab.SelectionStart = 0
    ' Selecting everything makes the first keystroke replace the shown value.
    eingab.SelectionLength = Len(eingab.Text)

  End Sub

  Private Sub eingab_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles eingab.KeyPress

    'keypress bei zahleneingabe

    Dim cr As Integer 'Eingabe am Tastatur
    Dim v As Integer 'variablennummer
    cr = Asc(eventArgs.KeyChar)
    ok = True

    ' A comma is turned into a point before the character checks and before it reaches the box,
    ' because Val only reads a point as the decimal separator. For example, typing "3,5" gives
    ' "3.5".
    If cr = 44 Then cr = 46

    v = Val(varnum.Text)

    'wenn enter gedrückt und Eingabe leer (='Leere Eingabe')

    If cr = 13 And eingab.Text = "" Then
      'leere Eingabe übernehmen
      wert(v) = -10 ^ 308
      ' Handled keeps the Enter out of the box. naechste_frage takes its argument ByRef, so v is
      ' advanced by the call.
      cr = 0

      naechste_frage(v)

      If cr = 0 Then eventArgs.Handled = True

    ElseIf cr = 13 Then
      'eingabewert mit grenzen abfragen
      If Val(eingab.Text) >= ug(v) And Val(eingab.Text) <= og(v) Then
        'Wert ok
        wert(v) = Val(eingab.Text)
        cr = 0
        naechste_frage(v)
        If cr = 0 Then eventArgs.Handled = True

      Else
        'Wert unerlaubt
        MessageBox.Show("Wert ausserhalb Ober- oder Untergrenze (" & ug(v).ToString & " / " & og(v).ToString & ")", Application.ProductName)
        eingab.Text = ""
        ' ok = False tells save_Click that the simulated Enter was refused.
        ok = False

        If cr = 0 Then eventArgs.Handled = True

      End If

    Else
      'prüfung ob eingegebene Zeichen zulässig sind

      If dez(v) Then
        'bei dezimalwerten auch komma zulassen
        If Not fdigit(cr) Then 'prüft daten auf zulässige Zeichen
          'falsches Zeichen, enthält Zeichen die nicht zulässig sind
          MessageBox.Show("Eingabefehler", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
          cr = 0
          ok = False
        End If
      Else
        If Not digit(cr) Then 'prüft daten auf zulässige Zeichen
          'falsches Zeichen, enthält Zeichen die nicht zulässig sind
          MessageBox.Show("Eingabefehler", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
          cr = 0
          ok = False
        End If

      End If

      If cr = 0 Then eventArgs.Handled = True
      ' The key code written back is the mapped point or, for a refused key, a null character that
      ' Handled drops.
      eventArgs.KeyChar = System.Convert.ToChar(cr)

    End If

  End Sub

  Private Sub file_show_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles file_show.Click

    Dim s1 As String
    Dim tempfile As String

    s1 = Path.GetDirectoryName(datendatei)

    ' The table is written next to the data file, loaded into the preview and deleted again. A
    ' failing load skips the delete.
    tempfile = s1 & "\tempfile.txt"
    'temporäre datei anlegen
    write_tempfile(tempfile)

    Vorschau.Show()
    On Error GoTo L0
    'dateiinhalt in vorschau kopieren
    Vorschau.RtfData.LoadFile(tempfile, RichTextBoxStreamType.PlainText)
    File.Delete(tempfile)
    Exit Sub

L0:
    MessageBox.Show("Anzeigefehler: Datei kann nicht angezeigt werden!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

  End Sub

  Private Sub Texteingabe_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Texteingabe.KeyPress

    'keypress bei texteingabe

    Dim cr As Integer 'Eingabe am Tastatur
    Dim v As Integer 'variablennummer
    cr = Asc(eventArgs.KeyChar)

    ok = True

    v = Val(varnum.Text)

    If cr = 13 Then
      'wert akzeptieren
      stringwert(v) = Texteingabe.Text
      cr = 0
      naechste_frage(v)
      If cr = 0 Then eventArgs.Handled = True

    Else
      ' Abfrage auf ' und "
      If cr = 34 Or cr = 39 Then
        ' Quotes and apostrophes are refused because the data file encloses text in apostrophes,
        ' and the readers end a text at the next one.
        cr = 0
        MessageBox.Show("Zeichen nicht erlaubt!", Application.ProductName)
      End If

      'Abfrage auf maximale Laenge
      ' Backspace (8) stays allowed at the limit, so a full text can still be shortened.
      If Len(Texteingabe.Text) >= laen(v) And cr <> 8 Then
        cr = 0
        MessageBox.Show("Maximale Textlänge überschritten", Application.ProductName)
      End If
      If cr = 0 Then eventArgs.Handled = True
      eventArgs.KeyChar = System.Convert.ToChar(cr)
    End If
  End Sub


  Private Sub eingab_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles eingab.KeyUp

    'key up behandlung bei zahleneingabe
    Dim cr As Integer 'Eingabe am Tastatur
    Dim v As Integer 'variablennummer
    cr = eventArgs.KeyCode

    ' Enter was already taken by eingab_KeyPress, so only other keys trigger the auto-advance.
    If cr = Keys.Enter Then
      'enter ist behandelt
    Else
      v = Val(varnum.Text)

      ' Once the input is as long as laen(v), the value is checked and, if in range, taken, and
      ' the next field is shown without Enter. For example, with laen 2, typing "4" then "7" moves
      ' on after the "7".
      If Len(eingab.Text) >= laen(v) Then
        If Val(eingab.Text) >= ug(v) And Val(eingab.Text) <= og(v) Then
          'Wert ok
          wert(v) = Val(eingab.Text)
          naechste_frage(v)
        Else
          MessageBox.Show("Wert ausserhalb Ober- oder Untergrenze (" & ug(v).ToString & " / " & og(v).ToString & ")", Application.ProductName)
          eingab.Text = ""

        End If

      End If
    End If
  End Sub

  Private Sub erster_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles erster.Click

    'button first => jump to first variable

    If Not ein_ok() Then
      eingab.Focus()
      Exit Sub
    End If
    Dim l_akt As Integer
    l_akt = Val(varnum.Text) '= bisherige variable (nach übernahme von ein_ok() )

    ' wert übernehmen
    If Not textvar(l_akt) Then
      If eingab.Text <> "" Then
        wert(l_akt) = Val(eingab.Text)
      Else
        'leereingabe
        wert(l_akt) = -10 ^ 308 'kennzeichnung leeristring
      End If
    Else
      stringwert(l_akt) = Texteingabe.Text
    End If


    ' naechste_frage shows field i+1, so 0 shows field 1.
    naechste_frage(0)
  End Sub


  Private Sub f_back_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f_back.Click

    ' Outside edit mode pos is 0. The first step back then starts behind the last record, so it
    ' opens the last one.
    If pos = 0 Then pos = Val(anzahl.Text) + 1

    If pos > 1 Then
      pos = pos - 1
      t_edit.Visible = True
      Shape_edit.Visible = True
      datensatz_lesen()
    Else
      'kein vorheriger datensatz, kann somit nicht zurückgegangen werden
      Exit Sub
    End If
  End Sub

  Private Sub datensatz_lesen()

    On Error GoTo L2
    ' File numbers are shared across this form. Number 1 is also used by Form_Load, e_speichern
    ' and ueberschreiben, so it must be closed before any of them runs.
    FileOpen(1, datendatei, OpenMode.Input)

    Dim c As String
    Dim ch As Integer
    Dim variable As Integer = 1
    Dim datenstruktur As String
    datenstruktur = ""
    Dim zeile As String
    zeile = ""
    Dim fertig As Boolean = False
    Dim textfeld As Boolean = False
    Dim im_text As Boolean = False
    Dim n As Integer

    ' Each line holds one record: fields separated by single spaces, text in apostrophes, an empty
    ' number as "kw". For example: 12 kw 'ab' 3.5
    Do While Not (EOF(1)) And Not fertig
      zeile = LineInput(1)
      'weiter oder abschließende prüfung...
      If zeile <> "" Then

        ' Only non-empty lines are counted, so pos is the 1-based number among non-empty lines, as
        ' in datensaetze.
        ch = ch + 1

        If ch = pos Then
          'gewünschte Zeile erreicht
          fertig = True

          For n = 1 To zeile.Length

            c = Mid(zeile, n, 1)

            ' textfeld marks that the current field is a text field. im_text marks being between
            ' its apostrophes.
            If c = "'" Then textfeld = True
            If Not textfeld Then

              If c = " " Then
                'neue variable beginnen

                wert(variable) = Val(datenstruktur)
                datenstruktur = ""
                variable = variable + 1

                ' A line with more fields than the mask has is treated as a read error.
                If variable > var Then
                  FileClose(1)
                  GoTo L2
                End If
              Else
                'speichere variablen
                If c = "k" Or c = "w" Then
                  ' Both letters of "kw" put the marker into the buffer, so "kw" yields a single
                  ' marker, which Val reads back as -1E+308.
                  datenstruktur = (-10 ^ 308).ToString
                Else
                  datenstruktur = datenstruktur & c
                End If
              End If

              ' The last field of a line has no following space, so it is committed at the last
              ' character.
              If n = zeile.Length Then
                wert(variable) = Val(datenstruktur)
              End If

            Else
              'string abspeichern -> im_text = true
              If im_text Then
                If c = "'" Then
                  'setze text
                  If datenstruktur <> " " Then
                    ' A single space is how an empty text is written, so it reads back as an empty
                    ' string.
                    stringwert(variable) = datenstruktur
                  Else
                    stringwert(variable) = ""
                  End If

                  If n < zeile.Length Then
                    ' letzte variable einer zeile nicht erhöhen (wg. i.A. voraussetzung 2. schleifendurchg.)
                    variable = variable + 1
                  End If

                  im_text = False
                  If variable > var Then
                    FileClose(1)
                    GoTo L2
                  End If
                Else
                  datenstruktur = datenstruktur & c
                End If
              Else
                ' kein '

                If c = "'" Then ' Erkennung string anfang-> setze im_text
                  im_text = True
                Else
                  If c = " " Then
                    'weiter zur nächsten variablen
                    textfeld = False
                    datenstruktur = ""
                  Else

                    ' Any character other than a space directly after a closing apostrophe is a
                    ' format error.
                    FileClose(1)

                    GoTo L2
                  End If
                End If

              End If

            End If '/string wert


          Next n
        End If

      End If

    Loop

    FileClose(1)
    edpos.Text = pos
    ' Shows the loaded record from field 1. Active jump rules then fill their fields again.
    naechste_frage(0)
    Exit Sub

L2:

    MessageBox.Show("Lesefehler: Datei kann nicht editiert werden!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    ' pos returns to 0, so a following save appends a new record instead of replacing one.
    pos = 0
    Exit Sub

  End Sub


  Private Sub f_forw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f_forw.Click

    If pos = 0 Then Exit Sub ' falls bei eingabe nicht editiert wurde

    If pos < Val(anzahl.Text) Then
      pos = pos + 1
      t_edit.Visible = True
      Shape_edit.Visible = True
      datensatz_lesen()
    Else
      Exit Sub
    End If

  End Sub

  Private Sub f_go_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f_go.Click

    Dim datz As String
    Dim nr As Integer
    datz = InputBox("Gehe zu Datensatz Nummer...", "zu Datensatz springen")
    nr = Val(datz)

    ' Val gives 0 for non-numeric input, so text, an empty box or Cancel is refused here.
    If nr = 0 Or nr > Val(anzahl.Text) Then
      MessageBox.Show("Sprung zu Datensatz nicht möglich!", "falsche Datensatznummer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    Else
      pos = nr
      t_edit.Visible = True
      Shape_edit.Visible = True
      datensatz_lesen()
    End If

  End Sub

  Private Sub Form_Load()

    Dim s1 As String
    Dim vtyp As Integer
    Dim hilf1 As String
    Dim anweisungstext As String
    Dim d As Integer
    Dim dummy As Integer
    Dim breite As Integer
    Dim u As Double
    Dim o As Double
    Dim ursprung As String
    Dim urwert As String
    Dim von As String
    Dim bis As String
    Dim sprungwert As String

    anz = 0 ' anfangswert des richtigzählers
    pos = 0  ' anfangswert für neue eingabe

    Me.Show()

    With CommonDialog1Open
      .Filter = "maske (*.em1)|*.em1" ' filter für die anzuzeigenden files
      .FilterIndex = 1 'erster filter wird verwendet
      .ShowDialog() 'dialogbox anzeigen
    End With
    s1 = CommonDialog1Open.FileName
    If s1 = "" Then GoTo L2
    On Error GoTo L2
    FileOpen(1, s1, OpenMode.Input)

    datendatei = LineInput(1)
    hilf1 = LineInput(1)

    'prüfe auf sprungliste
    If hilf1 = "s" Then
      'sprungliste existiert

      hilf1 = LineInput(1)
      sprung = Val(hilf1)

      ' s_mat is used from index 1 in both dimensions. Column 1 holds the field whose value is
      ' tested, 2 the value it must equal, 3 and 4 the first and last field affected, and 5 the
      ' value written into them.
      ReDim s_mat(5, sprung)

      For zaehler As Integer = 1 To sprung

        Input(1, ursprung)
        Input(1, urwert)
        Input(1, von)
        Input(1, bis)
        Input(1, sprungwert)

        s_mat(1, zaehler) = ursprung
        ' "k" stands for the empty marker. As a condition it matches an empty field; as a fill
        ' value it empties the field.
        If urwert = "k" Then
          s_mat(2, zaehler) = -(10 ^ 308)
        Else
          s_mat(2, zaehler) = Val(urwert)
        End If

        s_mat(3, zaehler) = von

        s_mat(4, zaehler) = bis

        If sprungwert = "k" Then
          s_mat(5, zaehler) = -(10 ^ 308)
        Else
          s_mat(5, zaehler) = Val(sprungwert)
        End If

      Next zaehler

      hilf1 = LineInput(1)
      If hilf1 <> "s" Then
        MessageBox.Show("Fehler in Dateistruktur!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        GoTo L2
      Else
        'einlesen Variablenanzahl
        hilf1 = LineInput(1)
      End If

    Else
      'keine sprungliste, kein weiteres tun
      sprung = 0
    End If

    ' Index 0 of every per-field array stays unused; fields run from 1 to var.
    var = Val(hilf1) 'var schon bekannt
    ReDim lbl(0 To var)
    ReDim laen(0 To var)
    ReDim wert(0 To var)
    ReDim ug(0 To var)
    ReDim og(0 To var)
    ReDim an(0 To var)
    ReDim dez(0 To var)
    ReDim textvar(0 To var)
    ReDim stringwert(0 To var)


    d = 0
    'datensatzvorgaben einlesen
    While Not EOF(1)
      d = d + 1
      ' Seven items per field: its number, then the name, maximum length, lower and upper limit,
      ' instruction, and a type code (1 decimal number, 2 text, anything else whole number).
      Input(1, dummy)
      Input(1, hilf1)
      Input(1, breite)
      Input(1, u)
      Input(1, o)
      Input(1, anweisungstext)
      Input(1, vtyp)

      lbl(d) = hilf1
      laen(d) = breite
      ug(d) = u
      og(d) = o
      an(d) = anweisungstext
      dez(d) = (vtyp = 1)
      textvar(d) = (vtyp = 2)

    End While
    FileClose(1)

    ' A mismatch only warns. Fewer fields leave the rest with empty names and limits of 0. More
    ' fields exceed the arrays and end at L2.
    If d <> var Then MessageBox.Show("Achtung: Fehler in Variablenzahl", Application.ProductName)

    For d = 1 To var
      ' -10^308 is the empty marker for numbers. It is written as "kw" and is never a value that
      ' passes the limits check of a mask field.
      wert(d) = -(10 ^ 308)
      stringwert(d) = ""
    Next d

    DataFile.Text = datendatei
    'datensaetze versuchen zu lesen
    datensaetze()
    naechste_frage(0)
    Exit Sub

L2:
    MessageBox.Show("Datei kann nicht geöffnet werden", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    ' success False makes the constructor hide the controls and show ErrorMessage.
    success = False
    FileClose(1)

  End Sub
  ' naechste_frage gibt label in zeile d, anweisung und
  ' die variablennummer am bildschirm aus und holt den eingabewert
  ' i ist die auszugebene eingabennummer

  Public Sub naechste_frage(ByRef i As Integer)

    ' Shows field i+1, since i is advanced first, together with the three fields before it. The
    ' argument is ByRef, so a variable passed in ends on the shown field number. If the shown
    ' field lies in the range of a rule whose condition holds, that field gets the rule's fill
    ' value and the next field is shown. This repeats until no rule applies. Moving past the last
    ' field calls speichern.
    Dim j As Integer, k As Integer

    ' wenn keinerlei sprünge mehr ausgeführt, frage bis zur variablen "i" stellen,
    ' wenn sprünge ausgeführt, frage von akt. variable aufwärts

    Do While True

      'anzeige für vorige variablen

      k = 0

      i = i + 1

      If i <= var Then

        If i >= 4 Then
          vbuff3.Text = (i - 3).ToString
          lbuff3.Text = lbl(i - 3)
          ' Values are compared against the empty marker -10^308 with ">". In the list, "kw"
          ' stands for an empty number and "leer" for an empty text.
          If wert(i - 3) > -10 ^ 308 Then
            tbuff3.Text = wert(i - 3).ToString
          Else
            ' Eintrag = leer ?
            If textvar(i - 3) Then
              If stringwert(i - 3) <> "" Then
                tbuff3.Text = "Text"
              Else
                tbuff3.Text = "leer"
              End If
            Else
              'zahl
              tbuff3.Text = "kw"
            End If
          End If
        Else
          vbuff3.Text = ""
          lbuff3.Text = ""
          tbuff3.Text = ""
        End If


        If i >= 3 Then
          vbuff2.Text = (i - 2).ToString
          lbuff2.Text = lbl(i - 2)
          If wert(i - 2) > -10 ^ 308 Then
            tbuff2.Text = wert(i - 2).ToString
          Else
            ' Eintrag = leer ?
            If textvar(i - 2) Then
              If stringwert(i - 2) <> "" Then
                tbuff2.Text = "Text"
              Else
                tbuff2.Text = "leer"
              End If
            Else
              tbuff2.Text = "kw"
            End If
          End If
        Else
          vbuff2.Text = ""
          lbuff2.Text = ""
          tbuff2.Text = ""
        End If

        If i >= 2 Then
          vbuff1.Text = (i - 1).ToString
          lbuff1.Text = lbl(i - 1)
          If wert(i - 1) > -10 ^ 308 Then
            tbuff1.Text = wert(i - 1).ToString
          Else
            ' Eintrag = leer ?
            If textvar(i - 1) Then
              If stringwert(i - 1) <> "" Then
                tbuff1.Text = "Text"
              Else
                tbuff1.Text = "leer"
              End If
            Else
              'zahl
              tbuff1.Text = "kw"
            End If
          End If
        Else
          vbuff1.Text = ""
          lbuff1.Text = ""
          tbuff1.Text = ""
        End If

      End If

      ' anzeige für akt. variable

      If i <= var Then
        lab.Text = lbl(i)
        anweisung.Text = an(i)
        varnum.Text = i
        If Not textvar(i) Then 'ist immer zahl
          textframe.Visible = False
          Texteingabe.Visible = False
          eingab.Visible = True
          Label3.Visible = True
          If wert(i) > -10 ^ 308 Then
            eingab.Text = komma(wert(i).ToString)
          Else
            eingab.Text = ""
          End If
        Else
          textframe.Visible = True
          Texteingabe.Visible = True
          eingab.Visible = False
          Label3.Visible = False
          If stringwert(i) <> "" Then
            Texteingabe.Text = stringwert(i)
          Else
            Texteingabe.Text = ""
          End If
        End If
      Else
        ' Moving past the last field asks to save the record. After a declined save the last field
        ' stays on screen, and its jump rules, which have run already, do not run again.
        speichern()
        Exit Do
      End If

      ' i is reset to the field actually on screen.
      i = CInt(varnum.Text)

      If Not textvar(i) Then
        eingab.Focus()
        eingab.SelectionStart = 0
        eingab.SelectionLength = Len(eingab.Text)
      Else
        Texteingabe.Focus()
      End If

      ' bedingung auf z1 falls sprung ausgeführt wurde

      If sprung > 0 Then
        ' sprungbedingung von jedem eintrag der sprungliste?

        For j = 1 To sprung
          'obergrenze
          If i >= s_mat(3, j) And i <= s_mat(4, j) Then
            ' s_mat(1, j) is a Double used as an index. The test is exact equality with the stored
            ' value.
            If wert(s_mat(1, j)) = s_mat(2, j) Then
              'sprungbedingung ist erfüllt
              If Not textvar(i) Then
                wert(i) = s_mat(5, j)
              Else
                If s_mat(5, j) <= -10 ^ 308 Then
                  stringwert(i) = ""
                Else
                  stringwert(i) = s_mat(5, j).ToString
                End If
              End If


              If i = var Then
                'hole neue eingabe
                'displayanzeige, falls variable unter neuer nummer noch einmal abgefragt wird
                If Not textvar(i) Then
                  If wert(i) > -10 ^ 308 Then
                    eingab.Text = komma(wert(i).ToString)
                  Else
                    eingab.Text = ""
                  End If
                Else
                  If stringwert(i) <> "" Then
                    Texteingabe.Text = stringwert(i)
                  Else
                    Texteingabe.Text = ""
                  End If
                End If
              End If

              ' k = 1 makes the loop run again, so one more field is advanced and checked.
              k = 1
            End If
          End If

        Next j

      End If

      If k = 0 Then Exit Do

    Loop

  End Sub

  Public Sub speichern()
    Dim antwort As DialogResult
    Dim builder As System.Text.StringBuilder

    antwort = MessageBox.Show("Datensatz speichern?", "speichern", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

    'Wert an datei anhängen
    'berechne stellenzuweisung
    If antwort = DialogResult.Yes Then


      ' In edit mode the record replaces line pos instead of being appended.
      If pos <> 0 Then
        'editiermodus speichern
        e_speichern()
        Exit Sub
      End If

      On Error GoTo L0
      builder = New System.Text.StringBuilder("")
      ' Record line: the fields in order, joined by single spaces, with no trailing space. An
      ' empty number is "kw". Text is enclosed in apostrophes, and an empty text is "' '". For
      ' example, three fields 12, empty and "ab" give: 12 kw 'ab'
      For d As Integer = 1 To var
        If Not textvar(d) Then
          If wert(d) <= -10 ^ 308 Then
            'leere variable
            builder.Append("kw")
          Else
            ' komma turns a comma decimal separator from ToString into a point, so Val can read
            ' the value back.
            builder.Append(komma(wert(d).ToString))
          End If
        Else
          If stringwert(d) = "" Then
            'leere stringeingabe
            builder.Append("' '")
          Else
            builder.Append("'" & stringwert(d) & "'")
          End If
        End If

        If d <> var Then
          builder.Append(" ")
        End If
      Next d

      'datei anhängen:
      FileOpen(2, datendatei, OpenMode.Append)
      PrintLine(2, builder.ToString)
      ' File 2 must be closed before datensaetze, which opens number 2 itself.
      FileClose(2)

      datensaetze()

      'variablenwert löschen
      For d As Integer = 1 To var
        wert(d) = -10 ^ 308
        stringwert(d) = ""
      Next

      ' anz counts only records appended in this session. Edits saved by e_speichern do not raise
      ' it.
      anz = anz + 1

      akt_anz.Text = Str(anz)

      naechste_frage(0)

    End If


    Exit Sub

L0:
    MessageBox.Show("Fehler beim Speichern", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
  End Sub

  Private Sub e_speichern()
    Dim k As Double
    Dim builder As New System.Text.StringBuilder
    Dim s As String
    Dim temp As String
    s = ""
    ' The edited file is first written to the data file name plus ".tmp", for example
    ' data.txt.tmp, and then copied back by ueberschreiben.
    temp = datendatei & ".tmp"

    ' pos must lie within the record count shown in anzahl before anything is written.
    If pos > Val(anzahl.Text) Or pos < 1 Then GoTo L0
    On Error GoTo L0

    For d As Integer = 1 To var
      If Not textvar(d) Then
        If wert(d) <= -10 ^ 308 Then
          builder.Append("kw")
        Else
          builder.Append(komma(wert(d).ToString))
        End If
      Else
        If stringwert(d) = "" Then
          builder.Append("' '")
        Else
          builder.Append("'" & stringwert(d) & "'")
        End If
      End If

      If d <> var Then
        builder.Append(" ")
      End If
    Next d


    'temp kopie anlegen

    FileOpen(1, temp, OpenMode.Output)
    FileOpen(2, datendatei, OpenMode.Input)
    'datenblock editieren

    s = ""
    ' k counts the non-empty lines, as datensatz_lesen and datensaetze do, so line pos is
    ' record pos.
    k = 0
    Do While Not EOF(2)
      s = LineInput(2)
      If s <> "" Then k = k + 1
      If k = pos And s <> "" Then

        s = builder.ToString
      End If
      PrintLine(1, s)
    Loop

    ' Both files must be closed before ueberschreiben reopens numbers 1 and 2.
    FileClose(1)
    FileClose(2)

    'neue datei überschreibt datendatei
    ueberschreiben(temp)


    pos = 0
    edpos.Text = ""
    ' pos is cleared before unedit, so unedit does not ask about leaving edit mode.
    unedit()

    datensaetze()
    'variablenwert löschen
    For d As Integer = 1 To var
      wert(d) = -10 ^ 308
      stringwert(d) = ""
    Next

    naechste_frage(0)
    Exit Sub

L0:
    MessageBox.Show("Fehler beim Versuch, im Editiermodus zu speichern", Application.ProductName)

  End Sub

  Private Sub unedit()
    Dim i As Integer
    Dim d As DialogResult
    ' Leaving edit mode only asks when a record is open. Answering No keeps edit mode and the
    ' navigation controls.
    If pos <> 0 Then
      d = MessageBox.Show("Editiermodus ohne speichern verlassen?", "Editiermodus verlassen", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
      If d = DialogResult.Yes Then
        pos = 0
        edpos.Text = ""
        datensaetze()
        'variablenwert löschen
        For i = 1 To var
          wert(i) = -10 ^ 308
          stringwert(i) = ""
        Next
        naechste_frage(0)
      Else
        Exit Sub

      End If

    End If

    If pos = 0 Then
      t_edit.Visible = False
      Shape_edit.Visible = False
      L1.Visible = False
      edpos.Visible = False
      Line1.Visible = False
      Line2.Visible = False
      Line3.Visible = False
      Line4.Visible = False
      Label10.Visible = False
      f_back.Visible = False
      f_forw.Visible = False
      f_go.Visible = False
    End If


  End Sub
  Private Sub edit()
    L1.Visible = True
    edpos.Visible = True
    Line1.Visible = True
    Line2.Visible = True
    Line3.Visible = True
    Line4.Visible = True
    Label10.Visible = True
    f_back.Visible = True
    f_forw.Visible = True
    f_go.Visible = True

  End Sub

  Private Sub ueberschreiben(ByRef temp As String)
    Dim s As String

    s = ""
    On Error GoTo L0

    ' Output mode empties the data file before copying. If an error occurs, the temp file is not
    ' deleted.
    FileOpen(1, datendatei, OpenMode.Output)
    FileOpen(2, temp, OpenMode.Input)

    Do While Not EOF(2)
      s = LineInput(2)
      PrintLine(1, s)
    Loop

    FileClose(1)
    FileClose(2)

    'temp-datei löschen
    System.IO.File.Delete(temp)

    Exit Sub
L0:
    MessageBox.Show("Datendatei kann nicht ueberschrieben werden.", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
  End Sub

  Private Sub Form1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Closing the window offers to save a filled record without the quit question of sraus(0),
    ' unless sraus(0) has already offered it and asked to quit.
    If Not endProcess Then sraus(1)
  End Sub

  Private Sub letzer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles letzer.Click

    Dim l_akt As Integer

    If Not ein_ok() Then
      If Not textvar(Val(varnum.Text)) Then
        eingab.Focus()
      Else
        Texteingabe.Focus()
      End If
      Exit Sub
    End If

    l_akt = Val(varnum.Text) '= bisherige variable

    If Not textvar(l_akt) Then
      ' wert übernehmen
      If eingab.Text <> "" Then
        wert(l_akt) = Val(eingab.Text)
      Else
        wert(l_akt) = -10 ^ 308 'kennzeichnung leeristring
      End If
    Else
      stringwert(l_akt) = Texteingabe.Text
    End If


    ' var - 1 makes naechste_frage show the last field. Jump rules on it may lead straight to
    ' speichern.
    naechste_frage(var - 1)
  End Sub

  Private Sub raus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles raus.Click
    sraus(0)

  End Sub


  Private Sub sraus(ByRef modus As Integer)
    Dim i As Double, j As Integer
    j = 0

    'Daten speichern

    If success Then

      ' j becomes 1 as soon as any field holds a number or text. Only then is saving offered.
      For i = 1 To var
        If (wert(i) > -10 ^ 308 Or stringwert(i) <> "") Then j = 1
      Next i

      If j > 0 Then speichern()

    End If

    If modus = 0 Then
      i = MessageBox.Show("Programm beenden?", "beenden", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
      If i = DialogResult.Yes Then
        endProcess = True
        Me.Close()
      End If
    End If

  End Sub

  Private Sub save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles save.Click

    ' Before the last field, the record is saved explicitly. On the last field, the Enter moves
    ' past it and naechste_frage calls speichern.
    If Val(varnum.Text) < var Then

      If Not textvar(varnum.Text) Then
        eingab.Focus()
        ' Passing Enter to the KeyPress handler runs the field through the same checks. Afterwards
        ' ok is false if the value was refused.
        eingab_KeyPress(eingab, New KeyPressEventArgs(Chr(13)))
      Else
        Texteingabe.Focus()
        Texteingabe_KeyPress(Texteingabe, New KeyPressEventArgs(Chr(13)))
      End If

      If ok Then
        speichern()
        zurueck_Click(zurueck, New System.EventArgs())
      End If
    Else
      If Not textvar(varnum.Text) Then
        eingab.Focus()
        eingab_KeyPress(eingab, New KeyPressEventArgs(Chr(13)))
      Else
        Texteingabe.Focus()
        Texteingabe_KeyPress(Texteingabe, New KeyPressEventArgs(Chr(13)))
      End If
    End If


  End Sub

  Public Sub ueber_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ueber.Click
    Form2.DefInstance.Show()
  End Sub

  Private Function ein_ok() As Boolean

    Dim k As Integer

    k = Val(varnum.Text)

    ein_ok = True
    ' Only number fields are checked. An empty number and any text pass. An out-of-range number is
    ' cleared and False is returned.
    If Not textvar(k) Then
      If eingab.Text = "" Then

        ' Eine leere Eingabe ist immer ok - keine Prüfungen bei Enter

      ElseIf Val(eingab.Text) < ug(k) Or Val(eingab.Text) > og(k) Then
        MessageBox.Show("Wert ausserhalb Ober- oder Untergrenze (" & ug(k).ToString & " / " & og(k).ToString & ")", Application.ProductName)
        eingab.Text = ""
        ein_ok = False
      End If
    End If
  End Function

  Private Sub vorwaerts_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vorwaerts.Click
    Dim l_akt As Integer

    l_akt = Val(varnum.Text) '= bisherige variable
    If Not ein_ok() Then
      If Not textvar(l_akt) Then
        eingab.Focus()
      Else
        Texteingabe.Focus()
      End If
      Exit Sub
    End If

    If l_akt < var Then
      ' wert übernehmen
      If Not textvar(l_akt) Then
        If eingab.Text <> "" Then
          'wert übernehmen
          wert(l_akt) = Val(komma(eingab.Text))
        Else
          'keine eingabe: "kennzeichnung" leeristring (kleinster double wert im system
          wert(l_akt) = -10 ^ 308
        End If
      Else
        stringwert(l_akt) = Texteingabe.Text
      End If
      naechste_frage(l_akt)
    Else
      'Nicht-weiterleitung verhindert, auf letzter Variable zu weiterleitungskeyevent
      If Not textvar(l_akt) Then
        eingab.Focus()
      Else
        Texteingabe.Focus()
      End If
      Exit Sub
    End If

  End Sub

  Private Sub zu_leer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles zu_leer.Click


    Dim l_akt As Double
    Dim i As Integer

    l_akt = Val(varnum.Text) '= bisherige variable
    If Not ein_ok() Then
      If Not textvar(l_akt) Then
        eingab.Focus() 'immer zahl
      Else
        Texteingabe.Focus() 'immer char
      End If

      Exit Sub
    End If

    If l_akt < var Then
      ' wert übernehmen
      If Not textvar(l_akt) Then
        If eingab.Text <> "" Then
          wert(l_akt) = Val(eingab.Text)
        Else
          wert(l_akt) = -10 ^ 308
        End If
      Else
        stringwert(l_akt) = Texteingabe.Text
      End If


      ' Searches from the current field for the first empty one, and naechste_frage(i - 1) shows
      ' it. If none is found before var, the For ends with i = var and the last field is shown.
      For i = l_akt To var - 1
        If Not textvar(i) Then
          If wert(i) <= -10 ^ 308 Then Exit For
        Else
          If stringwert(i) = "" Then Exit For
        End If


      Next i

      naechste_frage(i - 1)

    End If

  End Sub

  Private Sub zurueck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles zurueck.Click

    Dim z As Integer

    Dim l_akt As Double
    Dim lg As Integer
    Dim j As Double
    Dim gefunden As Boolean

    l_akt = Val(varnum.Text) '= bisherige variable

    If Not ein_ok() Then
      If Not textvar(l_akt) Then
        eingab.Focus()
      Else
        Texteingabe.Focus()
      End If
      Exit Sub
    End If
    ' Steps back over fields covered by a rule whose condition holds. The candidate is l_akt - lg
    ' + 1. For example, at field 5 with fields 3 and 4 skipped, lg ends at 4 and naechste_frage(1)
    ' shows field 2.
    lg = 1
    ' z ist markierung für sprungstellen variablen
    Do While True
      lg = lg + 1
      z = 0
      For j = 1 To sprung

        gefunden = ((l_akt - lg + 1 >= s_mat(3, j)) And (l_akt - lg + 1 <= s_mat(4, j)))
        If gefunden Then
          If wert(s_mat(1, j)) = s_mat(2, j) Then
            z = 1
          End If
        End If

      Next j
      If z = 0 Then Exit Do
    Loop

    ' At field 1 the target would be field 0, so input stays where it is.
    If l_akt - lg >= 0 Then
      'ok, position nicht unterschritten
      If Not textvar(l_akt) Then
        If eingab.Text <> "" Then
          'wert übernehmen
          wert(l_akt) = Val(komma(eingab.Text))
        Else
          'keine eingabe: "kennzeichnung" leeristring (kleinster double wert im system
          wert(l_akt) = -10 ^ 308
        End If
      Else
        stringwert(l_akt) = Texteingabe.Text
      End If

      naechste_frage(l_akt - lg)

    Else

      If Not textvar(l_akt) Then
        eingab.Focus()
      Else
        Texteingabe.Focus()
      End If


    End If

  End Sub

  Private Sub datensaetze()

    ' This local anz hides the session counter of the same name, which stays untouched.
    Dim anz As Integer
    Dim s As String
    s = ""
    On Error GoTo L0

    FileOpen(2, datendatei, OpenMode.Input)
    anz = 0

    Do While Not EOF(2)
      s = LineInput(2)
      If s <> "" Then
        anz = anz + 1
      End If
    Loop

    FileClose(2)
    anzahl.Text = Str(anz)

    Exit Sub
L0:
    ' A missing or unreadable data file counts as 0 records.
    anzahl.Text = 0
  End Sub

  Private Sub write_tempfile(ByRef tempfile As String)
    'liest aus datendatei und schreibt in tempfile für kontrollausgabe (umwandeln in leserliche datei)

    Dim c As String 'zu leserndes zeichen (char)
    Dim variabler As System.Text.StringBuilder 'aktuell zu schreibende variable
    Dim i As Integer 'index für zeichen in zeile
    Dim datenbuilder As System.Text.StringBuilder
    ' Here pos is a local row counter that hides the edit position field.
    Dim pos As Integer 'index in datenbuilder (aktuell zu bearbeitende position)
    Dim spaltenbreite() As Integer 'array für berechnete spaltenbreiten
    Dim textfeld As Boolean
    Dim laenge As Integer
    Dim im_text As Boolean 'kennzeichnet, ob aktuelle variable durch ' ' geschützt ist
    Dim datenzeile As String 'aktuell zu bearbeitende zeile
    Dim h As String 'hilfsstring
    Dim date_pos As Integer 'pointer auf aktuelle variable in datensatz?
    Dim var_inhalte() As String

    variabler = New System.Text.StringBuilder
    datenbuilder = New System.Text.StringBuilder
    ReDim spaltenbreite(var)
    ReDim var_inhalte(var)

    On Error GoTo L2

    FileOpen(3, datendatei, OpenMode.Input) 'orginaldatendatei
    FileOpen(2, tempfile, OpenMode.Output) 'temp file wird leserlich geschrieben

    'a) überschriften schreiben
    If Len(anzahl.Text) > 3 Then
      ' Column 0 holds the record number and is at least 3 wide. anzahl.Text comes from Str, which
      ' puts a space before positive numbers, so " 1000" gives width 5.
      spaltenbreite(0) = Len(anzahl.Text) ' max anzahl > 999 möglich?
    Else
      spaltenbreite(0) = 3
    End If
    datenzeile = New String(" "c, spaltenbreite(0) - 3) & "Nr." & "|"

    For v As Integer = 1 To var
      h = "V" + v.ToString
      ' Each column is as wide as the field's maximum length or its header "V" plus number,
      ' whichever is longer, and is right-aligned. For example, length 5 for field 1 gives "
      ' V1".
      spaltenbreite(v) = laen(v)
      If spaltenbreite(v) < h.Length Then
        spaltenbreite(v) = h.Length
      Else
        h = New String(" "c, spaltenbreite(v) - h.Length) & h
      End If

      datenzeile = datenzeile & h & "|"

    Next

    laenge = 0
    ' Lines over 1000 characters are broken after the first "|" past 1000 characters in each
    ' piece. laenge keeps the longest piece for the dash line.
    If datenzeile.Length > 1000 Then
      'datenzeile aufteilen

      i = 0
      datenbuilder = New System.Text.StringBuilder("")
      For pos = 1 To datenzeile.Length
        i = i + 1
        datenbuilder.Append(Mid(datenzeile, pos, 1))
        If Mid(datenzeile, pos, 1) = "|" And i > 1000 Then
          If laenge < i Then laenge = i
          i = 0
          datenbuilder.Append(vbCrLf)
        End If
      Next
      'datenzeile abspeichern
      datenzeile = datenbuilder.ToString
    End If

    PrintLine(2, datenzeile)
    ' Without a break, the dash line matches the header length.
    If laenge = 0 Then laenge = datenzeile.Length

    datenzeile = ""
    For zaehler As Integer = 1 To laenge
      datenzeile = datenzeile & "-"
    Next

    PrintLine(2, datenzeile)

    pos = 0
    date_pos = 1

    variabler = New System.Text.StringBuilder("")
    datenzeile = ""
    textfeld = False
    im_text = False

    ' textfeld: true, eine variable mit ' ' läuft
    '           false, es ist keine variable gerade eingeschlossen

    'b) Daten schreiben
    While Not EOF(3)

      variabler = New System.Text.StringBuilder("")
      textfeld = False
      im_text = False
      datenzeile = LineInput(3)
      If datenzeile <> "" Then
        pos = pos + 1
        'pos hochzählen
        'io-ausgabe der zeile
        For i = 1 To datenzeile.Length
          'zeichen auselsen
          c = Mid(datenzeile, i, 1)
          'textfeld prüfen

          If c = "'" Then textfeld = True

          If Not textfeld Then
            'leerzeichen verarbeitung
            If c = " " Then
              'neue variable is gestartet
              var_inhalte(date_pos) = variabler.ToString
              variabler = New System.Text.StringBuilder("")
              'ausgabe in evtl. bestehende vorige variable
              date_pos = date_pos + 1
              If date_pos > var Then Exit For
            Else
              ' kein leerzeichen:
              ' k / w -> zahlenfeld frei muss kw übernommen werden
              If c = "k" Or c = "w" Then

                ' Both letters reset the buffer, so an empty number shows as "kw".
                variabler = New System.Text.StringBuilder("kw")

              Else
                variabler.Append(c) 'Text gültig
              End If
            End If

            'trennzeichen
            If i = datenzeile.Length Then
              var_inhalte(date_pos) = variabler.ToString
            End If

          Else
            '"textfeld" ausgabe des textfeldes
            ' string-kennzeichnung abgeschlossen?
            If im_text Then
              If c = "'" Then

                var_inhalte(date_pos) = variabler.ToString

                If i < datenzeile.Length Then
                  date_pos = date_pos + 1

                End If

                im_text = False 'char-varaiable zu ende
                If date_pos > var Then Exit For
              Else
                variabler.Append(c)
              End If
            Else
              ''' startet ein textfeld
              If c = "'" Then
                im_text = True
              Else
                If c = " " Then
                  textfeld = False
                  variabler = New System.Text.StringBuilder("")
                  'ausgabe in evtl. bestehende vorige variable
                Else
                  Exit For
                End If
              End If
            End If

          End If

        Next i

        'neue zeile aufbereiten
        datenzeile = New String(" "c, spaltenbreite(0) - pos.ToString.Length) & pos.ToString & "|"
        For v As Integer = 1 To var
          datenzeile = datenzeile & New String(" "c, spaltenbreite(v) - var_inhalte(v).Length) & var_inhalte(v) & "|"
          var_inhalte(v) = ""

        Next

        If datenzeile.Length > 1000 Then
          'datenzeile aufteilen

          i = 0
          datenbuilder = New System.Text.StringBuilder("")
          For date_pos = 1 To datenzeile.Length
            i = i + 1
            datenbuilder.Append(Mid(datenzeile, date_pos, 1))
            If Mid(datenzeile, date_pos, 1) = "|" And i > 1000 Then
              i = 0
              datenbuilder.Append(vbCrLf)
            End If
          Next

          datenzeile = datenbuilder.ToString
        End If
        PrintLine(2, datenzeile)

        datenzeile = ""
        For zaehler As Integer = 1 To laenge
          datenzeile = datenzeile & "-"
        Next

        PrintLine(2, datenzeile)

        ' date_pos must be reset here because the line-breaking loop above reuses it as an index.
        date_pos = 1

      End If


    End While

    FileClose(3)
    FileClose(2)


    Exit Sub

L2:
    FileClose(3)
    FileClose(2)
    MessageBox.Show("Fehler: Temporärdatei kann nicht angelegt werden!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Exit Sub

  End Sub

  Private Sub textframe_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

  End Sub

  Private Sub RectangleShape1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  End Sub

  Private Sub invisible()
    textframe.Visible = False
    Texteingabe.Visible = False
    lab.Visible = False
    DataFile.Visible = False
    save.Visible = False
    edpos.Visible = False
    f_go.Visible = False
    f_forw.Visible = False
    f_back.Visible = False
    anweisung.Visible = False
    akt_anz.Visible = False
    anzahl.Visible = False
    zu_leer.Visible = False
    erster.Visible = False
    letzer.Visible = False
    vorwaerts.Visible = False
    zurueck.Visible = False
    lbuff1.Visible = False
    lbuff2.Visible = False
    lbuff3.Visible = False
    tbuff1.Visible = False
    vbuff1.Visible = False
    tbuff2.Visible = False
    vbuff2.Visible = False
    tbuff3.Visible = False
    vbuff3.Visible = False
    eingab.Visible = False
    varnum.Visible = False
    dateiinfo.Visible = False
    L1.Visible = False
    t_edit.Visible = False
    Line4.Visible = False
    Line3.Visible = False
    Line2.Visible = False
    Line1.Visible = False
    Label6.Visible = False
    Label5.Visible = False
    Label4.Visible = False
    Label9.Visible = False
    Label8.Visible = False
    Label7.Visible = False
    Label3.Visible = False
    Label2.Visible = False
    Label1.Visible = False
    Label10.Visible = False
    Shape_edit.Visible = False
    MainMenu1.Visible = False

    Shape1.Visible = False
    Shape2.Visible = False
    file_show.Visible = False
    ErrorMessage.Visible = True
  End Sub
End Class
