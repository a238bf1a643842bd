' Drives the program's own handlers on the default instances (My.Forms) that they reach.
' One class: Windows Forms here must not run on parallel threads.
Public Class ScreensaverTests
    Implements IDisposable

    Private Shared Sub Raise(form As Form, handler As String, x As Integer, y As Integer)
        ' Calls the protected On* method through reflection, so the control raises its event and
        ' the handlers bound with Handles run as they would for real input.
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ' Shows Form1 as the program does at its start and returns window 1 to 4.
    Private Shared Function Window(number As Integer) As Form
        ' Showing Form1 runs Form1_Load, which places and shows Form2 to Form4 on the secondary
        ' screens.
        Screensaver_2012.My.Forms.Form1.Show()
        Return New Form() {Screensaver_2012.My.Forms.Form1, Screensaver_2012.My.Forms.Form2, Screensaver_2012.My.Forms.Form3, Screensaver_2012.My.Forms.Form4}(number - 1)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing each default instance lets the next test's access create a fresh form.
        Screensaver_2012.My.Forms.Form1 = Nothing
        Screensaver_2012.My.Forms.Form2 = Nothing
        Screensaver_2012.My.Forms.Form3 = Nothing
        Screensaver_2012.My.Forms.Form4 = Nothing
    End Sub

    <Fact>
    Public Sub StartCoversThePrimaryScreenWithForm1AndTheSecondWithForm2()
        ' First throws without a secondary screen, so this test needs at least two screens.
        Dim second As Screen = Screen.AllScreens.First(Function(s) Not s.Primary)
        Screensaver_2012.My.Forms.Form1.Show()

        Assert.Equal(Screen.PrimaryScreen.Bounds, Screensaver_2012.My.Forms.Form1.Bounds)
        Assert.True(Screensaver_2012.My.Forms.Form2.Visible)
        Assert.Equal(second.Bounds, Screensaver_2012.My.Forms.Form2.Bounds)
        ' Form3 and Form4 stay hidden only when there are exactly two screens.
        Assert.False(Screensaver_2012.My.Forms.Form3.Visible)
        Assert.False(Screensaver_2012.My.Forms.Form4.Visible)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub ClickClosesTheWindowAndForm1(number As Integer)
        Dim form As Form = Window(number)
        Dim main As Screensaver_2012.Form1 = Screensaver_2012.My.Forms.Form1

        Raise(form, "OnMouseClick", 10, 10)

        Assert.True(form.IsDisposed)
        Assert.True(main.IsDisposed)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub MoveOfMoreThanTwoPixelsEndsButOnlyRecordsWhileNewPath(number As Integer)
        Dim form As Form = Window(number)
        Dim main As Screensaver_2012.Form1 = Screensaver_2012.My.Forms.Form1

        ' After Load, newPath is False and OldX, OldY are 0, so the zero check sends this move to
        ' the recording branch.
        Raise(form, "OnMouseMove", 100, 100)
        Assert.Equal(New Point(100, 100), New Point(main.OldX, main.OldY))
        ' Moving by 2 and -2 stays within the 2-pixel limit, so nothing closes.
        Raise(form, "OnMouseMove", 102, 98)
        Assert.False(form.IsDisposed)

        main.newPath = True
        ' While newPath is True each move only records its point, even a 200-pixel jump.
        Raise(form, "OnMouseMove", 300, 300)
        Assert.Equal(New Point(300, 300), New Point(main.OldX, main.OldY))
        Assert.False(form.IsDisposed)

        main.newPath = False
        ' The 3-pixel change in Y exceeds 2, so Form1 closes.
        Raise(form, "OnMouseMove", 300, 303)
        Assert.True(form.IsDisposed)
        Assert.True(main.IsDisposed)
    End Sub
End Class
