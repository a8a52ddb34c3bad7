''' <summary>
''' Drives the program's forms as a user does: their own events, and answers to the dialogs that
''' they open.
''' </summary>
Module Comandi

    Friend ReadOnly Si As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.Yes
    Friend ReadOnly No As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.No
    Friend ReadOnly Ok As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.OK
    Friend ReadOnly Annulla As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.Cancel
    ''' <summary>
    ''' Answers that no window took; they are dropped when the test ends.
    ''' </summary>
    Private ReadOnly Attese As New List(Of Timer)

    ''' <summary>
    ''' Runs a test on the main form as the program makes it (My.Forms), shown, then closed.
    ''' </summary>
    Sub ConLavagna(prova As Action(Of Scarabocchio.Form1))
        Dim f = Scarabocchio.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Try
            prova(f)
        Finally
            Attese.ForEach(Sub(t) t.Stop())
            Attese.Clear()
            f.Dispose()
        End Try
    End Sub

    Sub Evento(c As Control, nome As String, e As EventArgs)
        GetType(Control).GetMethod("On" & nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Sub Tratto(f As Form, da As Point, a As Point)
        Evento(f, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, da.X, da.Y, 0))
        Evento(f, "MouseMove", New MouseEventArgs(MouseButtons.Left, 1, a.X, a.Y, 0))
    End Sub

    ''' <summary>
    ''' Answers in turn each window that opens over the ones open now.
    ''' </summary>
    Sub Rispondi(ParamArray risposte() As Action(Of Form))
        Dim aperte = Application.OpenForms.Cast(Of Form).ToList()
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                Dim d = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso Not aperte.Contains(x))
                If d Is Nothing Then Return
                t.Stop()
                Attese.Remove(t)
                ' A busy timer does not tick, so the next answer, maybe for a window that this
                ' one opens, has its own.
                If risposte.Length > 1 Then Rispondi(risposte.Skip(1).ToArray())
                risposte(0)(d)
            End Sub
        Attese.Add(t)
        t.Start()
    End Sub

    ''' <summary>
    ''' Types a full path in a file dialog and confirms it.
    ''' </summary>
    Function NomeFile(percorso As String) As Action(Of Form)
        Return Sub(d)
                   d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = percorso
                   CType(d.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Function Vuoto(b As Bitmap, x As Integer, y As Integer) As Boolean
        Return b.GetPixel(x, y).A = 0
    End Function

End Module
