''' <summary>
''' Runs a whiteboard window: a background picture chosen by size sets the board, and a transparent
''' bitmap of the same size over it collects the strokes. Every reset assigns BackgroundImage, whose
''' change handler rebuilds the bitmap, its Graphics and the drawable rectangle, so setting a size
''' or layout clears the board. A press inside the drawable rectangle draws with the current colour,
''' while a press in the frame around it drags the window. Saving goes through the context menu,
''' whose opening turns black strokes transparent before either the drawing alone or the drawing
''' over the background is written. The salvato flag is cleared on every repaint and tool change and
''' set by a successful save, and it decides whether exit, close and new ask to save first.
''' </summary>
Public Class Form1

#Region "Variables"

    ''' <summary>
    ''' DrawArea is the drawable part of the board Lavagna. A drag inside Lavagna but
    ''' outside DrawArea moves the window instead of drawing.
    ''' </summary>
    Public DrawArea As Rectangle
    ''' <summary>
    ''' Whole board, sized from the background picture itself rather than from grandezzax_ and
    ''' grandezzay_; a 500x500 picture gives 0,0 to 500,500.
    ''' </summary>
    Private Lavagna As Rectangle
    ''' <summary>
    ''' Drawing layer of the board's size, painted over the background in Form1_Paint; it is
    ''' replaced, and so cleared, on every background change.
    ''' </summary>
    Public Immagine As Bitmap
    ''' <summary>
    ''' Graphics on Immagine used by MouseMove; it is disposed and reopened around each
    ''' MakeTransparent call, and whoever replaces it must set SmoothingMode again.
    ''' </summary>
    Private graph As Graphics
    ''' <summary>
    ''' Chosen on MouseDown and held for the whole drag: True draws, False moves the window.
    ''' </summary>
    Private Draw As Boolean
    ''' <summary>
    ''' Cursor shown outside the frame; the hand cursor replaces it while over the frame.
    ''' </summary>
    Private CurrentCursor As Cursor
    Private CurrentColor As Color
    ''' <summary>
    ''' Form position minus screen cursor position at the press, added back to the cursor while
    ''' dragging so the window keeps the same grab point.
    ''' </summary>
    Private mouseOffset As Point
    ''' <summary>
    ''' Last stroke point, where the next line starts or the next black stamp is centred.
    ''' </summary>
    Private InitDraw As Point
    ''' <summary>
    ''' Board size for the current Tipo, exposed read-only through grandezzax and grandezzay; the
    ''' 1000 layout pairs it with a height of 800.
    ''' </summary>
    Public grandezzax_ As Int32 = 500
    Public grandezzay_ As Int32 = 500
    ''' <summary>
    ''' Mirror of CurrentColor shown in TSTBcolore; it starts white, so Form1_Load gives a white
    ''' pen.
    ''' </summary>
    Public colore_ As Color = Color.White
    ''' <summary>
    ''' False after any repaint or tool pick, True only after a save that succeeded.
    ''' </summary>
    Private salvato As Boolean = False
    ''' <summary>
    ''' One of "250", "500" or "1000"; it selects which layout Cancel and the close-reset rebuild.
    ''' </summary>
    Private Tipo As String = "500"
    ''' <summary>
    ''' Carries the Close handler's choice across the context menu, which returns at once, to the
    ''' save handler.
    ''' </summary>
    Private Chiuso As Boolean = False

    Dim directoryprincipale As String

#End Region

    ''' <summary>
    ''' Load and MouseDown are wired here by AddHandler rather than Handles, so adding a Handles
    ''' clause to either would run it twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf Form1_Load
        AddHandler MouseDown, AddressOf Me_MouseDown
    End Sub

