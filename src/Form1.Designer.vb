<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.plurale = New System.Windows.Forms.Button()
        Me.maschile = New System.Windows.Forms.Button()
        Me.femminile = New System.Windows.Forms.Button()
        Me.primitivo = New System.Windows.Forms.Button()
        Me.derivato = New System.Windows.Forms.Button()
        Me.composto = New System.Windows.Forms.Button()
        Me.astratto = New System.Windows.Forms.Button()
        Me.concreto = New System.Windows.Forms.Button()
        Me.individuale = New System.Windows.Forms.Button()
        Me.collettivo = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.correggi = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.punteggio = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.annulla_proprio = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.annulla_comune = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.singolare = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsercizioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompitoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreaEsercizioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InserisciParolaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElencoParoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.file = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.n_utente = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.noncomposto = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(428, 279)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(214, 30)
        Me.ComboBox1.TabIndex = 0
        '
        'plurale
        '
        Me.plurale.BackColor = System.Drawing.Color.DarkGray
        Me.plurale.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plurale.Location = New System.Drawing.Point(647, 175)
        Me.plurale.Name = "plurale"
        Me.plurale.Size = New System.Drawing.Size(127, 49)
        Me.plurale.TabIndex = 11
        Me.plurale.Text = "PLURALE"
        Me.plurale.UseVisualStyleBackColor = False
        '
        'maschile
        '
        Me.maschile.BackColor = System.Drawing.Color.DarkGray
        Me.maschile.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.maschile.Location = New System.Drawing.Point(889, 111)
        Me.maschile.Name = "maschile"
        Me.maschile.Size = New System.Drawing.Size(125, 49)
        Me.maschile.TabIndex = 12
        Me.maschile.Text = "MASCHILE"
        Me.maschile.UseVisualStyleBackColor = False
        '
        'femminile
        '
        Me.femminile.BackColor = System.Drawing.Color.DarkGray
        Me.femminile.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.femminile.Location = New System.Drawing.Point(889, 175)
        Me.femminile.Name = "femminile"
        Me.femminile.Size = New System.Drawing.Size(125, 49)
        Me.femminile.TabIndex = 13
        Me.femminile.Text = "FEMMINILE"
        Me.femminile.UseVisualStyleBackColor = False
        '
        'primitivo
        '
        Me.primitivo.BackColor = System.Drawing.Color.DarkGray
        Me.primitivo.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.primitivo.Location = New System.Drawing.Point(81, 377)
        Me.primitivo.Name = "primitivo"
        Me.primitivo.Size = New System.Drawing.Size(135, 51)
        Me.primitivo.TabIndex = 14
        Me.primitivo.Text = "PRIMITIVO"
        Me.primitivo.UseVisualStyleBackColor = False
        '
        'derivato
        '
        Me.derivato.BackColor = System.Drawing.Color.DarkGray
        Me.derivato.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.derivato.Location = New System.Drawing.Point(81, 442)
        Me.derivato.Name = "derivato"
        Me.derivato.Size = New System.Drawing.Size(135, 51)
        Me.derivato.TabIndex = 15
        Me.derivato.Text = "DERIVATO"
        Me.derivato.UseVisualStyleBackColor = False
        '
        'composto
        '
        Me.composto.BackColor = System.Drawing.Color.DarkGray
        Me.composto.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.composto.Location = New System.Drawing.Point(475, 377)
        Me.composto.Name = "composto"
        Me.composto.Size = New System.Drawing.Size(162, 51)
        Me.composto.TabIndex = 17
        Me.composto.Text = "COMPOSTO"
        Me.composto.UseVisualStyleBackColor = False
        '
        'astratto
        '
        Me.astratto.BackColor = System.Drawing.Color.DarkGray
        Me.astratto.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.astratto.Location = New System.Drawing.Point(694, 378)
        Me.astratto.Name = "astratto"
        Me.astratto.Size = New System.Drawing.Size(130, 51)
        Me.astratto.TabIndex = 22
        Me.astratto.Text = "ASTRATTO"
        Me.astratto.UseVisualStyleBackColor = False
        '
        'concreto
        '
        Me.concreto.BackColor = System.Drawing.Color.DarkGray
        Me.concreto.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.concreto.Location = New System.Drawing.Point(694, 443)
        Me.concreto.Name = "concreto"
        Me.concreto.Size = New System.Drawing.Size(130, 51)
        Me.concreto.TabIndex = 23
        Me.concreto.Text = "CONCRETO"
        Me.concreto.UseVisualStyleBackColor = False
        '
        'individuale
        '
        Me.individuale.BackColor = System.Drawing.Color.DarkGray
        Me.individuale.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.individuale.Location = New System.Drawing.Point(877, 376)
        Me.individuale.Name = "individuale"
        Me.individuale.Size = New System.Drawing.Size(137, 54)
        Me.individuale.TabIndex = 24
        Me.individuale.Text = "INDIVIDUALE"
        Me.individuale.UseVisualStyleBackColor = False
        '
        'collettivo
        '
        Me.collettivo.BackColor = System.Drawing.Color.DarkGray
        Me.collettivo.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.collettivo.Location = New System.Drawing.Point(877, 443)
        Me.collettivo.Name = "collettivo"
        Me.collettivo.Size = New System.Drawing.Size(137, 51)
        Me.collettivo.TabIndex = 25
        Me.collettivo.Text = "COLLETTIVO"
        Me.collettivo.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Maiandra GD", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(326, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(407, 32)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "CLASSIFICAZIONE DEL NOME"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.OvalShape1, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1040, 655)
        Me.ShapeContainer1.TabIndex = 27
        Me.ShapeContainer1.TabStop = False
        '
        'OvalShape1
        '
        Me.OvalShape1.BorderColor = System.Drawing.Color.DarkRed
        Me.OvalShape1.BorderWidth = 3
        Me.OvalShape1.Location = New System.Drawing.Point(412, 253)
        Me.OvalShape1.Name = "OvalShape1"
        Me.OvalShape1.Size = New System.Drawing.Size(244, 83)
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape9.BorderWidth = 3
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 700
        Me.LineShape9.X2 = 599
        Me.LineShape9.Y1 = 217
        Me.LineShape9.Y2 = 259
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape8.BorderWidth = 3
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 647
        Me.LineShape8.X2 = 936
        Me.LineShape8.Y1 = 278
        Me.LineShape8.Y2 = 222
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape7.BorderWidth = 3
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 544
        Me.LineShape7.X2 = 548
        Me.LineShape7.Y1 = 337
        Me.LineShape7.Y2 = 382
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape6.BorderWidth = 3
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 460
        Me.LineShape6.X2 = 369
        Me.LineShape6.Y1 = 328
        Me.LineShape6.Y2 = 374
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape5.BorderWidth = 3
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 138
        Me.LineShape5.X2 = 421
        Me.LineShape5.Y1 = 379
        Me.LineShape5.Y2 = 310
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape4.BorderWidth = 3
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 630
        Me.LineShape4.X2 = 758
        Me.LineShape4.Y1 = 320
        Me.LineShape4.Y2 = 389
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape3.BorderWidth = 3
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 428
        Me.LineShape3.X2 = 467
        Me.LineShape3.Y1 = 194
        Me.LineShape3.Y2 = 259
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape2.BorderWidth = 3
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 654
        Me.LineShape2.X2 = 938
        Me.LineShape2.Y1 = 304
        Me.LineShape2.Y2 = 387
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.DarkRed
        Me.LineShape1.BorderWidth = 3
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 119
        Me.LineShape1.X2 = 415
        Me.LineShape1.Y1 = 187
        Me.LineShape1.Y2 = 284
        '
        'correggi
        '
        Me.correggi.Font = New System.Drawing.Font("Maiandra GD", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.correggi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.correggi.Location = New System.Drawing.Point(473, 574)
        Me.correggi.Name = "correggi"
        Me.correggi.Size = New System.Drawing.Size(224, 43)
        Me.correggi.TabIndex = 28
        Me.correggi.Text = "CORREGGI"
        Me.correggi.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(732, 596)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 23)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Il tuo punteggio è "
        '
        'punteggio
        '
        Me.punteggio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.punteggio.Font = New System.Drawing.Font("Maiandra GD", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.punteggio.ForeColor = System.Drawing.Color.Blue
        Me.punteggio.Location = New System.Drawing.Point(889, 591)
        Me.punteggio.Name = "punteggio"
        Me.punteggio.Size = New System.Drawing.Size(78, 31)
        Me.punteggio.TabIndex = 30
        Me.punteggio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GroupBox1.Controls.Add(Me.annulla_proprio)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(251, 109)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        '
        'annulla_proprio
        '
        Me.annulla_proprio.Font = New System.Drawing.Font("Maiandra GD", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.annulla_proprio.Location = New System.Drawing.Point(19, 74)
        Me.annulla_proprio.Name = "annulla_proprio"
        Me.annulla_proprio.Size = New System.Drawing.Size(75, 29)
        Me.annulla_proprio.TabIndex = 39
        Me.annulla_proprio.Text = "Annulla"
        Me.annulla_proprio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 24)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "PROPRIO"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(130, 69)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(85, 26)
        Me.RadioButton3.TabIndex = 13
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "di cosa"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(130, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(114, 26)
        Me.RadioButton2.TabIndex = 12
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "di animale"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(130, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(115, 26)
        Me.RadioButton1.TabIndex = 11
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "di persona"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.annulla_comune)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Location = New System.Drawing.Point(312, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(262, 109)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        '
        'annulla_comune
        '
        Me.annulla_comune.Font = New System.Drawing.Font("Maiandra GD", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.annulla_comune.Location = New System.Drawing.Point(29, 74)
        Me.annulla_comune.Name = "annulla_comune"
        Me.annulla_comune.Size = New System.Drawing.Size(75, 29)
        Me.annulla_comune.TabIndex = 40
        Me.annulla_comune.Text = "Annulla"
        Me.annulla_comune.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 24)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "COMUNE"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(140, 19)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(115, 26)
        Me.RadioButton4.TabIndex = 16
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "di persona"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(141, 45)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(114, 26)
        Me.RadioButton5.TabIndex = 15
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "di animale"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(141, 69)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(85, 26)
        Me.RadioButton6.TabIndex = 14
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "di cosa"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.Location = New System.Drawing.Point(16, 70)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(118, 26)
        Me.RadioButton7.TabIndex = 33
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "diminutivo"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8.Location = New System.Drawing.Point(16, 102)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(121, 26)
        Me.RadioButton8.TabIndex = 34
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "accrescitivo"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton9.Location = New System.Drawing.Point(16, 134)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(140, 26)
        Me.RadioButton9.TabIndex = 35
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "vezzeggiativo"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton10.Location = New System.Drawing.Point(16, 166)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(134, 26)
        Me.RadioButton10.TabIndex = 36
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "dispregiativo"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton9)
        Me.GroupBox3.Controls.Add(Me.RadioButton8)
        Me.GroupBox3.Location = New System.Drawing.Point(272, 360)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(167, 238)
        Me.GroupBox3.TabIndex = 37
        Me.GroupBox3.TabStop = False
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton11.Location = New System.Drawing.Point(16, 198)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(131, 26)
        Me.RadioButton11.TabIndex = 41
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "NO Alterato"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 24)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "ALTERATO"
        '
        'singolare
        '
        Me.singolare.BackColor = System.Drawing.Color.DarkGray
        Me.singolare.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.singolare.Location = New System.Drawing.Point(647, 111)
        Me.singolare.Name = "singolare"
        Me.singolare.Size = New System.Drawing.Size(125, 49)
        Me.singolare.TabIndex = 38
        Me.singolare.Text = "SINGOLARE"
        Me.singolare.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.InserisciParolaToolStripMenuItem, Me.ElencoParoleToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1040, 24)
        Me.MenuStrip1.TabIndex = 39
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsercizioToolStripMenuItem, Me.CompitoToolStripMenuItem, Me.ModificaToolStripMenuItem, Me.CreaEsercizioToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'EsercizioToolStripMenuItem
        '
        Me.EsercizioToolStripMenuItem.Name = "EsercizioToolStripMenuItem"
        Me.EsercizioToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.EsercizioToolStripMenuItem.Text = "Esercizio"
        '
        'CompitoToolStripMenuItem
        '
        Me.CompitoToolStripMenuItem.Name = "CompitoToolStripMenuItem"
        Me.CompitoToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CompitoToolStripMenuItem.Text = "Compito"
        '
        'ModificaToolStripMenuItem
        '
        Me.ModificaToolStripMenuItem.Name = "ModificaToolStripMenuItem"
        Me.ModificaToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ModificaToolStripMenuItem.Text = "Modifica Esercizio"
        '
        'CreaEsercizioToolStripMenuItem
        '
        Me.CreaEsercizioToolStripMenuItem.Name = "CreaEsercizioToolStripMenuItem"
        Me.CreaEsercizioToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CreaEsercizioToolStripMenuItem.Text = "Crea Esercizio"
        '
        'InserisciParolaToolStripMenuItem
        '
        Me.InserisciParolaToolStripMenuItem.Name = "InserisciParolaToolStripMenuItem"
        Me.InserisciParolaToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.InserisciParolaToolStripMenuItem.Text = "Inserisci Parola"
        '
        'ElencoParoleToolStripMenuItem
        '
        Me.ElencoParoleToolStripMenuItem.Name = "ElencoParoleToolStripMenuItem"
        Me.ElencoParoleToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.ElencoParoleToolStripMenuItem.Text = "Elenco Parole"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.file})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 629)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1040, 26)
        Me.StatusStrip1.TabIndex = 40
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(272, 21)
        Me.ToolStripStatusLabel1.Text = "www.esercizi-scuola.example"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(13, 21)
        Me.ToolStripStatusLabel2.Text = "  "
        '
        'file
        '
        Me.file.Name = "file"
        Me.file.Size = New System.Drawing.Size(25, 21)
        Me.file.Text = "File"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'n_utente
        '
        Me.n_utente.Font = New System.Drawing.Font("Maiandra GD", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_utente.Location = New System.Drawing.Point(801, 557)
        Me.n_utente.Name = "n_utente"
        Me.n_utente.Size = New System.Drawing.Size(166, 23)
        Me.n_utente.TabIndex = 41
        Me.n_utente.Text = "Studente"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(748, 558)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 22)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Ciao"
        '
        'noncomposto
        '
        Me.noncomposto.BackColor = System.Drawing.Color.DarkGray
        Me.noncomposto.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noncomposto.Location = New System.Drawing.Point(475, 443)
        Me.noncomposto.Name = "noncomposto"
        Me.noncomposto.Size = New System.Drawing.Size(162, 51)
        Me.noncomposto.TabIndex = 43
        Me.noncomposto.Text = "NON Composto"
        Me.noncomposto.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(1040, 655)
        Me.Controls.Add(Me.noncomposto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.n_utente)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.singolare)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.punteggio)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.correggi)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.collettivo)
        Me.Controls.Add(Me.individuale)
        Me.Controls.Add(Me.concreto)
        Me.Controls.Add(Me.astratto)
        Me.Controls.Add(Me.composto)
        Me.Controls.Add(Me.derivato)
        Me.Controls.Add(Me.primitivo)
        Me.Controls.Add(Me.femminile)
        Me.Controls.Add(Me.maschile)
        Me.Controls.Add(Me.plurale)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents plurale As System.Windows.Forms.Button
    Friend WithEvents maschile As System.Windows.Forms.Button
    Friend WithEvents femminile As System.Windows.Forms.Button
    Friend WithEvents primitivo As System.Windows.Forms.Button
    Friend WithEvents derivato As System.Windows.Forms.Button
    Friend WithEvents composto As System.Windows.Forms.Button
    Friend WithEvents astratto As System.Windows.Forms.Button
    Friend WithEvents concreto As System.Windows.Forms.Button
    Friend WithEvents individuale As System.Windows.Forms.Button
    Friend WithEvents collettivo As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents correggi As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents punteggio As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OvalShape1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents annulla_proprio As System.Windows.Forms.Button
    Friend WithEvents annulla_comune As System.Windows.Forms.Button
    Friend WithEvents singolare As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents n_utente As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ModificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsercizioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreaEsercizioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents file As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ElencoParoleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompitoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InserisciParolaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents noncomposto As System.Windows.Forms.Button
End Class
