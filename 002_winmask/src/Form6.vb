' Closes this form when Button1 is clicked, via its Click handler.
Option Explicit On
Public Class Form6

 

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub
End Class