#Region "Methods"

    Public ReadOnly Property grandezzax As Int32
        Get
            Return grandezzax_
        End Get
    End Property
    Public ReadOnly Property grandezzay As Int32
        Get
            Return grandezzay_
        End Get
    End Property

    ''' <summary>
    ''' The size label and colour swatch are set by hand because Cancel touches neither, and the
    ''' cursor in place at load becomes the one restored outside the frame.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Tipo starts at "500", so Cancel gives the starting layout and board.
        OTSMCancel_Click(sender, e)
        TSTBdim.Text = "500x500"
        CurrentColor = colore_
        TSTBcolore.BackColor = colore_
        CurrentCursor = Me.Cursor
    End Sub

    ''' <summary>
    ''' Every reset block assigns the background, so the board is rebuilt empty at its size here.
    ''' The frame outside DrawArea, below the menu strip, moves the window.
    ''' </summary>
    Private Sub Form1_BackgroundImageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackgroundImageChanged
        Lavagna = New Rectangle(New Point(0, 0), Me.BackgroundImage.Size)
        ' With a 500x500 picture DrawArea runs from x 10 to 490 and from 10 below the menu strip
        ' down to y 490; the 10-pixel band outside it is the drag frame.
        DrawArea = Rectangle.FromLTRB(10, MenuStrip1.Bottom + 10, Lavagna.Right - 10, Lavagna.Bottom - 10)
        ' The old Graphics is disposed before Immagine is replaced, so it is not left pointing at
        ' the discarded bitmap.
        If graph IsNot Nothing Then graph.Dispose()
        ' A new Bitmap starts fully transparent, so the background shows through until strokes are
        ' added.
        Immagine = New Bitmap(Lavagna.Width, Lavagna.Height)
        graph = Graphics.FromImage(Immagine)
        graph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' graph goes before the board's bitmap, which the finalizer may otherwise free first.
    ''' </summary>
    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If graph IsNot Nothing Then graph.Dispose()
    End Sub

    ''' <summary>
    ''' The choice is made once per press: a press whose pixel lies in DrawArea starts a stroke
    ''' there, and any other press records the window's offset from the cursor.
    ''' </summary>
    Private Sub Me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Draw = PtInArea(e.Location, DrawArea)
        If Draw Then
            InitDraw = e.Location
        Else
            ' Form at 100,100 and cursor at 150,130 give an offset of -50,-30; moving the cursor
            ' to 200,180 then places the form at 150,150.
            mouseOffset = New Point(Me.Location.X - Control.MousePosition.X, Me.Location.Y - Control.MousePosition.Y)
        End If
    End Sub

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' The hand cursor shows only over the frame, the same region where a drag moves the
        ' window.
        If PtInArea(e.Location, Lavagna, DrawArea) Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = CurrentCursor
        End If
        ' Movement with no button down only updates the cursor.
        If e.Button <> Windows.Forms.MouseButtons.None Then
            If Draw Then
                ' A negative size flips the probe rectangle, so IntersectsWith needs the point
                ' inside DrawArea shrunk on each side. With -20 the point must be more than 10
                ' inside every edge, which keeps the 20-pixel stamp within the area. With -5, VB's
                ' \ gives -2, so the margins become 3 at left and top and 2 at right and bottom.
                If Me.PtInArea(e.Location, DrawArea, If(CurrentColor = Color.Black, -20, -5)) Then
                    ' Only Color.Black itself, as Color.FromName gives it from a tool's Tag,
                    ' stamps a filled 20-pixel circle centred on InitDraw; the same black picked
                    ' in ColorDialog compares unequal and draws lines. Black pixels are made
                    ' transparent before saving, so these stamps act as erasing.
                    If CurrentColor = Color.Black Then
                        Using b As New SolidBrush(CurrentColor)
                            graph.FillEllipse(b, New Rectangle(InitDraw.X - 10, InitDraw.Y - 10, 20, 20))
                        End Using
                    Else
                        ' Any other colour draws a 5-pixel segment from the last point to the
                        ' cursor.
                        Using p As New Pen(CurrentColor, 5)
                            graph.DrawLine(p, InitDraw, e.Location)
                        End Using
                    End If
                    ' Only the left button moves the anchor, so a left drag traces a path while a
                    ' right drag keeps every line starting from, or the stamp sitting at, the
                    ' press point.
                    If e.Button = Windows.Forms.MouseButtons.Left Then
                        InitDraw = e.Location
                    End If
                    ' Invalidate leads to Form1_Paint, which shows the stroke and also clears
                    ' salvato.
                    Me.Invalidate()
                End If
            Else
                ' The window follows the cursor only while the cursor stays over the frame.
                If PtInArea(e.Location, Lavagna, DrawArea) Then
                    Dim pt As Point = Control.MousePosition
                    pt.Offset(mouseOffset.X, mouseOffset.Y)
                    Me.Location = pt
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Treats pt as the centre of an sz-by-sz square and tests it for overlap; the default of 1
    ''' gives a 1x1 square at pt, since 1 \ 2 is 0, which amounts to a plain point-in-rectangle
    ''' test.
    ''' </summary>
    Public Function PtInArea(ByVal pt As Point, ByVal area As Rectangle, Optional ByVal sz As Integer = 1) As Boolean
        Return area.IntersectsWith(New Rectangle(pt.X - sz \ 2, pt.Y - sz \ 2, sz, sz))
    End Function

    ''' <summary>
    ''' True when Pt lies in area1 but not in area2; with Lavagna and DrawArea this picks out the
    ''' frame. And evaluates both tests every time.
    ''' </summary>
    Public Function PtInArea(ByVal Pt As Point, ByVal area1 As Rectangle, ByVal area2 As Rectangle) As Boolean
        Return (area1.IntersectsWith(New Rectangle(Pt.X, Pt.Y, 1, 1)) _
                    And Not area2.IntersectsWith(New Rectangle(Pt.X, Pt.Y, 1, 1)))
    End Function

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Immagine IsNot Nothing Then
            e.Graphics.DrawImage(Immagine, New Point(0, 0))
        End If

        ' The 3D border is drawn after the image so it stays on top of strokes along the edge.
        ControlPaint.DrawBorder3D(e.Graphics, Me.ClientRectangle)
        ' Any repaint, whatever its cause, marks the board unsaved.
        salvato = False
    End Sub

    Private Sub PictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox1.Click, _
        PictureBox2.Click, _
        PictureBox4.Click, _
        PictureBox5.Click, _
        PictureBox3.Click, _
        Eraser.Click
        ' The tool's picture becomes the cursor, and its Tag must hold a known colour name for
        ' Color.FromName to yield that colour.
        CurrentCursor = New Cursor(New Bitmap(CType(sender, PictureBox).Image).GetHicon)
        CurrentColor = Color.FromName(CType(sender, PictureBox).Tag.ToString)
        colore_ = CurrentColor
        TSTBcolore.BackColor = colore_
        salvato = False
    End Sub

    Private Sub PictureBox6_MouseUp(ByVal sender As Object, _
      ByVal e As System.Windows.Forms.MouseEventArgs) _
      Handles PictureBox6.MouseUp
        ' PictureBox6 opens the save menu at the point where the button is released.
        ContextMenuStrip1.Show(PictureBox6, e.Location)
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, _
      ByVal e As System.ComponentModel.CancelEventArgs) _
      Handles ContextMenuStrip1.Opening
        ' Size in pixels of the thumbnail shown on the SalvaImmagine item.
        Dim WidthHeight As Integer = 64
        Try
            Using b As New Bitmap(WidthHeight, WidthHeight),
                  g As Graphics = Graphics.FromImage(b)
                ' Opening runs before either save item can be clicked, so black strokes are
                ' already transparent for both. graph is closed first and reopened afterwards so
                ' MouseMove keeps a Graphics on Immagine, with anti-aliasing restored.
                graph.Dispose()
                Immagine.MakeTransparent(Color.Black)
                graph = Graphics.FromImage(Immagine)
                graph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.DrawImage(Immagine, New Rectangle(0, 0, WidthHeight, WidthHeight))
                ' A clone is stored because b is disposed when the Using block ends.
                SalvaImmagine.Image = DirectCast(b.Clone, Image)
            End Using
        Catch ex As Exception
            ' A failure only marks the board unsaved; the menu still opens.
            salvato = False
        End Try
    End Sub
    ''' <summary>
    ''' Shared by both save items: SalvaImmagine writes the drawing alone and SalvaLavagna writes
    ''' the drawing over the background. Exit Try leaves through the Using blocks, so their objects
    ''' are still disposed.
    ''' </summary>
    Private Sub SalvaImmagine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalvaImmagine.Click, SalvaLavagna.Click
        Using a As New SaveFileDialog
            a.Filter = "Immagini png|*.png"
            a.FileName = "Nuova immagine"
            a.RestoreDirectory = True
            If a.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' This branch leaves graph with smoothing off, and later strokes keep that
                    ' setting until the menu opens again or the background changes.
                    If sender Is SalvaImmagine Then
                        graph.Dispose()
                        Immagine.MakeTransparent(Color.Black)
                        graph = Graphics.FromImage(Immagine)
                        graph.SmoothingMode = Drawing2D.SmoothingMode.None
                        ' Image.Save with only a file name writes a memory bitmap as PNG, matching
                        ' the dialog filter, and keeps the transparent pixels.
                        Immagine.Save(a.FileName)
                        salvato = True
                        Exit Try
                    End If
                    Using b As New Bitmap(Lavagna.Width, Lavagna.Height)
                        Using g As Graphics = Graphics.FromImage(b)
                            g.SmoothingMode = Drawing2D.SmoothingMode.None
                            ' The background is drawn first and the drawing over it, so erased,
                            ' transparent parts show the background in the saved file.
                            g.DrawImage(Me.BackgroundImage, New Rectangle(0, 0, Lavagna.Width, Lavagna.Height))
                            g.DrawImage(Immagine, New Rectangle(0, 0, Lavagna.Width, Lavagna.Height))
                            b.Save(a.FileName)
                            salvato = True
                            Exit Try
                        End Using
                    End Using
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    salvato = False
                End Try
            Else
                ' Cancelling the dialog counts as not saved, so a pending close does not reset the
                ' board.
                salvato = False
            End If

        End Using


        ' Chiuso is set by Close when the user chose to save. After a save that succeeded the board
        ' is reset to the current size; the flag is cleared in any case.
        If Chiuso = True And salvato = True Then
            ' Tipo picks which of the three layouts to rebuild; any other value leaves the board
            ' as it is.
            If Tipo = "250" Then
                Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo250.jpg")
                ' Each size makes the form the board plus 20 wide, and the tools sit at board
                ' height plus 3 (250 gives 270 and 253). These per-size values are
                ' repeated in the size, Cancel, Close and New handlers and must stay equal.
                Me.Width = 270
                Me.Height = 270
                grandezzax_ = 250
                grandezzay_ = 250
                Me.GroupBox1.Location = New Point(0, 253)
            ElseIf Tipo = "500" Then
                Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo500.jpg")
                Me.Width = 520
                Me.Height = 602
                grandezzax_ = 500
                grandezzay_ = 500
                Me.GroupBox1.Location = New Point(0, 503)
            ElseIf Tipo = "1000" Then
                Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo1000.jpg")
                Me.Width = 1020
                Me.Height = 600
                grandezzax_ = 1000
                grandezzay_ = 800
                Me.GroupBox1.Location = New Point(0, 803)
            End If
        End If
        Chiuso = False
    End Sub


    Private Sub TSMper1_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles TSMper1.Click
        Dim result As MsgBoxResult

        result = MsgBox("Attenzione il cambiamento di dimensioni cancellera' la lavagna, vuoi continuare?", MsgBoxStyle.YesNo, "Richiesta")

        ' Only an explicit No cancels.
        If result <> MsgBoxResult.No Then

        ' Setting BackgroundImage fires Form1_BackgroundImageChanged, which clears the drawing at
        ' the new size.
        Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo500.jpg")
        Me.Width = 520
        Me.Height = 602
        grandezzax_ = 500
        grandezzay_ = 500
        Me.GroupBox1.Location = New Point(0, 503)
        Tipo = "500"
        TSTBdim.Text = "500x500"
        End If

    End Sub

    Private Sub TSMper2_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles TSMper2.Click
        Dim result As MsgBoxResult

        result = MsgBox("Attenzione il cambiamento di dimensioni cancellera' la lavagna, vuoi continuare?", MsgBoxStyle.YesNo, "Richiesta")

        If result <> MsgBoxResult.No Then

        ' Tipo and the size label are set after the layout so that Cancel and the close-reset
        ' later rebuild this same size.
        Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo1000.jpg")
        Me.Width = 1020
        Me.Height = 600
        grandezzax_ = 1000
        grandezzay_ = 800
        Me.GroupBox1.Location = New Point(0, 803)
       Tipo = "1000"
       TSTBdim.Text = "1000x800"
        End If

    End Sub

    Private Sub TSMDiviso2_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles TSMDiviso2.Click

        Dim result As MsgBoxResult

        result = MsgBox("Attenzione il cambiamento di dimensioni cancellera' la lavagna, vuoi continuare?", MsgBoxStyle.YesNo, "Richiesta")

        If result <> MsgBoxResult.No Then

            ' Height is set before the picture here; the order has no effect, because the rebuild
            ' reads only the picture's size and the menu strip.
            Me.Height = 270
            Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo250.jpg")
            Me.Width = 270
            grandezzax_ = 250
            grandezzay_ = 250
            Me.GroupBox1.Location = New Point(0, 253)
            Tipo = "250"
            TSTBdim.Text = "250x250"
            End If

    End Sub

    Private Sub OTSMcolor_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMcolor.Click
        ' After Cancel the pen keeps its colour.
        If Me.ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' CurrentColor drives drawing; colore_ and the swatch only mirror it.
        CurrentColor = ColorDialog1.Color
            colore_ = CurrentColor
            TSTBcolore.BackColor = colore_
    End Sub

    Private Sub OTSMexit_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMexit.Click
        Dim result As MsgBoxResult

        ' With an unsaved board, No closes without saving and Yes only opens the save menu, which
        ' returns at once. salvato is then still False below, so the window stays open until the
        ' user saves and chooses Exit again.
        If salvato = False Then
            result = MsgBox("Attenzione la lavagna/disegno non è stata salvata, vuoi salvarla?", MsgBoxStyle.YesNo, "Richiesta")

            If result = MsgBoxResult.No Then
                Me.Close()
                Exit Sub
            End If
            ContextMenuStrip1.Show()
        End If

        If salvato = True Then
            Me.Close()

        End If


    End Sub

    Private Sub OTSMCancel_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMCancel.Click
   ' Rebuilds the board at the size in Tipo and clears the drawing; Tipo and TSTBdim are left as
   ' they are, so they stay in agreement.
   If Tipo = "250" Then
            Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo250.jpg")
            Me.Width = 270
            Me.Height = 270
            grandezzax_ = 250
            grandezzay_ = 250
            Me.GroupBox1.Location = New Point(0, 253)
        ElseIf Tipo = "500" Then
            Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo500.jpg")
            Me.Width = 520
            Me.Height = 602
            grandezzax_ = 500
            grandezzay_ = 500
            Me.GroupBox1.Location = New Point(0, 503)
        ElseIf Tipo = "1000" Then
            Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo1000.jpg")
            Me.Width = 1020
            Me.Height = 600
            grandezzax_ = 1000
            grandezzay_ = 800
            Me.GroupBox1.Location = New Point(0, 803)
        End If
    End Sub
    Private Sub OTSMabout_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMabout.Click
        AboutBox.ShowDialog()
    End Sub
    Private Sub OTSMhelp_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMhelp.Click
        FrmHelp.ShowDialog()
    End Sub

    Private Sub OTSMclose_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMclose.Click
        Dim result As MsgBoxResult


        ' No discards the drawing by rebuilding the current size. Yes sets Chiuso and opens the
        ' save menu, so the rebuild waits for a successful save in SalvaImmagine_Click. A board
        ' already saved is left as it is.
        If salvato = False Then
            result = MsgBox("Attenzione la lavagna/disegno non è stata salvata, vuoi salvarla?", MsgBoxStyle.YesNo, "Richiesta")

            If result = MsgBoxResult.No Then
                If Tipo = "250" Then
                    Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo250.jpg")
                    Me.Width = 270
                    Me.Height = 270
                    grandezzax_ = 250
                    grandezzay_ = 250
                    Me.GroupBox1.Location = New Point(0, 253)
                ElseIf Tipo = "500" Then
                    Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo500.jpg")
                    Me.Width = 520
                    Me.Height = 602
                    grandezzax_ = 500
                    grandezzay_ = 500
                    Me.GroupBox1.Location = New Point(0, 503)
                ElseIf Tipo = "1000" Then
                    Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo1000.jpg")
                    Me.Width = 1020
                    Me.Height = 600
                    grandezzax_ = 1000
                    grandezzay_ = 800
                    Me.GroupBox1.Location = New Point(0, 803)
                End If
            Else
                Chiuso = True


                ContextMenuStrip1.Show()

            End If

        End If
    End Sub
    Private Sub OTSMsave_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMsave.Click
        ContextMenuStrip1.Show()
    End Sub
    Private Sub OTSMsaveas_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMsaveas.Click
        ContextMenuStrip1.Show()
    End Sub

    Private Sub OTSMnew_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMnew.Click
        Dim result As MsgBoxResult
        Dim result2 As MsgBoxResult
        ' New always goes to the 500x500 layout. When unsaved, No asks for confirmation and then
        ' resets, while Yes opens the save menu and ends without a reset, since salvato is still
        ' False below. A saved board only needs the confirmation.
        If salvato = False Then

            result = MsgBox("Attenzione la lavagna/disegno non è stata salvata, vuoi salvarla?", MsgBoxStyle.YesNo, "Richiesta")

            If result = MsgBoxResult.No Then

                result2 = MsgBox("Attenzione il cambiamento di dimensioni cancellera' la lavagna, vuoi continuare?", MsgBoxStyle.YesNo, "Richiesta")

                If result2 <> MsgBoxResult.No Then
                    Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo500.jpg")
                    Me.Width = 520
                    Me.Height = 602
                    grandezzax_ = 500
                    grandezzay_ = 500
                    Me.GroupBox1.Location = New Point(0, 503)
                    Tipo = "500"
                    TSTBdim.Text = "500x500"
                End If
                Exit Sub

            End If


            ContextMenuStrip1.Show()
        End If

        If salvato = True Then

            result2 = MsgBox("Attenzione il cambiamento di dimensioni cancellera' la lavagna, vuoi continuare?", MsgBoxStyle.YesNo, "Richiesta")

            If result2 <> MsgBoxResult.No Then

                Me.BackgroundImage = Drawing.Image.FromFile(My.Computer.FileSystem.CurrentDirectory & "/immagini/sfondo500.jpg")
                Me.Width = 520
                Me.Height = 602
                grandezzax_ = 500
                grandezzay_ = 500
                Me.GroupBox1.Location = New Point(0, 503)
                Tipo = "500"
                TSTBdim.Text = "500x500"

            End If

        End If

    End Sub
    Private Sub OTSMopen_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMopen.Click
        Try
            Using a As New OpenFileDialog
                a.Filter = "Immagini png|*.png"
                a.FileName = "Nuova immagine"
                a.RestoreDirectory = True
                If a.ShowDialog = Windows.Forms.DialogResult.OK Then

                    ' FromFile keeps the file open until bmp is disposed, which happens after the
                    ' fill.
                    Dim bmp As Bitmap = CType(Drawing.Bitmap.FromFile(a.FileName, True), Bitmap)

                    Dim br As New TextureBrush(bmp)

                    br.WrapMode = Drawing2D.WrapMode.Tile

                    Dim g As Graphics = Graphics.FromImage(Immagine)
                    ' The texture tiles the picture across an ellipse of the board's size placed
                    ' at 90,110, painted into the drawing layer.
                    g.FillEllipse(br, New RectangleF(90, 110, grandezzax_, grandezzay_))

                    g.Dispose()
                    br.Dispose()
                    bmp.Dispose()
                    Me.Invalidate()
                End If
            End Using
        Catch ex As Exception
            ' Any failure, including an unreadable picture, shows this same message.
            MessageBox.Show("There was an error opening the bitmap." & _
                      "Please check the path.")
        End Try
    End Sub

    Private Sub OTSMprint_Click(ByVal sender As System.object, ByVal e As System.EventArgs) Handles OTSMprint.Click
        Form2.ShowDialog()
    End Sub


    Private Sub CloseButtonsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButtonsToolStripMenuItem.Click




        ' Hides or shows the tool group and changes the item text to the action the next click
        ' will take.
        If GroupBox1.Visible = True Then
            CloseButtonsToolStripMenuItem.Text = "&Open Buttons"
            GroupBox1.Visible = False
        Else
            CloseButtonsToolStripMenuItem.Text = "&Close Buttons"
            GroupBox1.Visible = True

        End If

    End Sub

#End Region


End Class
