''' <summary>
''' Lets the user drag image pieces around the form over a faded copy of the "sp" image, with one
''' piece per image resource whose key lacks "sp". The lists WszystkiePuzzle, LokalizacjaPuzzla,
''' OffsetX, OffsetY and TrzymanyIndex share one index per piece and must stay the same length and
''' order. MouseMove finds the topmost opaque piece under the cursor and keeps its index in
''' Trzymany. MouseDown marks that piece as held, plus nearby pieces for buttons other than left,
''' and stores each piece's offset from the cursor. Later MouseMove events drag every held piece,
''' and MouseUp clamps all pieces into the client area and releases them. While a button is down the
''' arrow keys nudge the selection, and the track bar redraws the background at a new opacity
''' through ZmienKrycie.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' At load these hold random start positions. During a drag each holds the piece's top-left
    ''' minus the cursor position at MouseDown, and MouseMove adds the cursor back.
    ''' </summary>
    Public OffsetX As New List(Of Integer)
    Public OffsetY As New List(Of Integer)

    ''' <summary>
    ''' The list index is a piece's identity in every list and also its paint order, so higher
    ''' indices are drawn on top.
    ''' </summary>
    Public WszystkiePuzzle As New List(Of Bitmap)
    ''' <summary>
    ''' Each rectangle is always kept at its bitmap's size, and hit testing, painting, nudging and
    ''' clamping all read it.
    ''' </summary>
    Public LokalizacjaPuzzla As New List(Of Rectangle)

    ''' <summary>
    ''' Index of the topmost opaque piece found under the cursor by the last MouseMove scan. It is
    ''' not reset when the cursor leaves a piece, so MouseDown tests it again before grabbing.
    ''' </summary>
    Dim Trzymany As Integer = 0

    ''' <summary>
    ''' True while a piece follows the mouse, and MouseUp sets every entry back to false.
    ''' </summary>
    Public TrzymanyIndex As New List(Of Boolean)

    ''' <summary>
    ''' Pieces selected by the current press, with no duplicates. It is cleared on both MouseDown
    ''' and MouseUp, so it is non-empty only while a button is held.
    ''' </summary>
    Public TrzymanyIndexPrecyzyjny As New List(Of Integer)

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackgroundImage = ZmienKrycie(My.Resources.sp, 0.1)

        Dim random As New Random


        ' Reads the current culture's resource set, creating it if needed and falling back to
        ' parent cultures. Skipping keys that contain "sp" keeps the background image out of the
        ' pieces.
        For Each Entry As DictionaryEntry In My.Resources.ResourceManager.GetResourceSet(Globalization.CultureInfo.CurrentCulture, True, True)
            If TypeOf Entry.Value Is Image Then
                If Entry.Key.ToString.Contains("sp") = False Then
                    Dim img As Image = Entry.Value
                    ' Copying into a Bitmap makes GetPixel available for the alpha hit test.
                    Dim bmp As Bitmap = New Bitmap(img)


                    WszystkiePuzzle.Add(bmp)

                    ' The upper bound is exclusive, so a form width of 800 and piece width of 100
                    ' gives X from 0 to 599. If the form is narrower than twice the piece, the
                    ' bound is negative and Random.Next throws ArgumentOutOfRangeException.
                    OffsetX.Add(random.Next(0, Me.Width - 2 * bmp.Width))
                    OffsetY.Add(random.Next(0, Me.Height - 2 * bmp.Height))

                    TrzymanyIndex.Add(False)
                End If
            End If
        Next
        ' This is set after the offsets are drawn, so the random positions use the form size at
        ' load.
        Me.MinimumSize = New Size(My.Resources.sp.Width + 50, My.Resources.sp.Height + 50)

        For i As Integer = 0 To WszystkiePuzzle.Count - 1
            ' Built in a second pass from the offsets, in the same index order as the bitmaps.
            LokalizacjaPuzzla.Add(New Rectangle(OffsetX.Item(i), OffsetY.Item(i), WszystkiePuzzle.Item(i).Width, WszystkiePuzzle.Item(i).Height))
        Next
    End Sub

    Private Sub Form1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        For i As Integer = 0 To WszystkiePuzzle.Count - 1
            If TrzymanyIndexPrecyzyjny.Contains(i) Then
                ' The tint is filled before the image, so it shows only where the piece's pixels
                ' are not fully opaque.
                Using pedzel As New SolidBrush(Color.FromArgb(50, 255, 0, 0))
                    e.Graphics.FillRectangle(pedzel, LokalizacjaPuzzla.Item(i))
                End Using


            End If
            e.Graphics.DrawImage(WszystkiePuzzle.Item(i), LokalizacjaPuzzla.Item(i))

        Next
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        For i As Integer = 0 To WszystkiePuzzle.Count - 1
            ' A held piece goes to the cursor plus its stored offset.
            If TrzymanyIndex.Item(i) = True Then


                LokalizacjaPuzzla.Item(i) = New Rectangle(e.X + OffsetX.Item(i), e.Y + OffsetY.Item(i), WszystkiePuzzle.Item(i).Width, WszystkiePuzzle.Item(i).Height)
                Me.Invalidate()
            Else
                ' The last hit wins, which is the highest index and therefore the piece Paint
                ' draws on top. This scan repeats once per piece that is not held, with the same
                ' result each time.
                Dim cur As Cursor = Cursors.Default
                For j As Integer = 0 To WszystkiePuzzle.Count - 1
                    If KursorJestNadObiektem(e.X, e.Y, j) = True Then
                        cur = Cursors.Hand
                        Trzymany = j
                    End If
                Next
                If Me.Cursor <> cur Then
                    Me.Cursor = cur
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' True only when the point lies inside piece k's rectangle and the bitmap pixel there has
    ''' nonzero alpha, so fully transparent areas do not count as the piece.
    ''' </summary>
    Private Function KursorJestNadObiektem(x As Integer, y As Integer, k As Integer) As Boolean

        ' Right and Bottom are exclusive, which keeps the relative coordinates within the range
        ' GetPixel accepts.
        If Not (x < LokalizacjaPuzzla.Item(k).Left OrElse y < LokalizacjaPuzzla.Item(k).Top OrElse x >= LokalizacjaPuzzla.Item(k).Right OrElse y >= LokalizacjaPuzzla.Item(k).Bottom) Then
            ' For example, a piece at (100, 50) with the cursor at (130, 70) reads pixel (30, 20).
            Dim WzględneX As Integer = x - LokalizacjaPuzzla.Item(k).X
            Dim WzględneY As Integer = y - LokalizacjaPuzzla.Item(k).Y

            If WszystkiePuzzle.Item(k).GetPixel(WzględneX, WzględneY).A > 0 Then
                Return True
            End If
        End If

        Return False
    End Function

    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        TrzymanyIndexPrecyzyjny.Clear()
        ' Panel1 stays disabled while a button is held, and MouseUp enables it again.
        Panel1.Enabled = False


        If e.Button = MouseButtons.Left Then
            If KursorJestNadObiektem(e.X, e.Y, Trzymany) = True Then

                TrzymanyIndex.Item(Trzymany) = True

                ' For example, a piece at X 200 pressed at 230 gets offset -30, so when the cursor
                ' reaches 300 MouseMove places the piece at 270.
                OffsetX.Item(Trzymany) = LokalizacjaPuzzla.Item(Trzymany).X - e.X
                OffsetY.Item(Trzymany) = LokalizacjaPuzzla.Item(Trzymany).Y - e.Y

                TrzymanyIndexPrecyzyjny.Add(Trzymany)
            End If

        Else
            ' Pieces whose neighbours have already been gathered, starting with the pressed piece.
            Dim IndexyList As New List(Of Integer)

            If KursorJestNadObiektem(e.X, e.Y, Trzymany) = True Then

                TrzymanyIndex.Item(Trzymany) = True

                OffsetX.Item(Trzymany) = LokalizacjaPuzzla.Item(Trzymany).X - e.X
                OffsetY.Item(Trzymany) = LokalizacjaPuzzla.Item(Trzymany).Y - e.Y
                IndexyList.Add(Trzymany)

                TrzymanyIndexPrecyzyjny.Add(Trzymany)

                ' Selects every piece whose rectangle overlaps the pressed piece's rectangle grown
                ' by 5% of its width on each side and 5% of its height above and below. A piece at
                ' X 100 with width 200 gives the band 90 to 310, so a piece with its left edge at
                ' 305 joins and one with its right edge at 85 does not.
                For Each element As Rectangle In LokalizacjaPuzzla
                    If ((element.Location.X >= LokalizacjaPuzzla.Item(Trzymany).Location.X - 0.05 * LokalizacjaPuzzla.Item(Trzymany).Width And element.Location.X <= LokalizacjaPuzzla.Item(Trzymany).Location.X + LokalizacjaPuzzla.Item(Trzymany).Width + 0.05 * LokalizacjaPuzzla.Item(Trzymany).Width) Or (element.Location.X + element.Width >= LokalizacjaPuzzla.Item(Trzymany).Location.X - 0.05 * LokalizacjaPuzzla.Item(Trzymany).Width And element.Location.X <= LokalizacjaPuzzla.Item(Trzymany).Location.X + LokalizacjaPuzzla.Item(Trzymany).Width + 0.05 * LokalizacjaPuzzla.Item(Trzymany).Width)) And ((element.Location.Y >= LokalizacjaPuzzla.Item(Trzymany).Location.Y - 0.05 * LokalizacjaPuzzla.Item(Trzymany).Height And element.Location.Y <= LokalizacjaPuzzla.Item(Trzymany).Location.Y + LokalizacjaPuzzla.Item(Trzymany).Height + 0.05 * LokalizacjaPuzzla.Item(Trzymany).Height) Or (element.Location.Y + element.Height >= LokalizacjaPuzzla.Item(Trzymany).Location.Y - 0.05 * LokalizacjaPuzzla.Item(Trzymany).Height And element.Location.Y <= LokalizacjaPuzzla.Item(Trzymany).Location.Y + LokalizacjaPuzzla.Item(Trzymany).Height + 0.05 * LokalizacjaPuzzla.Item(Trzymany).Height)) Then
                        ' IndexOf compares rectangles by value, so if two pieces have identical
                        ' rectangles only the lower index is found.
                        If Not (TrzymanyIndexPrecyzyjny.Contains(LokalizacjaPuzzla.IndexOf(element))) Then
                            TrzymanyIndexPrecyzyjny.Add(LokalizacjaPuzzla.IndexOf(element))

                            TrzymanyIndex.Item(LokalizacjaPuzzla.IndexOf(element)) = True

                            ' Every offset is taken from the same press point, so the group keeps
                            ' its layout while dragged.
                            OffsetX.Item(LokalizacjaPuzzla.IndexOf(element)) = LokalizacjaPuzzla.Item(LokalizacjaPuzzla.IndexOf(element)).X - e.X
                            OffsetY.Item(LokalizacjaPuzzla.IndexOf(element)) = LokalizacjaPuzzla.Item(LokalizacjaPuzzla.IndexOf(element)).Y - e.Y

                        End If
                    End If
                Next


                ' With Ctrl held, passes repeat until one pass expands no new held piece, which
                ' grabs every piece linked through a chain of neighbours. The loop ends because
                ' IndexyList only grows and holds at most one entry per piece.
                If My.Computer.Keyboard.CtrlKeyDown Then


                    Dim dalej As Boolean
                    While True

                        dalej = True
                        ' Only pieces from this press are flagged, since MouseUp clears every
                        ' flag. A piece added during a pass can be expanded later in that same
                        ' pass if its index is higher.
                        For i As Integer = 0 To TrzymanyIndex.Count - 1
                            If TrzymanyIndex.Item(i) = True Then
                                If Not (IndexyList.Contains(i)) Then

                                    IndexyList.Add(i)
                                    dalej = False

                                    For Each element As Rectangle In LokalizacjaPuzzla
                                        If ((element.Location.X >= LokalizacjaPuzzla.Item(i).Location.X - 0.05 * LokalizacjaPuzzla.Item(i).Width And element.Location.X <= LokalizacjaPuzzla.Item(i).Location.X + LokalizacjaPuzzla.Item(i).Width + 0.05 * LokalizacjaPuzzla.Item(i).Width) Or (element.Location.X + element.Width >= LokalizacjaPuzzla.Item(i).Location.X - 0.05 * LokalizacjaPuzzla.Item(i).Width And element.Location.X <= LokalizacjaPuzzla.Item(i).Location.X + LokalizacjaPuzzla.Item(i).Width + 0.05 * LokalizacjaPuzzla.Item(i).Width)) And ((element.Location.Y >= LokalizacjaPuzzla.Item(i).Location.Y - 0.05 * LokalizacjaPuzzla.Item(i).Height And element.Location.Y <= LokalizacjaPuzzla.Item(i).Location.Y + LokalizacjaPuzzla.Item(i).Height + 0.05 * LokalizacjaPuzzla.Item(i).Height) Or (element.Location.Y + element.Height >= LokalizacjaPuzzla.Item(i).Location.Y - 0.05 * LokalizacjaPuzzla.Item(i).Height And element.Location.Y <= LokalizacjaPuzzla.Item(i).Location.Y + LokalizacjaPuzzla.Item(i).Height + 0.05 * LokalizacjaPuzzla.Item(i).Height)) Then
                                            If Not (TrzymanyIndexPrecyzyjny.Contains(LokalizacjaPuzzla.IndexOf(element))) Then
                                                TrzymanyIndexPrecyzyjny.Add(LokalizacjaPuzzla.IndexOf(element))

                                                TrzymanyIndex.Item(LokalizacjaPuzzla.IndexOf(element)) = True

                                                OffsetX.Item(LokalizacjaPuzzla.IndexOf(element)) = LokalizacjaPuzzla.Item(LokalizacjaPuzzla.IndexOf(element)).X - e.X
                                                OffsetY.Item(LokalizacjaPuzzla.IndexOf(element)) = LokalizacjaPuzzla.Item(LokalizacjaPuzzla.IndexOf(element)).Y - e.Y

                                            End If
                                        End If
                                    Next
                                End If

                            End If

                        Next
                        If dalej = True Then
                            Exit While
                        End If
                    End While
                End If
            End If
        End If

    End Sub

    Private Sub Form1_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        Panel1.Enabled = True

        For i As Integer = 0 To WszystkiePuzzle.Count - 1

            ' Right and bottom are clamped before left and top, so a piece larger than the window
            ' ends up at 0. The limit is the client area, inside the border.
            If LokalizacjaPuzzla.Item(i).Location.X + WszystkiePuzzle.Item(i).Width > Me.ClientSize.Width Then

                LokalizacjaPuzzla.Item(i) = New Rectangle(Me.ClientSize.Width - WszystkiePuzzle.Item(i).Width, LokalizacjaPuzzla.Item(i).Location.Y, WszystkiePuzzle.Item(i).Width, WszystkiePuzzle.Item(i).Height)
            End If
            If LokalizacjaPuzzla.Item(i).Location.Y + WszystkiePuzzle.Item(i).Height > Me.ClientSize.Height Then

                LokalizacjaPuzzla.Item(i) = New Rectangle(LokalizacjaPuzzla.Item(i).Location.X, Me.ClientSize.Height - WszystkiePuzzle.Item(i).Height, WszystkiePuzzle.Item(i).Width, WszystkiePuzzle.Item(i).Height)
            End If

            If LokalizacjaPuzzla.Item(i).Location.X < 0 Then

                LokalizacjaPuzzla.Item(i) = New Rectangle(0, LokalizacjaPuzzla.Item(i).Location.Y, WszystkiePuzzle.Item(i).Width, WszystkiePuzzle.Item(i).Height)
            End If
            If LokalizacjaPuzzla.Item(i).Location.Y < 0 Then

                LokalizacjaPuzzla.Item(i) = New Rectangle(LokalizacjaPuzzla.Item(i).Location.X, 0, WszystkiePuzzle.Item(i).Width, WszystkiePuzzle.Item(i).Height)
            End If

            ' Releasing every piece ends all drags, and the selection is cleared next so Paint
            ' drops the tint.
            TrzymanyIndex.Item(i) = False
        Next

        TrzymanyIndexPrecyzyjny.Clear()

        Me.Invalidate()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object,
 ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The selection is non-empty only while a button is held, and nudged pieces are not
        ' clamped until MouseUp. The next MouseMove recomputes held pieces from the cursor and the
        ' unchanged offsets, which replaces any nudge.
        Select Case e.KeyCode

            Case Keys.Up

                For i As Integer = 0 To TrzymanyIndexPrecyzyjny.Count - 1


                    LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)) = New Rectangle(LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.X, LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.Y - 1, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Width, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Height)

                Next
            Case Keys.Left

                For i As Integer = 0 To TrzymanyIndexPrecyzyjny.Count - 1


                    LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)) = New Rectangle(LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.X - 1, LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.Y, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Width, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Height)

                Next
            Case Keys.Right

                For i As Integer = 0 To TrzymanyIndexPrecyzyjny.Count - 1


                    LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)) = New Rectangle(LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.X + 1, LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.Y, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Width, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Height)

                Next
            Case Keys.Down

                For i As Integer = 0 To TrzymanyIndexPrecyzyjny.Count - 1


                    LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)) = New Rectangle(LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.X, LokalizacjaPuzzla.Item(TrzymanyIndexPrecyzyjny.Item(i)).Location.Y + 1, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Width, WszystkiePuzzle.Item(TrzymanyIndexPrecyzyjny.Item(i)).Height)

                Next
        End Select

        ' The form repaints for any key, including keys that move nothing.
        Me.Invalidate()
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' The old background is disposed only after the new one is assigned, so the form never
        ' holds a disposed image. A track bar value of 50 gives opacity 0.5.
        Dim poprzedni As Image = Me.BackgroundImage
        Me.BackgroundImage = ZmienKrycie(My.Resources.sp, TrackBar1.Value / 100)
        poprzedni.Dispose()
    End Sub

    ''' <summary>
    ''' Returns a new bitmap that the caller owns. In the default identity ColorMatrix, Matrix33
    ''' scales only alpha, so 0.1 turns alpha 255 into about 25. A value of 1 leaves colours
    ''' unchanged and skips the attributes.
    ''' </summary>
    Public Shared Function ZmienKrycie(ByVal img As Image, Krycie As Single) As Bitmap
        Dim wynik As New Bitmap(img.Width, img.Height)
        Dim grafika As Graphics = Graphics.FromImage(wynik)

        Dim macierz As New Imaging.ColorMatrix
        macierz.Matrix33 = Krycie

        Dim atrybuty As New Imaging.ImageAttributes

        atrybuty.SetColorMatrix(macierz, Imaging.ColorMatrixFlag.[Default], Imaging.ColorAdjustType.Bitmap)

        If Krycie = 1 Then
            grafika.DrawImage(img, 0, 0, img.Width, img.Height)

        Else

            grafika.DrawImage(img, New Rectangle(0, 0, wynik.Width, wynik.Height),
                0, 0, img.Width, img.Height, GraphicsUnit.Pixel, atrybuty)

        End If

        ' Only the drawing surface is disposed here, and the finished bitmap is returned to the
        ' caller.
        grafika.Dispose()
        Return wynik

    End Function
End Class
