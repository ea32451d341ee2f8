' Drives the real Form1 as Application.Run(New Form1) would: events are raised through the
' controls' own On... methods, so the form's Handles clauses join them, and the test thread
' pumps the timers. The tests share this one class, so they never run in parallel.
Public Class Form1Tests

    Private Shared Function Open() As PocketRoller.Form1
        Dim form As New PocketRoller.Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Sub Raise(target As Control, name As String, args As EventArgs)
        GetType(Control).GetMethod("On" & name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    <Fact>
    Public Sub StartShowsTheWindowWithItsThreePictures()
        Using form = Open()
            Assert.True(form.Visible)
            Assert.Equal("PocketRoller", form.Text)
            Assert.NotNull(form.PictureBox1.Image)
            Assert.NotNull(form.PictureBox2.Image)
            Assert.NotNull(form.PictureBox3.Image)
        End Using
    End Sub

    <Theory>
    <InlineData("roll bar")>
    <InlineData("die")>
    <InlineData("Enter")>
    Public Sub RollShowsFiveFacesWhileShakingThenRestsAtHome(trigger As String)
        Using form = Open()
            ' Each case reaches the roll through a different control or event, so the same checks
            ' below cover all three routes.
            Select Case trigger
                Case "roll bar" : Raise(form.PictureBox2, "Click", EventArgs.Empty)
                Case "die" : Raise(form.PictureBox1, "Click", EventArgs.Empty)
                Case "Enter" : Raise(form, "KeyDown", New KeyEventArgs(Keys.Enter))
            End Select
            Assert.True(form.Timer1.Enabled)
            Dim clock = Diagnostics.Stopwatch.StartNew()
            Dim lefts As New List(Of Integer)
            ' Pumps messages so both timers can tick, sampling the die's Left on each pass; the
            ' 10-second cap stops a timer that never turns off from hanging the test.
            While (form.Timer1.Enabled OrElse form.Timer2.Enabled) AndAlso clock.ElapsedMilliseconds < 10000
                Application.DoEvents()
                lefts.Add(form.PictureBox1.Left)
                Threading.Thread.Sleep(5)
            End While
            ' The whole roll must take between 1.4 and 5 seconds of wall time, measured from the
            ' trigger.
            Assert.InRange(clock.ElapsedMilliseconds, 1400, 5000)
            Assert.False(form.Timer1.Enabled Or form.Timer2.Enabled)
            Assert.Equal(5, form.facesShown)
            Assert.InRange(CInt(form.die), 0, 5)
            ' The face resource is named "_" plus die + 1, so die 0 maps to "_1" and die 5 to
            ' "_6"; one pixel at (80, 80) is compared against the shown image.
            Dim face = CType(PocketRoller.My.Resources.ResourceManager.GetObject("_" & (CInt(form.die) + 1)), Bitmap)
            Assert.Equal(face.GetPixel(80, 80), CType(form.PictureBox1.Image, Bitmap).GetPixel(80, 80))
            Assert.Equal(53, form.PictureBox1.Left)
            ' At least one sample must be away from 53. Every sample must be either 53 or between
            ' 10 and 34 pixels from it.
            Assert.Contains(lefts, Function(left) left <> 53)
            Assert.All(lefts, Sub(left) Assert.True(left = 53 OrElse (Math.Abs(left - 53) >= 10 AndAlso Math.Abs(left - 53) <= 34), "Left " & left))
        End Using
    End Sub

    <Fact>
    Public Sub ArrowKeysStartNoRoll()
        Using form = Open()
            For Each key In {Keys.Up, Keys.Down, Keys.Left, Keys.Right}
                Raise(form, "KeyDown", New KeyEventArgs(key))
            Next
            ' Arrow keys go through the same KeyDown route as Enter, but both timers must stay
            ' off.
            Assert.False(form.Timer1.Enabled Or form.Timer2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub InfoButtonShowsTheCreditInAMessageBox()
        ' closer is a Windows Forms timer, so its Tick runs on this thread whenever the modal loop
        ' pumps messages.
        Using form = Open(), closer As New Timer() With {.Interval = 100}
            Dim shown As Form = Nothing, modal As Boolean
            ' Any open form other than the main one is recorded, and its Modal flag is read before
            ' it is closed.
            AddHandler closer.Tick, Sub()
                                        For Each open As Form In Application.OpenForms
                                            If open IsNot form Then shown = open
                                        Next
                                        If shown IsNot Nothing Then closer.Stop() : modal = shown.Modal : shown.Close()
                                    End Sub
            closer.Start()
            ' Control returns here only after the Tick handler has closed what opened, so the
            ' asserts see the values it recorded.
            Raise(form.PictureBox3, "Click", EventArgs.Empty)
            Assert.NotNull(shown)
            Assert.True(modal)
        End Using
    End Sub
End Class
