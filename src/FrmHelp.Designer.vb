<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHelp
    Inherits System.Windows.Forms.Form

    'Form si esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtGuida = New System.Windows.Forms.TextBox()
        Me.BtnChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TxtGuida
        '
        Me.TxtGuida.Location = New System.Drawing.Point(12, 12)
        Me.TxtGuida.Multiline = True
        Me.TxtGuida.Name = "TxtGuida"
        Me.TxtGuida.ReadOnly = True
        Me.TxtGuida.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGuida.Size = New System.Drawing.Size(460, 360)
        Me.TxtGuida.TabIndex = 0
        Me.TxtGuida.TabStop = False
        Me.TxtGuida.Lines = New String() { _
            "Scarabocchio Plus è una lavagna su cui disegnare col mouse.", _
            "", _
            "Si disegna tenendo premuto il tasto sinistro sulla lavagna. La cornice sottile attorno alla lavagna sposta la finestra: trascinala col mouse.", _
            "", _
            "Strumenti in basso:", _
            "- i cinque quadretti colorati (verde, azzurro, rosso, giallo, bianco) scelgono il colore della penna;", _
            "- la gomma cancella il disegno: le parti cancellate restano trasparenti nell'immagine salvata;", _
            "- il quadretto del salvataggio apre il menu con Salva immagine (solo il disegno, in PNG con le parti vuote trasparenti) e Salva lavagna (sfondo e disegno insieme, in PNG). Lo stesso menu si apre col tasto destro sulla lavagna.", _
            "", _
            "File > Open...: dipinge sul disegno, dentro un'ellisse, un'immagine PNG scelta.", _
            "File > New...: chiede se salvare, poi torna a una lavagna vuota di 500x500.", _
            "File > Close: se il disegno non è salvato chiede se salvarlo, poi svuota la lavagna.", _
            "File > Save e File > Save As: aprono il menu di salvataggio.", _
            "File > Print: mostra la pagina con la lavagna e la stampa.", _
            "File > Exit: chiude il programma; se il disegno non è salvato chiede prima se salvarlo.", _
            "Stage > Dimension: 500x500, 250x250 o 1000x800 cambiano le dimensioni della lavagna e la svuotano.", _
            "Pen > Color...: sceglie un colore qualsiasi per la penna.", _
            "Pen > Cancel: svuota la lavagna.", _
            "Windows > Close Buttons: nasconde gli strumenti; Open Buttons li mostra di nuovo.", _
            "Help > Help: questa guida. Help > About: nome, versione e autore del programma."}
        '
        'BtnChiudi
        '
        Me.BtnChiudi.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnChiudi.Location = New System.Drawing.Point(397, 380)
        Me.BtnChiudi.Name = "BtnChiudi"
        Me.BtnChiudi.Size = New System.Drawing.Size(75, 25)
        Me.BtnChiudi.TabIndex = 1
        Me.BtnChiudi.Text = "&Chiudi"
        '
        'FrmHelp
        '
        Me.AcceptButton = Me.BtnChiudi
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 417)
        Me.Controls.Add(Me.TxtGuida)
        Me.Controls.Add(Me.BtnChiudi)
        Me.Name = "FrmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Guida di Scarabocchio Plus"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtGuida As System.Windows.Forms.TextBox
    Friend WithEvents BtnChiudi As System.Windows.Forms.Button

End Class
