<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.BtnStampa = New System.Windows.Forms.Button()
        Me.BtnChiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(500, 600)
        Me.PrintPreviewControl1.TabIndex = 0
        '
        'BtnStampa
        '
        Me.BtnStampa.Location = New System.Drawing.Point(322, 610)
        Me.BtnStampa.Name = "BtnStampa"
        Me.BtnStampa.Size = New System.Drawing.Size(80, 25)
        Me.BtnStampa.TabIndex = 1
        Me.BtnStampa.Text = "&Stampa"
        '
        'BtnChiudi
        '
        Me.BtnChiudi.Location = New System.Drawing.Point(410, 610)
        Me.BtnChiudi.Name = "BtnChiudi"
        Me.BtnChiudi.Size = New System.Drawing.Size(80, 25)
        Me.BtnChiudi.TabIndex = 2
        Me.BtnChiudi.Text = "&Chiudi"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnChiudi
        Me.ClientSize = New System.Drawing.Size(500, 645)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.BtnStampa)
        Me.Controls.Add(Me.BtnChiudi)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Stampa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents BtnStampa As System.Windows.Forms.Button
    Friend WithEvents BtnChiudi As System.Windows.Forms.Button

End Class
