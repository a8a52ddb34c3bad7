<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SalvaImmagine = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaLavagna = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMopen = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMnew = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMclose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OTSMsave = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMsaveas = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OTSMprint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OTSMexit = New System.Windows.Forms.ToolStripMenuItem()
        Me.StageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMDIM = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMper1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMDiviso2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMper2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMcolor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.OTSMCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.WindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseButtonsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMhelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSMabout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSTBcolore = New System.Windows.Forms.ToolStripTextBox()
        Me.TSTBdim = New System.Windows.Forms.ToolStripTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Eraser = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eraser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalvaImmagine, Me.SalvaLavagna})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(159, 48)
        '
        'SalvaImmagine
        '
        Me.SalvaImmagine.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaImmagine.Name = "SalvaImmagine"
        Me.SalvaImmagine.Size = New System.Drawing.Size(158, 22)
        Me.SalvaImmagine.Text = "Salva immagine"
        '
        'SalvaLavagna
        '
        Me.SalvaLavagna.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaLavagna.Name = "SalvaLavagna"
        Me.SalvaLavagna.Size = New System.Drawing.Size(158, 22)
        Me.SalvaLavagna.Text = "Salva lavagna"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.StageToolStripMenuItem, Me.PenToolStripMenuItem, Me.WindowsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.TSTBcolore, Me.TSTBdim})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(505, 34)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OTSMopen, Me.OTSMnew, Me.OTSMclose, Me.ToolStripMenuItem1, Me.OTSMsave, Me.OTSMsaveas, Me.ToolStripMenuItem2, Me.OTSMprint, Me.ToolStripMenuItem3, Me.OTSMexit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 30)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OTSMopen
        '
        Me.OTSMopen.Name = "OTSMopen"
        Me.OTSMopen.Size = New System.Drawing.Size(152, 22)
        Me.OTSMopen.Text = "&Open..."
        '
        'OTSMnew
        '
        Me.OTSMnew.Name = "OTSMnew"
        Me.OTSMnew.Size = New System.Drawing.Size(152, 22)
        Me.OTSMnew.Text = "&New..."
        '
        'OTSMclose
        '
        Me.OTSMclose.Name = "OTSMclose"
        Me.OTSMclose.Size = New System.Drawing.Size(152, 22)
        Me.OTSMclose.Text = "&Close"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'OTSMsave
        '
        Me.OTSMsave.Name = "OTSMsave"
        Me.OTSMsave.Size = New System.Drawing.Size(152, 22)
        Me.OTSMsave.Text = "&Save"
        '
        'OTSMsaveas
        '
        Me.OTSMsaveas.Name = "OTSMsaveas"
        Me.OTSMsaveas.Size = New System.Drawing.Size(152, 22)
        Me.OTSMsaveas.Text = "Save &As"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'OTSMprint
        '
        Me.OTSMprint.Name = "OTSMprint"
        Me.OTSMprint.Size = New System.Drawing.Size(152, 22)
        Me.OTSMprint.Text = "&Print"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(149, 6)
        '
        'OTSMexit
        '
        Me.OTSMexit.Name = "OTSMexit"
        Me.OTSMexit.Size = New System.Drawing.Size(152, 22)
        Me.OTSMexit.Text = "&Exit"
        '
        'StageToolStripMenuItem
        '
        Me.StageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OTSMDIM})
        Me.StageToolStripMenuItem.Name = "StageToolStripMenuItem"
        Me.StageToolStripMenuItem.Size = New System.Drawing.Size(48, 30)
        Me.StageToolStripMenuItem.Text = "&Stage"
        '
        'OTSMDIM
        '
        Me.OTSMDIM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMper1, Me.TSMDiviso2, Me.TSMper2})
        Me.OTSMDIM.Name = "OTSMDIM"
        Me.OTSMDIM.Size = New System.Drawing.Size(131, 22)
        Me.OTSMDIM.Text = "&Dimension"
        '
        'TSMper1
        '
        Me.TSMper1.Name = "TSMper1"
        Me.TSMper1.Size = New System.Drawing.Size(122, 22)
        Me.TSMper1.Text = "500x500"
        '
        'TSMDiviso2
        '
        Me.TSMDiviso2.Name = "TSMDiviso2"
        Me.TSMDiviso2.Size = New System.Drawing.Size(122, 22)
        Me.TSMDiviso2.Text = "250x250"
        '
        'TSMper2
        '
        Me.TSMper2.Name = "TSMper2"
        Me.TSMper2.Size = New System.Drawing.Size(122, 22)
        Me.TSMper2.Text = "1000x800"
        '
        'PenToolStripMenuItem
        '
        Me.PenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OTSMcolor, Me.ToolStripMenuItem4, Me.OTSMCancel, Me.ToolStripMenuItem6})
        Me.PenToolStripMenuItem.Name = "PenToolStripMenuItem"
        Me.PenToolStripMenuItem.Size = New System.Drawing.Size(39, 30)
        Me.PenToolStripMenuItem.Text = "&Pen"
        '
        'OTSMcolor
        '
        Me.OTSMcolor.Name = "OTSMcolor"
        Me.OTSMcolor.Size = New System.Drawing.Size(112, 22)
        Me.OTSMcolor.Text = "&Color..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(109, 6)
        '
        'OTSMCancel
        '
        Me.OTSMCancel.Name = "OTSMCancel"
        Me.OTSMCancel.Size = New System.Drawing.Size(112, 22)
        Me.OTSMCancel.Text = "&Cancel"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(109, 6)
        '
        'WindowsToolStripMenuItem
        '
        Me.WindowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseButtonsToolStripMenuItem})
        Me.WindowsToolStripMenuItem.Name = "WindowsToolStripMenuItem"
        Me.WindowsToolStripMenuItem.Size = New System.Drawing.Size(68, 30)
        Me.WindowsToolStripMenuItem.Text = "&Windows"
        '
        'CloseButtonsToolStripMenuItem
        '
        Me.CloseButtonsToolStripMenuItem.Name = "CloseButtonsToolStripMenuItem"
        Me.CloseButtonsToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.CloseButtonsToolStripMenuItem.Text = "&Close Buttons"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OTSMhelp, Me.OTSMabout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 30)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'OTSMhelp
        '
        Me.OTSMhelp.Name = "OTSMhelp"
        Me.OTSMhelp.Size = New System.Drawing.Size(107, 22)
        Me.OTSMhelp.Text = "&Help"
        '
        'OTSMabout
        '
        Me.OTSMabout.Name = "OTSMabout"
        Me.OTSMabout.Size = New System.Drawing.Size(107, 22)
        Me.OTSMabout.Text = "&About"
        '
        'TSTBcolore
        '
        Me.TSTBcolore.Enabled = False
        Me.TSTBcolore.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSTBcolore.Name = "TSTBcolore"
        Me.TSTBcolore.Size = New System.Drawing.Size(100, 30)
        Me.TSTBcolore.Text = "COLOR"
        '
        'TSTBdim
        '
        Me.TSTBdim.BackColor = System.Drawing.Color.White
        Me.TSTBdim.Enabled = False
        Me.TSTBdim.Name = "TSTBdim"
        Me.TSTBdim.Size = New System.Drawing.Size(70, 30)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.Eraser)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 503)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 67)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "lime"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(64, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "deepskyblue"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Black
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(122, 9)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "red"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(354, 9)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 6
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Tag = "white"
        '
        'Eraser
        '
        Me.Eraser.BackColor = System.Drawing.Color.Black
        Me.Eraser.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Eraser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eraser.Image = CType(resources.GetObject("Eraser.Image"), System.Drawing.Image)
        Me.Eraser.Location = New System.Drawing.Point(296, 9)
        Me.Eraser.Name = "Eraser"
        Me.Eraser.Size = New System.Drawing.Size(52, 52)
        Me.Eraser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Eraser.TabIndex = 5
        Me.Eraser.TabStop = False
        Me.Eraser.Tag = "Black"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Black
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(238, 9)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 5
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = "white"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Black
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(180, 9)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "yellow"
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(505, 571)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scarabocchio Plus 1.1 - Luca Bianchi -"
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.MenuStrip1.ResumeLayout(false)
        Me.MenuStrip1.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Eraser,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SalvaImmagine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaLavagna As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Eraser As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMopen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMnew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMclose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OTSMsave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMsaveas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OTSMprint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OTSMexit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMcolor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OTSMCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMabout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSMDIM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TSMper1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMDiviso2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMper2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TSTBcolore As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TSTBdim As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseButtonsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

End Class
