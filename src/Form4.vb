''' <summary>
''' Closes both itself and Form1 on a click or on real pointer movement, and the load handler does
''' nothing. Form1.newPath decides whether moves only reset the stored OldX/OldY or are measured
''' against them.
''' </summary>
Public Class Form4


    Private Sub Form4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Me.Close()
        Form1.Close()
    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

   
    Private Sub Form4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' While newPath is True, the stored point follows the pointer, so no movement can close
        ' the forms.
        If Form1.newPath = True Then
            Form1.OldX = e.X
            Form1.OldY = e.Y
        Else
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
