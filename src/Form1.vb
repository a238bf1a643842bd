Public Class Form1
    Public newPath As Boolean
    Public OldX As Integer
    Public OldY As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        newPath = True
        Me.Bounds = Screen.PrimaryScreen.Bounds
        ' Form2, Form3 and Form4 take the other screens in turn; a fifth screen gets no window.
        Dim others() As Form = {Form2, Form3, Form4}
        Dim n As Integer = 0
        For Each s As Screen In Screen.AllScreens
            If Not s.Primary And n < others.Length Then
                ' The handle comes first so that the window is placed before it shows: under Mono a
                ' window placed after Show reports its first mouse move from where it stood before.
                Dim handle As IntPtr = others(n).Handle
                others(n).Bounds = s.Bounds
                others(n).Show()
                n = n + 1
            End If
        Next
        newPath = False
    End Sub

    Private Sub Form1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Me.Close()
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If newPath = True Then
            OldX = e.X
            OldY = e.Y
        Else
            If OldX > 0 And OldY > 0 Then
                If Math.Abs(e.X - OldX) > 2 Or Math.Abs(e.Y - OldY) > 2 Then
                    Me.Close()
                End If
            Else
                OldX = e.X
                OldY = e.Y
            End If
        End If
    End Sub
End Class
