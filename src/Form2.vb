''' <summary>
''' Closes itself and Form1 on any click, or once the pointer drifts more than two pixels from a
''' position kept in Form1's shared OldX/OldY. While Form1.newPath is True, each move only refreshes
''' that position.
''' </summary>
Public Class Form2


    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Form2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Me.Close()
        Form1.Close()
    End Sub

    Private Sub Form2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Form1.newPath = True Then
            Form1.OldX = e.X
            Form1.OldY = e.Y
        Else
            ' A zero or negative coordinate counts as no stored position yet, so the first such
            ' move records one instead of comparing.
            If Form1.OldX > 0 And Form1.OldY > 0 Then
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
