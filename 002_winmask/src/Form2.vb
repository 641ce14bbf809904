''' <summary>
''' The about box of both programs.
''' </summary>
Friend Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the single instance that DefInstance hands out; it stays Nothing until the first
    ''' request.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Form2
    Public WithEvents ok As New System.Windows.Forms.Button

    Public Shared ReadOnly Property DefInstance() As Form2
        Get
            ' Once closed, a form shown without ShowDialog is disposed and cannot be shown again,
            ' so the next request builds a fresh box.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_vb6FormDefInstance = New Form2()
            End If
            Return m_vb6FormDefInstance
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Me.Text = "über WinMask"
        Me.ClientSize = New System.Drawing.Size(260, 110)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Dim name As New System.Windows.Forms.Label
        name.Text = Application.ProductName
        name.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        name.ForeColor = System.Drawing.Color.SteelBlue
        name.SetBounds(20, 20, 220, 24)
        ok.Text = "OK"
        ok.SetBounds(90, 64, 80, 28)
        Me.Controls.Add(name)
        Me.Controls.Add(ok)
        ' Enter presses OK as well, and OK only closes the box.
        Me.AcceptButton = ok
    End Sub

    Private Sub ok_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ok.Click
        Me.Close()
    End Sub
End Class
