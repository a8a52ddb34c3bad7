<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Checks the main form through its own events and menu items: strokes in the chosen colour or with
''' the eraser, moving the window by its frame, saving the drawing or the whole board, resizing the
''' board, and the close, new, open and exit flows with their save questions. Tests run one at a
''' time, as set by the assembly attribute above, because they share the single form from My.Forms
''' and the module's list of pending answers. Tratto draws with one mouse-down and one mouse-move.
''' Vuoto tests for a transparent pixel, which marks a spot in the drawing with nothing on it.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Colours are compared as ARGB integers, because a Color read by GetPixel does not equal the
    ''' named Color.Red even when its channels match.
    ''' </summary>
    Private ReadOnly Rosso As Integer = Color.Red.ToArgb

    ''' <summary>
    ''' Each save gets a new GUID name in the temp folder, so no test reads another test's file.
    ''' </summary>
    Private Shared Function NuovoPng() As String
        Return Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString & ".png")
    End Function

    <Fact>
    Sub StartsWithThe500Board()
        ConLavagna(Sub(f)
                       ' The background, the size text and the drawing must all start at 500 by
                       ' 500.
                       Assert.Equal(New Size(500, 500), f.BackgroundImage.Size)
                       Assert.Equal("500x500", f.TSTBdim.Text)
                       Assert.Equal(New Size(500, 500), f.Immagine.Size)
                   End Sub)
    End Sub

    <Fact>
    Sub StrokeInChosenColourLandsInTheDrawing()
        ConLavagna(Sub(f)
                       ' Clicking PictureBox3 is expected to choose red, as both asserts below
                       ' show.
                       Evento(f.PictureBox3, "Click", EventArgs.Empty)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       ' Pixel 150,100 lies midway along the stroke from 100,100 to 200,100.
                       Assert.Equal(Rosso, f.Immagine.GetPixel(150, 100).ToArgb)
                       Assert.Equal(Color.Red, f.TSTBcolore.BackColor)
                   End Sub)
    End Sub

    <Fact>
    Sub EraserPaintsTheStrokeBlack()
        ConLavagna(Sub(f)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       Evento(f.Eraser, "Click", EventArgs.Empty)
                       ' The one-pixel eraser stroke at 150 sits over the middle of the first
                       ' stroke. That stroke, drawn in the starting colour, must still be white at
                       ' 120, outside the eraser.
                       Tratto(f, New Point(150, 100), New Point(151, 100))
                       Assert.Equal(Color.Black.ToArgb, f.Immagine.GetPixel(150, 100).ToArgb)
                       Assert.Equal(Color.White.ToArgb, f.Immagine.GetPixel(120, 100).ToArgb)
                   End Sub)
    End Sub

    <Fact>
    Sub PenColorTakesTheDialogsColour()
        ConLavagna(Sub(f)
                       ' The dialog's colour is set beforehand, and Ok accepts it unchanged.
                       f.ColorDialog1.Color = Color.Orange
                       ' The answer has to be queued before the click, because the click does not
                       ' return until the modal dialog closes.
                       Rispondi(Ok)
                       f.OTSMcolor.PerformClick()
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       Assert.Equal(Color.Orange.ToArgb, f.Immagine.GetPixel(150, 100).ToArgb)
                       Assert.Equal(Color.Orange, f.TSTBcolore.BackColor)
                   End Sub)
    End Sub

    <Fact>
    Sub DraggingTheFrameMovesTheWindowAndDrawsNothing()
        ConLavagna(Sub(f)
                       Dim prima = f.Location
                       ' The press at x = 4 is on the window's edge. The cursor then moves 40
                       ' right and 30 down while the move event keeps the old point 4,300, so the
                       ' form is expected to follow Cursor.Position rather than the event's
                       ' coordinates.
                       Cursor.Position = f.PointToScreen(New Point(4, 300))
                       Evento(f, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 4, 300, 0))
                       Cursor.Position = f.PointToScreen(New Point(44, 330))
                       Evento(f, "MouseMove", New MouseEventArgs(MouseButtons.Left, 1, 4, 300, 0))
                       Assert.Equal(New Point(prima.X + 40, prima.Y + 30), f.Location)
                       ' Point 24,315 is midway between 4,300 and 44,330, where a stroke would
                       ' have passed if the drag had drawn.
                       Assert.True(Vuoto(f.Immagine, 24, 315))
                   End Sub)
    End Sub

    <Fact>
    Sub SalvaImmagineSavesTheDrawingWithErasedAndEmptyPartsTransparent()
        Dim p = NuovoPng()
        ConLavagna(Sub(f)
                       Evento(f.PictureBox3, "Click", EventArgs.Empty)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       Evento(f.Eraser, "Click", EventArgs.Empty)
                       Tratto(f, New Point(150, 100), New Point(151, 100))
                       ' The path is typed into the save dialog that the menu item opens.
                       Rispondi(NomeFile(p))
                       f.SalvaImmagine.PerformClick()
                   End Sub)
        Using b As New Bitmap(p)
            ' The red stroke is kept at 120, while the erased pixel at 150 and the untouched area
            ' at 300,300 must both come out transparent.
            Assert.Equal(Rosso, b.GetPixel(120, 100).ToArgb)
            Assert.True(Vuoto(b, 150, 100))
            Assert.True(Vuoto(b, 300, 300))
        End Using
    End Sub

    <Fact>
    Sub SalvaLavagnaSavesBackgroundAndDrawingAtTheBoardsSize()
        Dim p = NuovoPng()
        Dim sfondo As Color
        ConLavagna(Sub(f)
                       Evento(f.PictureBox3, "Click", EventArgs.Empty)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       ' The background's own pixel at 300,300, away from the stroke, is what the
                       ' saved board must show there.
                       sfondo = CType(f.BackgroundImage, Bitmap).GetPixel(300, 300)
                       Rispondi(NomeFile(p))
                       f.SalvaLavagna.PerformClick()
                   End Sub)
        Using b As New Bitmap(p)
            Assert.Equal(New Size(500, 500), b.Size)
            Assert.Equal(Rosso, b.GetPixel(150, 100).ToArgb)
            Assert.Equal(sfondo.ToArgb, b.GetPixel(300, 300).ToArgb)
        End Using
    End Sub

    <Fact>
    Sub DimensionChangesTheBoardOnlyWhenConfirmed()
        ConLavagna(Sub(f)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       ' With No, the board stays 500x500 and keeps the stroke. With Si, both
                       ' images shrink to 250 by 250 and the drawing is emptied, so 150,100
                       ' becomes transparent.
                       Rispondi(No)
                       f.TSMDiviso2.PerformClick()
                       Assert.Equal("500x500", f.TSTBdim.Text)
                       Assert.False(Vuoto(f.Immagine, 150, 100))
                       Rispondi(Si)
                       f.TSMDiviso2.PerformClick()
                       Assert.Equal("250x250", f.TSTBdim.Text)
                       Assert.Equal(New Size(250, 250), f.BackgroundImage.Size)
                       Assert.Equal(New Size(250, 250), f.Immagine.Size)
                       Assert.True(Vuoto(f.Immagine, 150, 100))
                       Rispondi(Si)
                       f.TSMper2.PerformClick()
                       Assert.Equal(New Size(1000, 800), New Size(f.grandezzax, f.grandezzay))
                       ' After a confirmed resize, the tools group must sit below the drawing, not
                       ' over it.
                       Assert.True(f.GroupBox1.Top >= f.Immagine.Height)
                   End Sub)
    End Sub

    <Fact>
    Sub PenCancelEmptiesTheBoardAtItsSize()
        ConLavagna(Sub(f)
                       Rispondi(Si)
                       f.TSMper2.PerformClick()
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       ' Cancel empties the drawing but keeps the enlarged 1000 by 800 size.
                       f.OTSMCancel.PerformClick()
                       Assert.Equal(New Size(1000, 800), f.Immagine.Size)
                       Assert.True(Vuoto(f.Immagine, 150, 100))
                       Assert.True(f.GroupBox1.Top >= f.Immagine.Height)
                   End Sub)
    End Sub

    <Fact>
    Sub CloseWithoutSavingEmptiesTheBoard()
        ConLavagna(Sub(f)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       ' Answering No to the save question empties the board at once.
                       Rispondi(No)
                       f.OTSMclose.PerformClick()
                       Assert.True(Vuoto(f.Immagine, 150, 100))
                   End Sub)
    End Sub

    <Fact>
    Sub CloseWithSavingSavesThenEmptiesTheBoard()
        Dim p = NuovoPng()
        ConLavagna(Sub(f)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       Rispondi(Si)
                       ' Si does not save by itself. The save is made next through SalvaImmagine,
                       ' after which the board is emptied, while the file keeps the stroke.
                       f.OTSMclose.PerformClick()
                       Rispondi(NomeFile(p))
                       f.SalvaImmagine.PerformClick()
                       Assert.True(Vuoto(f.Immagine, 150, 100))
                   End Sub)
        Using b As New Bitmap(p)
            Assert.False(Vuoto(b, 150, 100))
        End Using
    End Sub

    <Fact>
    Sub CloseWithACancelledSaveKeepsTheDrawingUnsaved()
        ConLavagna(Sub(f)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       Rispondi(Si)
                       f.OTSMclose.PerformClick()
                       ' Cancelling the save dialog keeps the drawing, and the later exit with Si
                       ' still waits for a save, so the form stays undisposed.
                       Rispondi(Annulla)
                       f.SalvaImmagine.PerformClick()
                       Assert.False(Vuoto(f.Immagine, 150, 100))
                       Rispondi(Si)
                       f.OTSMexit.PerformClick()
                       Assert.False(f.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Sub NewGoesBackToAnEmpty500Board()
        ConLavagna(Sub(f)
                       Rispondi(Si)
                       f.TSMDiviso2.PerformClick()
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       ' The first window is answered with No and the next one with Si, which must
                       ' bring back an empty 500 by 500 board.
                       Rispondi(No, Si)
                       f.OTSMnew.PerformClick()
                       Assert.Equal("500x500", f.TSTBdim.Text)
                       Assert.Equal(New Size(500, 500), f.Immagine.Size)
                       Assert.True(Vuoto(f.Immagine, 150, 100))
                   End Sub)
    End Sub

    <Fact>
    Sub OpenPaintsTheImageIntoTheDrawing()
        Dim p = NuovoPng()
        ' A 20 by 20 red PNG is written to be opened.
        Using b As New Bitmap(20, 20), g = Graphics.FromImage(b)
            g.Clear(Color.Red)
            b.Save(p)
        End Using
        Dim titolo As String = Nothing
        ConLavagna(Sub(f)
                       ' Ok would answer a save dialog's overwrite question, so that a save dialog
                       ' makes the test fail rather than hang.
                       Rispondi(Sub(d)
                                    ' The title tells an open dialog from a save dialog.
                                    titolo = d.Text
                                    NomeFile(p)(d)
                                End Sub, Ok)
                       f.OTSMopen.PerformClick()
                       Assert.Equal("Open", titolo)
                       ' The opened red image is expected to cover pixel 340,360 of the drawing.
                       Assert.Equal(Rosso, f.Immagine.GetPixel(340, 360).ToArgb)
                   End Sub)
    End Sub

    <Fact>
    Sub CloseButtonsHidesAndShowsTheTools()
        ConLavagna(Sub(f)
                       ' The item toggles the tools group's visibility and switches its own text.
                       f.CloseButtonsToolStripMenuItem.PerformClick()
                       Assert.False(f.GroupBox1.Visible)
                       Assert.Equal("&Open Buttons", f.CloseButtonsToolStripMenuItem.Text)
                       f.CloseButtonsToolStripMenuItem.PerformClick()
                       Assert.True(f.GroupBox1.Visible)
                   End Sub)
    End Sub

    <Fact>
    Sub ExitWithoutSavingClosesTheWindow()
        ConLavagna(Sub(f)
                       ' With nothing drawn, answering No closes and disposes the form.
                       Rispondi(No)
                       f.OTSMexit.PerformClick()
                       Assert.True(f.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Sub ExitWithSavingWaitsForTheSave()
        ConLavagna(Sub(f)
                       Tratto(f, New Point(100, 100), New Point(200, 100))
                       Rispondi(Si)
                       ' Answering Si keeps the form open and shows ContextMenuStrip1, from which
                       ' the save is then chosen.
                       f.OTSMexit.PerformClick()
                       Assert.False(f.IsDisposed)
                       Assert.True(f.ContextMenuStrip1.Visible)
                   End Sub)
    End Sub

End Class
