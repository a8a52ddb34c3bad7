''' <summary>
''' Checks the windows that the main form's menu opens. The print preview's print button must send
''' exactly one page to the printer. The about and help windows must show the expected text, read
''' from their controls. Each test runs on the main form given by ConLavagna, and Rispondi answers
''' the window that each menu item opens.
''' </summary>
Public Class FinestreTests

    <Fact>
    Sub PrintSendsTheBoardsPageToThePrinter()
        ' The test counts on the default printer writing its output as a PDF in this folder, so
        ' the files already there are noted and only a new one counts.
        Dim cartella = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(cartella)
        Dim prima = Directory.GetFiles(cartella, "*.pdf")
        ConLavagna(Sub(f)
                       Rispondi(Sub(d)
                                    d.Refresh()
                                    CType(d, Scarabocchio.Form2).BtnStampa.PerformClick()
                                    CType(d, Scarabocchio.Form2).BtnChiudi.PerformClick()
                                End Sub)
                       f.OTSMprint.PerformClick()
                   End Sub)
        Dim nuovi() As String = {}
        ' Polls for up to 30 seconds (60 × 500 ms), since the file can appear after Print has
        ' returned.
        For i = 1 To 60
            Threading.Thread.Sleep(500)
            nuovi = Directory.GetFiles(cartella, "*.pdf").Except(prima).ToArray()
            If nuovi.Length > 0 Then Exit For
        Next
        Assert.Single(nuovi)
        ' A file can show up before it is fully written, so the pause lets it finish before it is
        ' read.
        Threading.Thread.Sleep(1000)
        Dim pdf = File.ReadAllText(nuovi(0))
        ' One page object in the PDF means the board was printed on a single page.
        Assert.Single(Text.RegularExpressions.Regex.Matches(pdf, "/Type\s*/Page\b"))
    End Sub

    ''' <summary>
    ''' Joins the texts of all the dialog's controls with spaces, then presses its accept button.
    ''' The answer is set up before the click, which blocks while the dialog is shown modally, so
    ''' letto is filled in by the time PerformClick returns.
    ''' </summary>
    Private Shared Function Testo(voce As ToolStripMenuItem) As String
        Dim letto As String = Nothing
        Rispondi(Sub(d)
                     letto = String.Join(" ", d.Controls.Cast(Of Control).Select(Function(c) c.Text))
                     CType(d.AcceptButton, Button).PerformClick()
                 End Sub)
        voce.PerformClick()
        Return letto
    End Function

    <Fact>
    Sub AboutShowsNameVersionAndAuthor()
        ConLavagna(Sub(f)
                       Dim t = Testo(f.OTSMabout)
                       Assert.Contains("Scarabocchio Plus", t)
                       Assert.Contains("1.1", t)
                       Assert.Contains("Luca Bianchi", t)
                   End Sub)
    End Sub

    <Fact>
    Sub HelpShowsTheGuide()
        ConLavagna(Sub(f)
                       Dim t = Testo(f.OTSMhelp)
                       Assert.Contains("gomma", t)
                       Assert.Contains("Stage > Dimension", t)
                   End Sub)
    End Sub

End Class
