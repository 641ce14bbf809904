' Edits a list of jump rules kept in the shared matrix s_mat, one column per rule numbered 1 to
' sprung, with rows 1 to 5 holding source variable number, source value, first and last target
' variable number, and jump value. Form_Load fills the three combo boxes from var and lbl, then
' shows rule 1, or a blank rule when sprung is 0. Each navigation button first runs ValidateInput,
' then sichern writes the shown rule into its column, and only then does navigation load another
' column into the controls. A ticked checkbox is stored as -1.0E+308, meaning the rule has no
' value there.
Option Strict Off
Option Explicit On
Imports Artinsoft.VB6.Gui
Friend Class Form3
	Inherits System.Windows.Forms.Form
	
    Private Shared m_vb6FormDefInstance As Form3
    Private Shared m_InitializingDefInstance As Boolean
    Private visualControls() As String = New String() {"components", "ToolTipMain", "vor", "zurueck", "aktuell", "anzahl", "ende", "neu", "loeschen", "cbis", "cvon", "ursprung", "sprungcheck", "urcheck", "sprungwert", "urwert", "Frame1", "Frame2", "_Line2_3", "_Line2_2", "_Line1_3", "_Line1_2", "_Line1_1", "_Line2_1", "_Line2_0", "_Line1_0", "Label6", "Label4", "Label9", "Label7", "Label5", "Label3", "Label2", "Label1", "Sprunganweisungen", "Line1", "Line2"}
    Public Line1(3) As System.Windows.Forms.Label
    Public Line2(3) As System.Windows.Forms.Label
    Private isInitializingComponent As Boolean

    ''' <summary>
    ''' Lazily creates a new form when none exists or the old one was disposed; the flag set around
    ''' CreateInstance lets the constructor register the new object as the default instance.
    ''' </summary>
    Public Shared Property DefInstance() As Form3
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form3)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Shared Function CreateInstance() As Form3
        ' The constructor's ReLoadForm call has run Form_Load already.
        Dim theInstance As New Form3()
        Return theInstance
    End Function

    ''' <summary>
    ''' The constructor passes False because the Handles clauses already wire Deactivate and Closed,
    ''' so adding them again would run each handler twice per event.
    ''' </summary>
    Public Sub ReLoadForm(ByVal addEvents As Boolean)
        InitializeLine2()
        InitializeLine1()
        Form_Load()
        If addEvents Then
            AddHandler Deactivate, AddressOf Form3_Deactivate
            AddHandler Closed, AddressOf Form3_Closed
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the control array so that index n refers to the designer label _Line2_n.
    ''' </summary>
    Public Sub InitializeLine2()
        ReDim Line2(3)
        Line2(3) = _Line2_3
        Line2(2) = _Line2_2
        Line2(1) = _Line2_1
        Line2(0) = _Line2_0
    End Sub
    Public Sub InitializeLine1()
        ReDim Line1(3)
        Line1(3) = _Line1_3
        Line1(2) = _Line1_2
        Line1(1) = _Line1_1
        Line1(0) = _Line1_0
    End Sub
    ''' <summary>
    ''' Registers itself as the default instance when DefInstance is creating it, or when this
    ''' form's type declares the program entry point.
    ''' </summary>
    Public Sub New()
        MyBase.New()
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
        isInitializingComponent = True
        InitializeComponent()
        isInitializingComponent = False
        'The ReLoadForm method is used to reload a form. It can be used in the
        '  form's New or Activated event. Set the addEvents parameter to True
        '  if you want to programmatically add the form's event handlers.
        ReLoadForm(False)
    End Sub
	
    ''' <summary>
    ''' Beeps and takes focus back whenever the user switches away, so the form stays in front until
    ''' it is closed.
    ''' </summary>
    Private Sub Form3_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
        System.Media.SystemSounds.Beep.Play()
		Me.Activate()
	End Sub
	
	''' <summary>
	''' With no stored rules a blank rule 1 is prepared; otherwise rule 1 is shown.
	''' </summary>
	Private Sub Form_Load()
		Call combozuweis()
		anzahl.Text = Str(sprung)
		If sprung = 0 Then
			Call leer()
		ElseIf sprung > 0 Then 
			Call navigation(1)
		End If
	End Sub
	
	''' <summary>
	''' Resets to a single empty rule: s_mat becomes 6 by 2 so that column 1 exists, and sprung
	''' becomes 1; sichern later sets sprung back to 0 if this rule is left untouched.
	''' </summary>
	Private Sub leer()
		anzahl.Text = Str(sprung)
		Call combozuweis()
		sprung = 1
		s_mat = New Double(5, 1) {}
		anzahl.Text = "1"
		aktuell.Text = "1"
		ursprung.Text = ""
		cvon.Text = ""
		cbis.Text = ""
		sprungwert.Text = ""
		urwert.Text = ""
		urcheck.CheckState = System.Windows.Forms.CheckState.Unchecked
		sprungcheck.CheckState = System.Windows.Forms.CheckState.Unchecked
	End Sub
	
	''' <summary>
	''' Ignores numbers outside 1 to sprung. Each stored variable number is checked against the
	''' current item count, so a variable list that shrank after saving is caught: a rule with
	''' source 7 and only 5 items gives 7 &gt; 5, so all rules are discarded via leer.
	''' </summary>
	Private Sub navigation(ByRef nummer As Integer)
		Dim i As Integer
		If (nummer > sprung Or nummer < 1) Then Exit Sub
		aktuell.Text = CStr(nummer)
		'***** ursprungsvariable
		i = ursprung.Items.Count
		If Not (s_mat(1, nummer) > i) Then
			ursprung.Text = ursprung.GetListItem(s_mat(1, nummer) - 1)
			ursprung.SelectedIndex = s_mat(1, nummer) - 1
			'**** cvon
			i = cvon.Items.Count
			If Not (s_mat(3, nummer) > i) Then
				cvon.Text = cvon.GetListItem(System.Math.Floor(s_mat(3, nummer) - 1))
				cvon.SelectedIndex = System.Math.Floor(s_mat(3, nummer) - 1)
				'***** cbis
				i = cbis.Items.Count
				If Not (s_mat(4, nummer) > i) Then
					cbis.Text = cbis.GetListItem(System.Math.Floor(s_mat(4, nummer) - 1))
					cbis.SelectedIndex = System.Math.Floor(s_mat(4, nummer) - 1)
					'********* ursprung entsprach missing 
					If s_mat(2, nummer) > -1.0E+308 Then
						urwert.Text = Str(s_mat(2, nummer))
						urcheck.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						urwert.Text = ""
						urcheck.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					'**** wenn sprungvariable Null entspricht
					If s_mat(5, nummer) > -1.0E+308 Then
						sprungwert.Text = Str(s_mat(5, nummer))
						sprungcheck.CheckState = System.Windows.Forms.CheckState.Unchecked
					Else
						sprungwert.Text = ""
						sprungcheck.CheckState = System.Windows.Forms.CheckState.Checked
					End If
					Exit Sub
				End If
			End If
		End If
		System.Windows.Forms.MessageBox.Show("Die Variablenliste wurde geändert. Sämtliche Sprunganweisungen müssen gelöscht werden!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
		Call leer()
	End Sub
	
	''' <summary>
	''' Item i-1 holds variable i, which is why SelectedIndex + 1 is used everywhere as the variable
	''' number; Str puts a leading space before positive numbers, giving text like "V 3 name".
	''' </summary>
	Private Sub combozuweis()
		Dim i As Integer
		Dim s As String = ""
		If var < 1 Then Exit Sub
		ursprung.Items.Clear()
		cvon.Items.Clear()
		cbis.Items.Clear()
		For i = 1 To var
			s = "V" & Str(i) & " " & lbl(i)
            ursprung.AddItem(s)
            cvon.AddItem(s)
            cbis.AddItem(s)
		Next 
	End Sub
	
	''' <summary>
	''' ReDim Preserve can only change the last dimension, so this adds or drops rule columns at the
	''' end while keeping the others.
	''' </summary>
	Private Sub neudim()
		'**** es wird nur Spatte 1-5 genutzt
		ReDim Preserve s_mat(5, sprung)
	End Sub
	
	''' <summary>
	''' The shown rule is removed without validating or saving it. Later columns shift left by one,
	''' e.g. sprung 3, aktu 1: column 1 takes column 2, column 2 takes column 3, sprung becomes 2,
	''' and position 1 now shows the former rule 2.
	''' </summary>
	Private Sub loeschen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles loeschen.Click
		Dim aktu, regel As Double
		Dim i As Integer
		aktu = System.Math.Floor(Val(aktuell.Text))
		'*** wird etwas gelöscht, was nicht zugewiesen ist
		If sprung > 1 And aktu < sprung Then
			For regel = aktu To sprung - 1
				For i = 1 To 5
					s_mat(i, regel) = s_mat(i, regel + 1)
				Next 
			Next 
			sprung = sprung - 1
			anzahl.Text = Str(sprung)
            Call neudim()
            Call navigation(System.Math.Floor(aktu))
        ElseIf sprung > 1 And aktu = sprung Then
			sprung = sprung - 1
			anzahl.Text = Str(sprung)
            Call neudim()
            Call navigation(sprung)
        ElseIf sprung = 1 Then 
			Call leer()
		End If
	End Sub
	
    ''' <summary>
    ''' Skipped while InitializeComponent runs; ticked means the target is set to null, so the value
    ''' box is emptied and locked.
    ''' </summary>
    Private Sub sprungcheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles sprungcheck.CheckStateChanged
        If isInitializingComponent Then
            Exit Sub
        End If
        If sprungcheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            sprungwert.Text = "" 'sprungvariable entspricht Null, kein Wert notwendig
            sprungwert.ReadOnly = True
            sprungwert.Enabled = False
        Else
            sprungwert.ReadOnly = False
            sprungwert.Enabled = True
        End If
    End Sub
	
    ''' <summary>
    ''' Same behaviour for the source value: ticked means the rule matches a missing source value.
    ''' </summary>
    Private Sub urcheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles urcheck.CheckStateChanged
        If isInitializingComponent Then
            Exit Sub
        End If
        If urcheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            urwert.Text = "" 'sprungvariable entspricht Null, kein Wert notwendig
            urwert.ReadOnly = True
            urwert.Enabled = False
        Else
            urwert.ReadOnly = False
            urwert.Enabled = True
        End If
    End Sub
	
	''' <summary>
	''' Validation and saving must come before the move, or edits to the shown rule would be lost
	''' when navigation overwrites the controls.
	''' </summary>
	Private Sub zurueck_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles zurueck.Click
		If Val(aktuell.Text) < 2 Then Exit Sub
		If Not ValidateInput() Then Exit Sub
		Call sichern()
		Call navigation(Val(aktuell.Text) - 1)
	End Sub
	
	Private Sub vor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vor.Click
		If Val(aktuell.Text) >= sprung Then Exit Sub
		If Not ValidateInput() Then Exit Sub
		Call sichern()
		Call navigation(Val(aktuell.Text) + 1)
	End Sub
	
	''' <summary>
	''' Saves the shown rule, then appends column sprung + 1 and clears the controls; unchecking the
	''' boxes re-enables the text boxes through the CheckStateChanged handlers.
	''' </summary>
	Private Sub neu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles neu.Click
		If Not ValidateInput() Then Exit Sub
		Call sichern()
		sprung = sprung + 1
		Call neudim()
		anzahl.Text = Str(sprung)
		Call combozuweis()
        aktuell.Text = CStr(sprung)
		ursprung.Text = ""
		cvon.Text = ""
		cbis.Text = ""
		sprungwert.Text = ""
		urwert.Text = ""
		urcheck.CheckState = System.Windows.Forms.CheckState.Unchecked
		sprungcheck.CheckState = System.Windows.Forms.CheckState.Unchecked
	End Sub
	
	''' <summary>
	''' Returns True without messages when there are no rules or only one untouched rule, the same
	''' condition sichern treats as no rules.
	''' </summary>
	Public Function ValidateInput() As Boolean
		' dient der Eingabe Prüfung, bevor alles gespeichert wird
		Dim c As Integer
		Dim okay As Boolean = True
		'***** wurde gar nichts oder nur die voreinstellungen definiert?
		If sprung < 1 Then Return okay
		If sprung = 1 And ursprung.Text = "" And urwert.Text = "" And urcheck.CheckState = System.Windows.Forms.CheckState.Unchecked And cvon.Text = "" And cbis.Text = "" And sprungwert.Text = "" And sprungcheck.CheckState = System.Windows.Forms.CheckState.Unchecked Then Return okay
		'**** kontroll der Sprungvariable
		If stringvar(ursprung.SelectedIndex + 1) Then
			System.Windows.Forms.MessageBox.Show("Sprungvariable darf keine Zeichenvariable sein!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Return False
		End If
		' And binds tighter than Or, so an empty value box only counts as incomplete when its
		' checkbox is not ticked.
		If (ursprung.Text = "" Or urwert.Text = "" And urcheck.CheckState = System.Windows.Forms.CheckState.Unchecked Or cvon.Text = "" Or cbis.Text = "" Or sprungwert.Text = "" And sprungcheck.CheckState = System.Windows.Forms.CheckState.Unchecked) Then
			System.Windows.Forms.MessageBox.Show("Sprunganweisung nicht vollständig definiert!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Return False
		End If
		If ursprung.SelectedIndex + 1 > var Then
			System.Windows.Forms.MessageBox.Show("Sprungvariable ungültig!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Return False
		End If
		'**** kontroll der Zielvariablen
		If (cvon.SelectedIndex + 1 > var Or cbis.SelectedIndex + 1 > var) Then
			System.Windows.Forms.MessageBox.Show("Zielvariablen ungültig!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Return False
		End If
		' Target variables form a range in list order, so V5 to V3 is rejected while V3 to V5 is
		' accepted.
		If cvon.SelectedIndex > cbis.SelectedIndex Then
			System.Windows.Forms.MessageBox.Show("Variablenbereich der Zielvariablen ungültig!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
			Return False
		End If
		If urwert.Text <> "" Then
			' The source value must lie within the bounds u and o of the chosen source variable.
			If (Val(urwert.Text) < u(ursprung.SelectedIndex + 1) Or Val(urwert.Text) > o(ursprung.SelectedIndex + 1)) Then
				System.Windows.Forms.MessageBox.Show("Wert der Sprungvariable ausserhalb der Ober-/Untergrenzen!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
				Return False
			End If
		End If
		If sprungwert.Text <> "" Then
			' For each target in the range, a numeric variable fails when the jump value is
			' outside its u to o bounds, and a string variable fails only when the trimmed text is
			' longer than laen(c).
			For c = cvon.SelectedIndex + 1 To cbis.SelectedIndex + 1
				If stringvar(c) Or (Val(sprungwert.Text) < u(c) Or Val(sprungwert.Text) > o(c)) Then
					If Not stringvar(c) Then
						okay = False
					ElseIf sprungwert.Text.Trim.Length > laen(c) Then 
						okay = False
					End If
				End If
			Next 
			If Not okay Then
				System.Windows.Forms.MessageBox.Show("Wert der Zielvariable(n) ausserhalb der Ober-/Untergrenzen oder Breite der Zielvariable bei Zeichnvariablen überschritten!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
				Return okay
			End If
		End If
		Return okay
	End Function
	
	''' <summary>
	''' Saves and closes only when the input is valid; otherwise the form stays open with the error
	''' shown.
	''' </summary>
	Private Sub ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ende.Click
		If ValidateInput() Then
            System.Windows.Forms.MessageBox.Show("Sprungdefinitionen werden gespeichert", System.Windows.Forms.Application.ProductName)
            Call sichern()
            Close()
        End If
	End Sub
	
	''' <summary>
	''' An untouched single rule is saved as no rules at all, with sprung set to 0.
	''' </summary>
	Private Sub sichern()
		'***** wurde gar nichts oder nur die voreinstellungen definiert?
		If sprung = 1 And ursprung.Text = "" And urwert.Text = "" And urcheck.CheckState = System.Windows.Forms.CheckState.Unchecked And cvon.Text = "" And cbis.Text = "" And sprungwert.Text = "" And sprungcheck.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			Call leer()
			sprung = 0
		Else
			' The column is the rule number shown in aktuell, so the rule being edited is
			' overwritten in place.
			s_mat(1, System.Math.Floor(Val(aktuell.Text))) = ursprung.SelectedIndex + 1
			If urcheck.CheckState = System.Windows.Forms.CheckState.Unchecked Then
				s_mat(2, System.Math.Floor(Val(aktuell.Text))) = Val(urwert.Text)
			Else
				s_mat(2, System.Math.Floor(Val(aktuell.Text))) = -1.0E+308
			End If
			s_mat(3, System.Math.Floor(Val(aktuell.Text))) = cvon.SelectedIndex + 1
			s_mat(4, System.Math.Floor(Val(aktuell.Text))) = cbis.SelectedIndex + 1
			If sprungcheck.CheckState = System.Windows.Forms.CheckState.Unchecked Then
				s_mat(5, System.Math.Floor(Val(aktuell.Text))) = Val(sprungwert.Text)
			Else
				s_mat(5, System.Math.Floor(Val(aktuell.Text))) = -1.0E+308
			End If
		End If
	End Sub
	
	Private Sub Form3_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
	End Sub
End Class
