' Lets the user pick a mask definition file (*.em1) and a data file, reads the definition into the
' values datei, datendatei, sprung, s_mat and var, and then opens Form1. Defbut runs laden to
' choose the file and then oeffnen to parse it; the definition's first line names a data file,
' which replaces any earlier choice. datbut picks the data file on its own, so a data file picked
' before loading a definition is lost. go checks that both names are set before moving on, and
' DefInstance keeps one shared instance that is rebuilt on demand.
Option Strict Off
Option Explicit On

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As MainForm
    Private Shared m_InitializingDefInstance As Boolean
    Private visualControls() As String = New String() {"components", "ToolTipMain", "ueber", "info", "MainMenu1", "ende", "go", "dattxt", "datbut", "deftxt", "Defbut", "Label1"}

    Public Sub New()
        MyBase.New()
        ' The first instance becomes the default one, either when DefInstance is building it or
        ' when this class is the startup form; a failed entry-point lookup is ignored.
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
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As MainForm
        Get
            ' A disposed instance counts as missing, so reopening after a close builds a new form;
            ' the flag tells the constructor to store it.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = CreateInstance()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MainForm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Shared Function CreateInstance() As MainForm
        Dim theInstance As New MainForm()
        Return theInstance
    End Function

    Private Sub laden()
        Dim dtt As System.Windows.Forms.OpenFileDialog = Me.dlg1Open
        dtt.Filter = "maske(*.em1)|*.em1"
        dtt.FilterIndex = 1
        dtt.ShowDialog()
        datei = dtt.FileName
    End Sub

    Private Sub datbut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles datbut.Click
        laden2()
        ' oeffnen clears datendatei, so a file picked here is overwritten if a definition is
        ' loaded afterwards.
        dattxt.Text = datendatei
    End Sub
    Private Sub laden2()
        Dim dtt As System.Windows.Forms.OpenFileDialog = Me.dlg2Open
        dtt.ShowDialog()
        datendatei = dtt.FileName
    End Sub

    Private Sub Defbut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Defbut.Click
        laden()
        deftxt.Text = datei
        ' laden must run first, because oeffnen opens whatever path datei holds.
        oeffnen()
    End Sub
    Private Sub oeffnen()
        Dim ursprung As Double
        Dim a, sprungwert, urwert As String
        Dim von, bis As Double
        Dim iw As Integer

        a = ""
        datendatei = ""
        dattxt.Text = ""

        ' Any read or parse failure jumps to errort, which zeroes var and closes the file; s_mat
        ' and sprung keep whatever was set before the failure.
        On Error GoTo errort
        ' Layout: the data file name, then either "s" or the variable count; after "s" come a
        ' count line, five fields per entry, a closing "s" line, and then the count.
        FileOpen(1, datei, OpenMode.Input)
        datendatei = LineInput(1)
        a = LineInput(1)
        If a = "s" Then
            a = LineInput(1)
            sprung = Val(a)
            ' Rows 1 to 5 are used and the loop starts at column 1, so for sprung = 3 columns 1 to
            ' 3 are filled and row 0 and column 0 stay unused.
            ReDim s_mat(5, sprung)

            For iw = 1 To sprung
                Input(1, ursprung)
                Input(1, urwert)
                Input(1, von)
                Input(1, bis)
                Input(1, sprungwert)
                s_mat(1, iw) = ursprung
                ' "k" is stored as -(10 ^ 308), a marker far below any ordinary value.
                If urwert = "k" Then
                    s_mat(2, iw) = -(10 ^ 308)
                Else
                    s_mat(2, iw) = Val(urwert)
                End If
                s_mat(3, iw) = von
                s_mat(4, iw) = bis
                If sprungwert = "k" Then
                    s_mat(5, iw) = -(10 ^ 308)
                Else
                    s_mat(5, iw) = Val(sprungwert)
                End If
            Next

            a = LineInput(1)
            ' Leaving here keeps var at its previous value, and dattxt stays empty.
            If a <> "s" Then
                MessageBox.Show("Fehler in Dateistruktur!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                FileClose(1)
                Exit Sub
            End If
            a = LineInput(1)

        Else
            sprung = 0
        End If


        ' Val reads only a leading number: "12x" gives 12, and text gives 0, which triggers the
        ' reset below.
        var = Val(a)
        If var <= 0 Then
            MessageBox.Show("Fehler in vorhandener Definitionsdatei. Variablenanzahl auf null zurückgesetzt!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            var = 0
        End If
        dattxt.Text = datendatei
        FileClose(1)
        Exit Sub
errort:
        var = 0
        FileClose(1)
    End Sub

    Private Sub ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ende.Click
		Me.Close()
	End Sub

    Private Sub go_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles go.Click
        If datei = "" Then
            MessageBox.Show("Keine Definitionsdatei angegeben!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If datendatei = "" Then
            MessageBox.Show("keine Datendatei angegeben!", "fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Form1.DefInstance.Show()

        ' Hide keeps this instance alive, so DefInstance returns the same form later.
        Me.Hide()

    End Sub

    Public Sub ueber_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ueber.Click
        Form2.DefInstance.Show()
    End Sub
End Class
