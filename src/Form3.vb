''' <summary>
''' Closes itself and Form1 on a mouse click, or when the pointer leaves a small box around a
''' remembered point, using Form1's OldX, OldY and newPath as shared state.
''' </summary>
Public Class Form3


    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Me.Close()
        Form1.Close()
    End Sub

    Private Sub Form3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Form1.newPath = True Then
            Form1.OldX = e.X
            Form1.OldY = e.Y
        Else
            If Form1.OldX > 0 And Form1.OldY > 0 Then
                ' Either axis alone is enough: with a stored point (100, 50), a move to (103, 50)
                ' closes both forms, while (102, 52) does not.
                If Math.Abs(e.X - Form1.OldX) > 2 Or Math.Abs(e.Y - Form1.OldY) > 2 Then
                    Me.Close()
                    Form1.Close()
                End If
            Else
                Form1.OldX = e.X
                Form1.OldY = e.Y
            End If
        End If


    End Sub
End Class
