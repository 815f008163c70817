''' <summary>
''' Tests the main and about forms by running them in real message loops. WhileShown hooks
''' Application.Idle, makes the blocking show call, and runs the test's checks from inside that loop
''' once the wanted form is visible. The checks must close the form, or show never returns. The
''' gradient and link tests instead show frmAbout without a modal loop and inspect it directly.
''' </summary>
Public Class FormsTests

    ' Runs show, which blocks in a message loop, and acts on the first visible T from inside that
    ' loop. A failure in act closes the form and is thrown once show returns, as is a T never shown.
    Private Shared Sub WhileShown(Of T As Form)(show As Action, act As Action(Of T))
        ' The failure starts as "not shown", so if the handler never finds a visible T, this is
        ' the error thrown.
        Dim failure As Exception = New InvalidOperationException(GetType(T).Name & " was not shown")
        Dim handler As EventHandler = Nothing
        handler = Sub()
                      Dim shown = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                      If shown Is Nothing Then Return
                      ' Idle fires repeatedly, so the handler unhooks itself first and runs act
                      ' only once.
                      RemoveHandler Application.Idle, handler
                      Try
                          ' Cleared just before act, so a successful act leaves nothing to throw.
                          failure = Nothing
                          act(shown)
                      Catch ex As Exception
                          failure = ex
                          ' Closing the form ends the loop that show is blocked in, so the failure
                          ' surfaces instead of hanging.
                          shown.Close()
                      End Try
                  End Sub
        AddHandler Application.Idle, handler
        show()
        ' Still needed when T never appeared, because the handler only unhooks itself after
        ' finding the form.
        RemoveHandler Application.Idle, handler
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub StartShowsTheMainWindowAndClosingItEndsTheRun()
        Dim main As frmMain = Nothing
        ' Invokes the program's entry point with empty arguments, which blocks until the main
        ' window closes.
        WhileShown(Of frmMain)(Sub() GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}),
                               Sub(f)
                                   main = f
                                   f.Close()
                               End Sub)
        Assert.Equal("AlreTix", main.Text)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheAboutDialogModally()
        Using main As New frmMain
            main.Show()
            ' PerformClick runs the menu handler, which blocks in ShowDialog until btnOK closes
            ' the dialog.
            WhileShown(Of frmAbout)(AddressOf main.AboutToolStripMenuItem.PerformClick,
                                    Sub(about)
                                        Assert.True(about.Modal)
                                        Assert.Equal(New Size(179, 197), about.PictureBox1.Image.Size)
                                        Assert.Equal("AlreTix", about.Label5.Text)
                                        Assert.Equal("Made in Dungun", about.Label6.Text)
                                        Assert.StartsWith("AlreTix", about.Label1.Text)
                                        Assert.Equal("http://www.scannervendor.example", about.LinkURL.Text)
                                        about.btnOK.PerformClick()
                                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub OkClosesTheDialogAndTheMenuOpensAFreshOne()
        Using main As New frmMain
            main.Show()
            Dim first As frmAbout = Nothing
            WhileShown(Of frmAbout)(AddressOf main.AboutToolStripMenuItem.PerformClick,
                                    Sub(about)
                                        first = about
                                        about.btnOK.PerformClick()
                                    End Sub)
            Assert.True(first.IsDisposed)
            ' After the modal dialog ends, the main window must accept input again.
            Assert.True(main.Enabled)
            WhileShown(Of frmAbout)(AddressOf main.AboutToolStripMenuItem.PerformClick,
                                    Sub(about)
                                        Assert.NotSame(first, about)
                                        about.btnOK.PerformClick()
                                    End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub HeadGradientTakesTheColorsSetBeforeEachPaint()
        Using about As New frmAbout
            about.Show()
            ' Checks the default colors before any property is set.
            AssertHeadEnds(about, Color.Black, Color.Maroon)
            about.FirstGradientColor = Color.Blue
            about.SecondGradientColor = Color.Lime
            AssertHeadEnds(about, Color.Blue, Color.Lime)
        End Using
    End Sub

    Private Shared Sub AssertHeadEnds(about As frmAbout, left As Color, right As Color)
        Dim head = about.PanelHead
        Using painted As New Bitmap(head.Width, head.Height)
            head.DrawToBitmap(painted, New Rectangle(Point.Empty, head.Size))
            ' Samples the row at y = 100, two pixels in from each edge, so the panel must be at
            ' least 101 pixels tall.
            For Each pair In {Tuple.Create(left, painted.GetPixel(2, 100)), Tuple.Create(right, painted.GetPixel(head.Width - 2, 100))}
                ' Sums the per-channel differences, e.g. expected Black against painted (10,5,3)
                ' gives 18, which passes the under-24 check.
                Dim distance = Math.Abs(CInt(pair.Item1.R) - pair.Item2.R) + Math.Abs(CInt(pair.Item1.G) - pair.Item2.G) + Math.Abs(CInt(pair.Item1.B) - pair.Item2.B)
                Assert.True(distance < 24, $"expected near {pair.Item1}, painted {pair.Item2}")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LinkClickLetsNoErrorOutAndLeavesTheDialogOpen()
        Using about As New frmAbout
            about.Show()
            ' OnLinkClicked is protected, so reflection raises LinkClicked for the first link
            ' without a real mouse click.
            Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onLinkClicked.Invoke(about.LinkURL, {New LinkLabelLinkClickedEventArgs(about.LinkURL.Links(0))})
            Assert.True(about.Visible)
            Assert.False(about.IsDisposed)
        End Using
    End Sub

End Class
