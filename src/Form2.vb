Public Class Form2

    ''' <summary>
    ''' Form1's own document, so the preview and the printer get the same page.
    ''' </summary>
    Private WithEvents Documento As Drawing.Printing.PrintDocument

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Documento = Form1.PrintDocument1
        PrintPreviewControl1.Document = Documento
    End Sub

    Private Sub Form2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The board may have changed since the last time the window was shown.
        If Visible Then PrintPreviewControl1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' The board as the user sees it: the background, then the drawing on top.
    ''' </summary>
    Private Sub Documento_PrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs) Handles Documento.PrintPage
        Dim area As New Rectangle(e.MarginBounds.Location, New Size(Form1.grandezzax, Form1.grandezzay))
        e.Graphics.DrawImage(Form1.BackgroundImage, area)
        e.Graphics.DrawImage(Form1.Immagine, area)
    End Sub

    Private Sub BtnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStampa.Click
        ' The preview leaves its own controller on the document; this one sends the job to the printer.
        Documento.PrintController = New Drawing.Printing.StandardPrintController
        Documento.Print()
    End Sub

    Private Sub BtnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChiudi.Click
        Me.Close()
    End Sub

End Class
