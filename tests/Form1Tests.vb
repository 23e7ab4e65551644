Imports Puzzle_TorroRen.cba.pl

''' <summary>
''' Form1 as the program starts it: shown, so that Load runs and the real keyboard (xdotool)
''' reaches it. The mouse is raised through the form's own events.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Subclass that exposes the form's protected mouse handlers, so tests drive the mouse with
    ''' exact client coordinates and no real pointer.
    ''' </summary>
    Private Class Puzzle
        Inherits Form1

        Public Sub MoveTo(x As Integer, y As Integer)
            OnMouseMove(New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
        End Sub

        Public Sub Press(b As MouseButtons, x As Integer, y As Integer)
            ' A move to the same point is raised first, so the press arrives as a real one would,
            ' after the pointer has reached that spot.
            MoveTo(x, y)
            OnMouseDown(New MouseEventArgs(b, 1, x, y, 0))
        End Sub

        Public Sub Release(b As MouseButtons, x As Integer, y As Integer)
            OnMouseUp(New MouseEventArgs(b, 1, x, y, 0))
        End Sub
    End Class

    ''' <summary>
    ''' Each test gets a fresh form, and Dispose closes it afterwards, so positions and slider
    ''' changes from one test never reach another.
    ''' </summary>
    Private ReadOnly f As New Puzzle

    Public Sub New()
        f.Show()
        ' Pumping messages once after Show lets Load finish before any test reads or moves pieces.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Sub Keyboard(ParamArray args As String())
        ' xdotool sends real key events to the focused window; waiting for it to exit ensures
        ' every event has been sent before the loop below.
        Using p = Diagnostics.Process.Start("xdotool", String.Join(" ", args))
            p.WaitForExit()
        End Using
        ' About 200 ms of message pumping lets the form's key handlers run before the caller
        ' asserts.
        For n = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ' Piece i at column i Mod 8, row i \ 8, with 5 pixel gaps: wider than a grab's 3 pixel (5%) reach.
    Private Sub Grid()
        ' 56 pieces fill 8 columns and 7 rows, so the last piece, 55, ends at 515 by 450. This
        ' overwrites the scattered layout from Load.
        For i = 0 To 55
            ' For example, i = 9 gives column 1, row 1, so the piece is at (65, 65).
            f.LokalizacjaPuzzla(i) = New Rectangle((i Mod 8) * 65, (i \ 8) * 65, 60, 60)
        Next
    End Sub

    Private Function At(i As Integer) As Point
        Return f.LokalizacjaPuzzla(i).Location
    End Function

    ' Pieces 1 and 2 moved left, so that 0 touches 1 and 1 touches 2, but 0 does not touch 2.
    Private Sub ChainOfThree()
        Grid()
        ' Piece 1 starts at 62 and overlaps piece 0, which ends at 60. Piece 2 starts 2 pixels
        ' after piece 1 ends at 122.
        f.LokalizacjaPuzzla(1) = New Rectangle(62, 0, 60, 60)
        f.LokalizacjaPuzzla(2) = New Rectangle(124, 0, 60, 60)
    End Sub

    <Fact>
    Public Sub Start_ScattersAPiecePerImageOverAFaintHint()
        Dim sp = Global.Puzzle_TorroRen.cba.pl.My.Resources.sp
        Assert.Equal(56, f.WszystkiePuzzle.Count)
        For Each r In f.LokalizacjaPuzzla
            Assert.True(r.X >= 0 AndAlso r.Y >= 0 AndAlso r.Right <= f.Width AndAlso r.Bottom <= f.Height, r.ToString)
        Next
        Dim hint = CType(f.BackgroundImage, Bitmap)
        Assert.Equal(sp.Size, hint.Size)
        ' These ranges fit slider value over 100 times 255: 25.5 at the default of 10, and 28.05
        ' at 11 in the slider test.
        Assert.InRange(hint.GetPixel(10, 10).A, 24, 26)
        Assert.Equal(sp.Size + New Size(50, 50), f.MinimumSize)
    End Sub

    <Fact>
    Public Sub LeftDrag_MovesOnlyThatPieceAndReleaseKeepsItInside()
        Grid()
        f.MoveTo(95, 95)
        Assert.Equal(Cursors.Hand, f.Cursor)
        f.Press(MouseButtons.Left, 95, 95)
        ' The pointer moves by (40, 20), so piece 9 goes from (65, 65) to (105, 85).
        f.MoveTo(135, 115)
        f.Release(MouseButtons.Left, 135, 115)
        For i = 0 To 55
            Assert.Equal(If(i = 9, New Point(105, 85), New Point((i Mod 8) * 65, (i \ 8) * 65)), At(i))
        Next

        ' (110, 90) is 5 pixels inside the moved piece. Dragging far off the form must clamp it to
        ' (0, 0).
        f.Press(MouseButtons.Left, 110, 90)
        f.MoveTo(-500, -500)
        f.Release(MouseButtons.Left, -500, -500)
        Assert.Equal(New Point(0, 0), At(9))
        ' Piece 9 now lies over piece 0 at (30, 30), and the assertion expects piece 9 to be
        ' taken.
        f.Press(MouseButtons.Left, 30, 30)
        f.MoveTo(5000, 5000)
        f.Release(MouseButtons.Left, 5000, 5000)
        Assert.Equal(New Point(f.ClientSize.Width - 60, f.ClientSize.Height - 60), At(9))
    End Sub

    <Fact>
    Public Sub RightDrag_MovesThePieceAndItsTouchingNeighbours()
        ChainOfThree()
        f.Press(MouseButtons.Right, 30, 30)
        f.MoveTo(40, 50)
        f.Release(MouseButtons.Right, 40, 50)
        ' Piece 0 moves by (10, 20) and takes piece 1, which touches it. Piece 2 touches only
        ' piece 1 and stays, as does piece 8, 5 pixels below.
        Assert.Equal(New Point(10, 20), At(0))
        Assert.Equal(New Point(72, 20), At(1))
        Assert.Equal(New Point(124, 0), At(2))
        Assert.Equal(New Point(0, 65), At(8))
    End Sub

    <Fact>
    Public Sub CtrlRightDrag_MovesTheWholeChain()
        ChainOfThree()
        Keyboard("keydown", "ctrl")
        Try
            ' The form reads the real Ctrl state, so Ctrl is held by xdotool. Finally releases it
            ' even if this check fails.
            Assert.True(My.Computer.Keyboard.CtrlKeyDown)
            f.Press(MouseButtons.Right, 30, 30)
        Finally
            Keyboard("keyup", "ctrl")
        End Try
        f.MoveTo(40, 50)
        f.Release(MouseButtons.Right, 40, 50)
        Assert.Equal(New Point(10, 20), At(0))
        Assert.Equal(New Point(72, 20), At(1))
        ' With Ctrl held, piece 2 follows through piece 1. Piece 3 is 11 pixels past piece 2 and
        ' stays.
        Assert.Equal(New Point(134, 20), At(2))
        Assert.Equal(New Point(195, 0), At(3))
    End Sub

    <Fact>
    Public Sub ArrowKeys_NudgeTheGrabbedPiecesOnlyWhileAButtonIsHeld()
        Grid()
        f.Press(MouseButtons.Left, 95, 95)
        Keyboard("key", "Left")
        ' Each arrow key moves the held piece by one pixel. After release, the last Left press
        ' changes nothing.
        Assert.Equal(New Point(64, 65), At(9))
        Keyboard("key", "Up")
        Assert.Equal(New Point(64, 64), At(9))
        Keyboard("key", "Right")
        Assert.Equal(New Point(65, 64), At(9))
        Keyboard("key", "Down")
        Assert.Equal(New Point(65, 65), At(9))
        f.Release(MouseButtons.Left, 95, 95)
        Keyboard("key", "Left")
        Assert.Equal(New Point(65, 65), At(9))
    End Sub

    <Fact>
    Public Sub Slider_SetsTheHintOpacity()
        Keyboard("key", "Right")
        ' No grid is set up here; the keys go to the slider, and End makes the hint equal to the
        ' source image.
        Assert.Equal(11, f.TrackBar1.Value)
        Assert.InRange(CType(f.BackgroundImage, Bitmap).GetPixel(10, 10).A, 27, 29)
        Keyboard("key", "End")
        Assert.Equal(Global.Puzzle_TorroRen.cba.pl.My.Resources.sp.GetPixel(10, 10), CType(f.BackgroundImage, Bitmap).GetPixel(10, 10))
    End Sub

    <Fact>
    Public Sub Grab_TakesOnlyOpaquePixelsAndNeighboursWithinFivePercent()
        Grid()
        ' Press point (65, 65) hits pixel (0, 0) of piece 9. Clearing that pixel must leave the
        ' default cursor and no drag.
        f.WszystkiePuzzle(9).SetPixel(0, 0, Color.Transparent)
        f.Press(MouseButtons.Left, 65, 65)
        Assert.Equal(Cursors.Default, f.Cursor)
        f.MoveTo(75, 75)
        f.Release(MouseButtons.Left, 75, 75)
        Assert.Equal(New Point(65, 65), At(9))

        ' Around piece 9 at (65, 65): 8 and 10 end on the 3 pixel reach, 1 and 17 one past it.
        f.LokalizacjaPuzzla(8) = New Rectangle(2, 65, 60, 60)
        f.LokalizacjaPuzzla(10) = New Rectangle(128, 65, 60, 60)
        f.LokalizacjaPuzzla(1) = New Rectangle(65, 1, 60, 60)
        f.LokalizacjaPuzzla(17) = New Rectangle(65, 129, 60, 60)
        f.Press(MouseButtons.Right, 95, 95)
        ' The grabbed piece comes first, then only the two neighbours within reach.
        Assert.Equal({9, 8, 10}, f.TrzymanyIndexPrecyzyjny.ToArray)
    End Sub
End Class
