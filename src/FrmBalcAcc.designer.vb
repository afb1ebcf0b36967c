Partial Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati Balcone")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Carichi")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Verifica")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBalcAcc))
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.MyTextQt = New FENRATRA._2024.MyText
        Me.MyTextQtSLE = New FENRATRA._2024.MyText
        Me.MyTextQtSLU = New FENRATRA._2024.MyText
        Me.MyTextQ3 = New FENRATRA._2024.MyText
        Me.MyTextQ2 = New FENRATRA._2024.MyText
        Me.MyTextQ1 = New FENRATRA._2024.MyText
        Me.MyTextG2 = New FENRATRA._2024.MyText
        Me.MyTextG1 = New FENRATRA._2024.MyText
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.TScoefSic = New System.Windows.Forms.ToolStripButton
        Me.TScarichi = New System.Windows.Forms.ToolStripButton
        Me.TSverifica = New System.Windows.Forms.ToolStripButton
        Me.TSRelaz = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.TSsave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSclose = New System.Windows.Forms.ToolStripButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TpageParticolari = New System.Windows.Forms.TabPage
        Me.PicDrawPartic = New System.Windows.Forms.PictureBox
        Me.TpageVerifica = New System.Windows.Forms.TabPage
        Me.RichTextVerifica = New System.Windows.Forms.RichTextBox
        Me.TpageDiagrammi = New System.Windows.Forms.TabPage
        Me.PicDrawDiagrammi = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.TxtScalaDis = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TxtScalaX = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label70 = New System.Windows.Forms.Label
        Me.TxtScalaT = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.TxtScalaM = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.EntityDisplay = New System.Windows.Forms.ToolStripButton
        Me.Quote = New System.Windows.Forms.ToolStripButton
        Me.Legenda = New System.Windows.Forms.ToolStripButton
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.PicTmp = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.MyText21 = New FENRATRA._2024.MyText
        Me.MyText20 = New FENRATRA._2024.MyText
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.MyText13 = New FENRATRA._2024.MyText
        Me.MyText23 = New FENRATRA._2024.MyText
        Me.MyText22 = New FENRATRA._2024.MyText
        Me.MyText19 = New FENRATRA._2024.MyText
        Me.MyText18 = New FENRATRA._2024.MyText
        Me.MyText17 = New FENRATRA._2024.MyText
        Me.MyText16 = New FENRATRA._2024.MyText
        Me.MyText15 = New FENRATRA._2024.MyText
        Me.MyText14 = New FENRATRA._2024.MyText
        Me.MyText12 = New FENRATRA._2024.MyText
        Me.MyText11 = New FENRATRA._2024.MyText
        Me.MyText10 = New FENRATRA._2024.MyText
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.TSprofili = New System.Windows.Forms.ToolStripButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.MyText6 = New FENRATRA._2024.MyText
        Me.MyText9 = New FENRATRA._2024.MyText
        Me.MyText8 = New FENRATRA._2024.MyText
        Me.MyText7 = New FENRATRA._2024.MyText
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.MyText5 = New FENRATRA._2024.MyText
        Me.MyText4 = New FENRATRA._2024.MyText
        Me.MyText3 = New FENRATRA._2024.MyText
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MyText2 = New FENRATRA._2024.MyText
        Me.MyText1 = New FENRATRA._2024.MyText
        Me.Panel10.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TpageParticolari.SuspendLayout()
        CType(Me.PicDrawPartic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TpageVerifica.SuspendLayout()
        Me.TpageDiagrammi.SuspendLayout()
        CType(Me.PicDrawDiagrammi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PicTmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel10.Controls.Add(Me.TabControl2)
        Me.Panel10.Location = New System.Drawing.Point(2, 559)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(338, 147)
        Me.Panel10.TabIndex = 22
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(338, 147)
        Me.TabControl2.TabIndex = 22
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage1.Controls.Add(Me.TreeView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(0, 0, 4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(330, 121)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Info"
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.SystemColors.Control
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Indent = 5
        Me.TreeView1.ItemHeight = 25
        Me.TreeView1.Location = New System.Drawing.Point(-10, 5)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "DatiBalcone"
        TreeNode1.Text = "Dati Balcone"
        TreeNode2.Name = "Carichi"
        TreeNode2.Text = "Carichi"
        TreeNode3.Name = "Verifica"
        TreeNode3.Text = "Verifica"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.ShowLines = False
        Me.TreeView1.Size = New System.Drawing.Size(336, 80)
        Me.TreeView1.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Rosso.png")
        Me.ImageList1.Images.SetKeyName(1, "Giallo.png")
        Me.ImageList1.Images.SetKeyName(2, "Verde.png")
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.MyTextQt)
        Me.TabPage3.Controls.Add(Me.MyTextQtSLE)
        Me.TabPage3.Controls.Add(Me.MyTextQtSLU)
        Me.TabPage3.Controls.Add(Me.MyTextQ3)
        Me.TabPage3.Controls.Add(Me.MyTextQ2)
        Me.TabPage3.Controls.Add(Me.MyTextQ1)
        Me.TabPage3.Controls.Add(Me.MyTextG2)
        Me.TabPage3.Controls.Add(Me.MyTextG1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(0, 0, 4, 4)
        Me.TabPage3.Size = New System.Drawing.Size(330, 121)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Carichi"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.Combinaz
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.PictureBox4.Location = New System.Drawing.Point(213, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(113, 36)
        Me.PictureBox4.TabIndex = 276
        Me.PictureBox4.TabStop = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(174, 88)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(37, 13)
        Me.Label65.TabIndex = 291
        Me.Label65.Text = "kN/m²"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(174, 68)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 13)
        Me.Label64.TabIndex = 290
        Me.Label64.Text = "kN/m²"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(174, 48)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(37, 13)
        Me.Label63.TabIndex = 289
        Me.Label63.Text = "kN/m²"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(174, 28)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(37, 13)
        Me.Label62.TabIndex = 288
        Me.Label62.Text = "kN/m²"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(174, 8)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(37, 13)
        Me.Label61.TabIndex = 287
        Me.Label61.Text = "kN/m²"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Location = New System.Drawing.Point(227, 59)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(10, 9)
        Me.Label58.TabIndex = 285
        Me.Label58.Text = "T"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.Location = New System.Drawing.Point(227, 99)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(26, 9)
        Me.Label53.TabIndex = 275
        Me.Label53.Text = "T,SLE"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.Location = New System.Drawing.Point(227, 79)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(27, 9)
        Me.Label52.TabIndex = 272
        Me.Label52.Text = "T,SLU"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(121, 97)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(15, 12)
        Me.Label48.TabIndex = 268
        Me.Label48.Text = "k3"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(120, 77)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(15, 12)
        Me.Label45.TabIndex = 265
        Me.Label45.Text = "k2"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(120, 57)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 12)
        Me.Label34.TabIndex = 262
        Me.Label34.Text = "k1"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(120, 14)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(10, 12)
        Me.Label38.TabIndex = 259
        Me.Label38.Text = "1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(120, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(10, 12)
        Me.Label28.TabIndex = 256
        Me.Label28.Text = "2"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(5, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(135, 13)
        Me.Label41.TabIndex = 258
        Me.Label41.Text = "Peso Proprio               G   ="
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(5, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(135, 13)
        Me.Label27.TabIndex = 255
        Me.Label27.Text = "Perm. non Strutturale  G   ="
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(5, 48)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(135, 13)
        Me.Label43.TabIndex = 261
        Me.Label43.Text = "Var. Lunga Durata      Q   ="
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(5, 68)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(134, 13)
        Me.Label46.TabIndex = 264
        Me.Label46.Text = "Var. Media Durata      Q   ="
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(6, 88)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(133, 13)
        Me.Label49.TabIndex = 267
        Me.Label49.Text = "Var. Breve Durata      Q   ="
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(216, 48)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(39, 13)
        Me.Label57.TabIndex = 284
        Me.Label57.Text = "Q      ="
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(216, 68)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(39, 13)
        Me.Label50.TabIndex = 270
        Me.Label50.Text = "Q      ="
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.Location = New System.Drawing.Point(216, 88)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(39, 13)
        Me.Label55.TabIndex = 273
        Me.Label55.Text = "Q      ="
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Blue
        Me.Label68.Location = New System.Drawing.Point(284, 88)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(37, 13)
        Me.Label68.TabIndex = 294
        Me.Label68.Text = "kN/m²"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(284, 68)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(37, 13)
        Me.Label67.TabIndex = 293
        Me.Label67.Text = "kN/m²"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(284, 48)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(37, 13)
        Me.Label66.TabIndex = 292
        Me.Label66.Text = "kN/m²"
        '
        'MyTextQt
        '
        Me.MyTextQt.Align = 1
        Me.MyTextQt.BordoStyle = 0
        Me.MyTextQt.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextQt.ColoreTesto = System.Drawing.Color.Blue
        Me.MyTextQt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextQt.ForeColor = System.Drawing.Color.White
        Me.MyTextQt.HeightMyT = 13.0!
        Me.MyTextQt.Location = New System.Drawing.Point(250, 48)
        Me.MyTextQt.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MyTextQt.Multilinea = False
        Me.MyTextQt.Name = "MyTextQt"
        Me.MyTextQt.Ndecimali = 2
        Me.MyTextQt.ReadOnlyMyT = False
        Me.MyTextQt.Size = New System.Drawing.Size(30, 13)
        Me.MyTextQt.TabIndex = 286
        Me.MyTextQt.Testo = "0,00"
        Me.MyTextQt.WidthMyT = 30.0!
        '
        'MyTextQtSLE
        '
        Me.MyTextQtSLE.Align = 1
        Me.MyTextQtSLE.BordoStyle = 0
        Me.MyTextQtSLE.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextQtSLE.ColoreTesto = System.Drawing.Color.Blue
        Me.MyTextQtSLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextQtSLE.ForeColor = System.Drawing.Color.White
        Me.MyTextQtSLE.HeightMyT = 13.0!
        Me.MyTextQtSLE.Location = New System.Drawing.Point(250, 88)
        Me.MyTextQtSLE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MyTextQtSLE.Multilinea = False
        Me.MyTextQtSLE.Name = "MyTextQtSLE"
        Me.MyTextQtSLE.Ndecimali = 2
        Me.MyTextQtSLE.ReadOnlyMyT = False
        Me.MyTextQtSLE.Size = New System.Drawing.Size(30, 13)
        Me.MyTextQtSLE.TabIndex = 283
        Me.MyTextQtSLE.Testo = "0,00"
        Me.MyTextQtSLE.WidthMyT = 30.0!
        '
        'MyTextQtSLU
        '
        Me.MyTextQtSLU.Align = 1
        Me.MyTextQtSLU.BordoStyle = 0
        Me.MyTextQtSLU.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextQtSLU.ColoreTesto = System.Drawing.Color.Blue
        Me.MyTextQtSLU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextQtSLU.ForeColor = System.Drawing.Color.White
        Me.MyTextQtSLU.HeightMyT = 13.0!
        Me.MyTextQtSLU.Location = New System.Drawing.Point(250, 68)
        Me.MyTextQtSLU.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MyTextQtSLU.Multilinea = False
        Me.MyTextQtSLU.Name = "MyTextQtSLU"
        Me.MyTextQtSLU.Ndecimali = 2
        Me.MyTextQtSLU.ReadOnlyMyT = False
        Me.MyTextQtSLU.Size = New System.Drawing.Size(30, 13)
        Me.MyTextQtSLU.TabIndex = 282
        Me.MyTextQtSLU.Testo = "0,00"
        Me.MyTextQtSLU.WidthMyT = 30.0!
        '
        'MyTextQ3
        '
        Me.MyTextQ3.Align = 1
        Me.MyTextQ3.BordoStyle = 0
        Me.MyTextQ3.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextQ3.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyTextQ3.HeightMyT = 13.0!
        Me.MyTextQ3.Location = New System.Drawing.Point(134, 88)
        Me.MyTextQ3.Multilinea = False
        Me.MyTextQ3.Name = "MyTextQ3"
        Me.MyTextQ3.Ndecimali = 2
        Me.MyTextQ3.ReadOnlyMyT = False
        Me.MyTextQ3.Size = New System.Drawing.Size(34, 17)
        Me.MyTextQ3.TabIndex = 281
        Me.MyTextQ3.Testo = "0,00"
        Me.MyTextQ3.WidthMyT = 34.0!
        '
        'MyTextQ2
        '
        Me.MyTextQ2.Align = 1
        Me.MyTextQ2.BordoStyle = 0
        Me.MyTextQ2.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextQ2.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyTextQ2.HeightMyT = 13.0!
        Me.MyTextQ2.Location = New System.Drawing.Point(134, 68)
        Me.MyTextQ2.Multilinea = False
        Me.MyTextQ2.Name = "MyTextQ2"
        Me.MyTextQ2.Ndecimali = 2
        Me.MyTextQ2.ReadOnlyMyT = False
        Me.MyTextQ2.Size = New System.Drawing.Size(34, 17)
        Me.MyTextQ2.TabIndex = 280
        Me.MyTextQ2.Testo = "0,00"
        Me.MyTextQ2.WidthMyT = 34.0!
        '
        'MyTextQ1
        '
        Me.MyTextQ1.Align = 1
        Me.MyTextQ1.BordoStyle = 0
        Me.MyTextQ1.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextQ1.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyTextQ1.HeightMyT = 13.0!
        Me.MyTextQ1.Location = New System.Drawing.Point(134, 48)
        Me.MyTextQ1.Multilinea = False
        Me.MyTextQ1.Name = "MyTextQ1"
        Me.MyTextQ1.Ndecimali = 2
        Me.MyTextQ1.ReadOnlyMyT = False
        Me.MyTextQ1.Size = New System.Drawing.Size(34, 17)
        Me.MyTextQ1.TabIndex = 279
        Me.MyTextQ1.Testo = "0,00"
        Me.MyTextQ1.WidthMyT = 34.0!
        '
        'MyTextG2
        '
        Me.MyTextG2.Align = 1
        Me.MyTextG2.BordoStyle = 0
        Me.MyTextG2.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextG2.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyTextG2.HeightMyT = 13.0!
        Me.MyTextG2.Location = New System.Drawing.Point(135, 28)
        Me.MyTextG2.Multilinea = False
        Me.MyTextG2.Name = "MyTextG2"
        Me.MyTextG2.Ndecimali = 2
        Me.MyTextG2.ReadOnlyMyT = False
        Me.MyTextG2.Size = New System.Drawing.Size(34, 17)
        Me.MyTextG2.TabIndex = 278
        Me.MyTextG2.Testo = "0,00"
        Me.MyTextG2.WidthMyT = 34.0!
        '
        'MyTextG1
        '
        Me.MyTextG1.Align = 1
        Me.MyTextG1.BordoStyle = 0
        Me.MyTextG1.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyTextG1.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyTextG1.HeightMyT = 13.0!
        Me.MyTextG1.Location = New System.Drawing.Point(135, 8)
        Me.MyTextG1.Multilinea = False
        Me.MyTextG1.Name = "MyTextG1"
        Me.MyTextG1.Ndecimali = 2
        Me.MyTextG1.ReadOnlyMyT = False
        Me.MyTextG1.Size = New System.Drawing.Size(34, 17)
        Me.MyTextG1.TabIndex = 277
        Me.MyTextG1.Testo = "0,00"
        Me.MyTextG1.WidthMyT = 34.0!
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ComboBox2)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Location = New System.Drawing.Point(2, 513)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(339, 40)
        Me.Panel6.TabIndex = 21
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.SystemColors.Control
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(1, 14)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(333, 22)
        Me.ComboBox2.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(-1, 1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Categoria Edificio"
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.Controls.Add(Me.ToolStrip4)
        Me.Panel7.Location = New System.Drawing.Point(2, 706)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(338, 35)
        Me.Panel7.TabIndex = 22
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TScoefSic, Me.TScarichi, Me.TSverifica, Me.TSRelaz})
        Me.ToolStrip4.Location = New System.Drawing.Point(7, 7)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(104, 25)
        Me.ToolStrip4.TabIndex = 22
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'TScoefSic
        '
        Me.TScoefSic.BackColor = System.Drawing.Color.Transparent
        Me.TScoefSic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TScoefSic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TScoefSic.Image = CType(resources.GetObject("TScoefSic.Image"), System.Drawing.Image)
        Me.TScoefSic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TScoefSic.ImageTransparentColor = System.Drawing.Color.Black
        Me.TScoefSic.Name = "TScoefSic"
        Me.TScoefSic.Size = New System.Drawing.Size(23, 22)
        Me.TScoefSic.Text = "CoefSic"
        Me.TScoefSic.ToolTipText = "Coefficienti di Sicurezza"
        '
        'TScarichi
        '
        Me.TScarichi.BackColor = System.Drawing.Color.Transparent
        Me.TScarichi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TScarichi.Image = CType(resources.GetObject("TScarichi.Image"), System.Drawing.Image)
        Me.TScarichi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TScarichi.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TScarichi.Name = "TScarichi"
        Me.TScarichi.Size = New System.Drawing.Size(23, 22)
        Me.TScarichi.Text = "Carichi"
        Me.TScarichi.ToolTipText = "Analisi dei Carichi"
        '
        'TSverifica
        '
        Me.TSverifica.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSverifica.Image = CType(resources.GetObject("TSverifica.Image"), System.Drawing.Image)
        Me.TSverifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSverifica.Name = "TSverifica"
        Me.TSverifica.Size = New System.Drawing.Size(23, 22)
        Me.TSverifica.Text = "Esegui Verifica"
        '
        'TSRelaz
        '
        Me.TSRelaz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSRelaz.Image = CType(resources.GetObject("TSRelaz.Image"), System.Drawing.Image)
        Me.TSRelaz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSRelaz.Name = "TSRelaz"
        Me.TSRelaz.Size = New System.Drawing.Size(23, 22)
        Me.TSRelaz.Text = "Crea Relazione"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSsave, Me.ToolStripSeparator1, Me.TSclose})
        Me.ToolStrip2.Location = New System.Drawing.Point(814, 7)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(132, 25)
        Me.ToolStrip2.TabIndex = 18
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TSsave
        '
        Me.TSsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSsave.Image = CType(resources.GetObject("TSsave.Image"), System.Drawing.Image)
        Me.TSsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSsave.Name = "TSsave"
        Me.TSsave.Size = New System.Drawing.Size(54, 22)
        Me.TSsave.Text = "Salva"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TSclose
        '
        Me.TSclose.AutoSize = False
        Me.TSclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSclose.Image = CType(resources.GetObject("TSclose.Image"), System.Drawing.Image)
        Me.TSclose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSclose.Name = "TSclose"
        Me.TSclose.Size = New System.Drawing.Size(60, 22)
        Me.TSclose.Text = "Esci"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Location = New System.Drawing.Point(344, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(946, 706)
        Me.Panel2.TabIndex = 17
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TpageParticolari)
        Me.TabControl1.Controls.Add(Me.TpageVerifica)
        Me.TabControl1.Controls.Add(Me.TpageDiagrammi)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(466, 502)
        Me.TabControl1.TabIndex = 22
        '
        'TpageParticolari
        '
        Me.TpageParticolari.BackColor = System.Drawing.SystemColors.Control
        Me.TpageParticolari.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TpageParticolari.Controls.Add(Me.PicDrawPartic)
        Me.TpageParticolari.Location = New System.Drawing.Point(4, 22)
        Me.TpageParticolari.Name = "TpageParticolari"
        Me.TpageParticolari.Padding = New System.Windows.Forms.Padding(0, 0, 4, 4)
        Me.TpageParticolari.Size = New System.Drawing.Size(458, 476)
        Me.TpageParticolari.TabIndex = 0
        Me.TpageParticolari.Text = "Particolari"
        '
        'PicDrawPartic
        '
        Me.PicDrawPartic.BackColor = System.Drawing.Color.White
        Me.PicDrawPartic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicDrawPartic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicDrawPartic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicDrawPartic.Location = New System.Drawing.Point(0, 0)
        Me.PicDrawPartic.Margin = New System.Windows.Forms.Padding(0)
        Me.PicDrawPartic.Name = "PicDrawPartic"
        Me.PicDrawPartic.Size = New System.Drawing.Size(454, 472)
        Me.PicDrawPartic.TabIndex = 21
        Me.PicDrawPartic.TabStop = False
        '
        'TpageVerifica
        '
        Me.TpageVerifica.BackColor = System.Drawing.SystemColors.Control
        Me.TpageVerifica.Controls.Add(Me.RichTextVerifica)
        Me.TpageVerifica.Location = New System.Drawing.Point(4, 22)
        Me.TpageVerifica.Name = "TpageVerifica"
        Me.TpageVerifica.Padding = New System.Windows.Forms.Padding(3)
        Me.TpageVerifica.Size = New System.Drawing.Size(458, 476)
        Me.TpageVerifica.TabIndex = 2
        Me.TpageVerifica.Text = "Verifica"
        '
        'RichTextVerifica
        '
        Me.RichTextVerifica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextVerifica.DetectUrls = False
        Me.RichTextVerifica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextVerifica.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextVerifica.Location = New System.Drawing.Point(3, 3)
        Me.RichTextVerifica.Name = "RichTextVerifica"
        Me.RichTextVerifica.ShowSelectionMargin = True
        Me.RichTextVerifica.Size = New System.Drawing.Size(452, 470)
        Me.RichTextVerifica.TabIndex = 0
        Me.RichTextVerifica.Text = "Verifica non Eseguita"
        '
        'TpageDiagrammi
        '
        Me.TpageDiagrammi.BackColor = System.Drawing.SystemColors.Control
        Me.TpageDiagrammi.Controls.Add(Me.PicDrawDiagrammi)
        Me.TpageDiagrammi.Location = New System.Drawing.Point(4, 22)
        Me.TpageDiagrammi.Name = "TpageDiagrammi"
        Me.TpageDiagrammi.Padding = New System.Windows.Forms.Padding(0, 0, 4, 4)
        Me.TpageDiagrammi.Size = New System.Drawing.Size(458, 476)
        Me.TpageDiagrammi.TabIndex = 1
        Me.TpageDiagrammi.Text = "Diagrammi"
        '
        'PicDrawDiagrammi
        '
        Me.PicDrawDiagrammi.BackColor = System.Drawing.Color.White
        Me.PicDrawDiagrammi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicDrawDiagrammi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicDrawDiagrammi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicDrawDiagrammi.Location = New System.Drawing.Point(0, 0)
        Me.PicDrawDiagrammi.Margin = New System.Windows.Forms.Padding(0)
        Me.PicDrawDiagrammi.Name = "PicDrawDiagrammi"
        Me.PicDrawDiagrammi.Size = New System.Drawing.Size(454, 472)
        Me.PicDrawDiagrammi.TabIndex = 22
        Me.PicDrawDiagrammi.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.TxtScalaDis)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label69)
        Me.Panel3.Location = New System.Drawing.Point(85, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(119, 30)
        Me.Panel3.TabIndex = 22
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.Stampa
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(92, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.TabIndex = 26
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtScalaDis
        '
        Me.TxtScalaDis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtScalaDis.Location = New System.Drawing.Point(48, 7)
        Me.TxtScalaDis.Margin = New System.Windows.Forms.Padding(1)
        Me.TxtScalaDis.Name = "TxtScalaDis"
        Me.TxtScalaDis.Size = New System.Drawing.Size(37, 20)
        Me.TxtScalaDis.TabIndex = 1
        Me.TxtScalaDis.Text = "10"
        Me.TxtScalaDis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "scala 1:"
        '
        'Label69
        '
        Me.Label69.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Silver
        Me.Label69.Location = New System.Drawing.Point(-3, -2)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(53, 13)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "Particolari"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.ToolStrip2)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.ToolStrip1)
        Me.Panel4.Location = New System.Drawing.Point(344, 706)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(946, 35)
        Me.Panel4.TabIndex = 18
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.TxtScalaX)
        Me.Panel5.Controls.Add(Me.Label75)
        Me.Panel5.Controls.Add(Me.Button2)
        Me.Panel5.Controls.Add(Me.Label70)
        Me.Panel5.Controls.Add(Me.TxtScalaT)
        Me.Panel5.Controls.Add(Me.Label60)
        Me.Panel5.Controls.Add(Me.TxtScalaM)
        Me.Panel5.Controls.Add(Me.Label59)
        Me.Panel5.Location = New System.Drawing.Point(124, 16)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(401, 30)
        Me.Panel5.TabIndex = 23
        Me.Panel5.Visible = False
        '
        'TxtScalaX
        '
        Me.TxtScalaX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtScalaX.Location = New System.Drawing.Point(88, 7)
        Me.TxtScalaX.Margin = New System.Windows.Forms.Padding(1)
        Me.TxtScalaX.Name = "TxtScalaX"
        Me.TxtScalaX.Size = New System.Drawing.Size(37, 20)
        Me.TxtScalaX.TabIndex = 27
        Me.TxtScalaX.Text = "10"
        Me.TxtScalaX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label75
        '
        Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(3, 10)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(86, 13)
        Me.Label75.TabIndex = 26
        Me.Label75.Text = "scala Ascisse  1:"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.Stampa
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(376, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 25
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Silver
        Me.Label70.Location = New System.Drawing.Point(-3, -2)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(56, 13)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "Diagrammi"
        '
        'TxtScalaT
        '
        Me.TxtScalaT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtScalaT.Location = New System.Drawing.Point(330, 7)
        Me.TxtScalaT.Margin = New System.Windows.Forms.Padding(1)
        Me.TxtScalaT.Name = "TxtScalaT"
        Me.TxtScalaT.Size = New System.Drawing.Size(23, 20)
        Me.TxtScalaT.TabIndex = 4
        Me.TxtScalaT.Text = "10"
        Me.TxtScalaT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(278, 10)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(95, 13)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "T(z) 1cm=         kN"
        '
        'TxtScalaM
        '
        Me.TxtScalaM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtScalaM.Location = New System.Drawing.Point(223, 7)
        Me.TxtScalaM.Margin = New System.Windows.Forms.Padding(1)
        Me.TxtScalaM.Name = "TxtScalaM"
        Me.TxtScalaM.Size = New System.Drawing.Size(23, 20)
        Me.TxtScalaM.TabIndex = 1
        Me.TxtScalaM.Text = "10"
        Me.TxtScalaM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(135, 10)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(139, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "scala   M(z) 1cm=         kNm"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntityDisplay, Me.Quote, Me.Legenda})
        Me.ToolStrip1.Location = New System.Drawing.Point(4, 7)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(81, 25)
        Me.ToolStrip1.TabIndex = 18
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'EntityDisplay
        '
        Me.EntityDisplay.BackgroundImage = CType(resources.GetObject("EntityDisplay.BackgroundImage"), System.Drawing.Image)
        Me.EntityDisplay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.EntityDisplay.CheckOnClick = True
        Me.EntityDisplay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EntityDisplay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EntityDisplay.Name = "EntityDisplay"
        Me.EntityDisplay.Size = New System.Drawing.Size(23, 22)
        Me.EntityDisplay.Text = "Entity Display"
        '
        'Quote
        '
        Me.Quote.BackColor = System.Drawing.SystemColors.Control
        Me.Quote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Quote.Checked = True
        Me.Quote.CheckOnClick = True
        Me.Quote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Quote.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Quote.Image = CType(resources.GetObject("Quote.Image"), System.Drawing.Image)
        Me.Quote.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Quote.Name = "Quote"
        Me.Quote.Size = New System.Drawing.Size(23, 22)
        Me.Quote.Text = "Quote"
        '
        'Legenda
        '
        Me.Legenda.CheckOnClick = True
        Me.Legenda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Legenda.Image = CType(resources.GetObject("Legenda.Image"), System.Drawing.Image)
        Me.Legenda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Legenda.Name = "Legenda"
        Me.Legenda.RightToLeftAutoMirrorImage = True
        Me.Legenda.Size = New System.Drawing.Size(23, 22)
        Me.Legenda.Text = "Legenda"
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'PicTmp
        '
        Me.PicTmp.BackColor = System.Drawing.Color.White
        Me.PicTmp.Location = New System.Drawing.Point(404, 317)
        Me.PicTmp.Name = "PicTmp"
        Me.PicTmp.Size = New System.Drawing.Size(508, 335)
        Me.PicTmp.TabIndex = 23
        Me.PicTmp.TabStop = False
        Me.PicTmp.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.BalcAcc1
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(10, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(174, 146)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Luce Sbalzo         (m)"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.MyText21)
        Me.GroupBox4.Controls.Add(Me.MyText20)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label73)
        Me.GroupBox4.Controls.Add(Me.Label74)
        Me.GroupBox4.Controls.Add(Me.Label72)
        Me.GroupBox4.Controls.Add(Me.Label71)
        Me.GroupBox4.Controls.Add(Me.MyText13)
        Me.GroupBox4.Controls.Add(Me.MyText23)
        Me.GroupBox4.Controls.Add(Me.MyText22)
        Me.GroupBox4.Controls.Add(Me.MyText19)
        Me.GroupBox4.Controls.Add(Me.MyText18)
        Me.GroupBox4.Controls.Add(Me.MyText17)
        Me.GroupBox4.Controls.Add(Me.MyText16)
        Me.GroupBox4.Controls.Add(Me.MyText15)
        Me.GroupBox4.Controls.Add(Me.MyText14)
        Me.GroupBox4.Controls.Add(Me.MyText12)
        Me.GroupBox4.Controls.Add(Me.MyText11)
        Me.GroupBox4.Controls.Add(Me.MyText10)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.ToolStrip3)
        Me.GroupBox4.Location = New System.Drawing.Point(196, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 495)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Profilo"
        '
        'MyText21
        '
        Me.MyText21.Align = 1
        Me.MyText21.BordoStyle = 1
        Me.MyText21.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText21.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText21.HeightMyT = 20.0!
        Me.MyText21.Location = New System.Drawing.Point(83, 442)
        Me.MyText21.Multilinea = False
        Me.MyText21.Name = "MyText21"
        Me.MyText21.Ndecimali = 2
        Me.MyText21.ReadOnlyMyT = False
        Me.MyText21.Size = New System.Drawing.Size(50, 20)
        Me.MyText21.TabIndex = 42
        Me.MyText21.Testo = ""
        Me.MyText21.WidthMyT = 50.0!
        '
        'MyText20
        '
        Me.MyText20.Align = 1
        Me.MyText20.BordoStyle = 1
        Me.MyText20.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText20.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText20.HeightMyT = 20.0!
        Me.MyText20.Location = New System.Drawing.Point(83, 419)
        Me.MyText20.Multilinea = False
        Me.MyText20.Name = "MyText20"
        Me.MyText20.Ndecimali = 2
        Me.MyText20.ReadOnlyMyT = False
        Me.MyText20.Size = New System.Drawing.Size(50, 20)
        Me.MyText20.TabIndex = 41
        Me.MyText20.Testo = ""
        Me.MyText20.WidthMyT = 50.0!
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(64, 443)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(9, 11)
        Me.Label20.TabIndex = 51
        Me.Label20.Text = "3"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(65, 418)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(9, 11)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "4"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(9, 444)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(77, 15)
        Me.Label73.TabIndex = 49
        Me.Label73.Text = "Wz  (cm  )"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(9, 421)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(77, 15)
        Me.Label74.TabIndex = 48
        Me.Label74.Text = "Iz  (cm  )"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(64, 374)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(9, 11)
        Me.Label72.TabIndex = 47
        Me.Label72.Text = "3"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(64, 350)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(9, 11)
        Me.Label71.TabIndex = 46
        Me.Label71.Text = "4"
        '
        'MyText13
        '
        Me.MyText13.Align = 0
        Me.MyText13.AutoSize = True
        Me.MyText13.BackColor = System.Drawing.Color.Transparent
        Me.MyText13.BordoStyle = 1
        Me.MyText13.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText13.ColoreTesto = System.Drawing.Color.Gray
        Me.MyText13.Enabled = False
        Me.MyText13.HeightMyT = 48.0!
        Me.MyText13.Location = New System.Drawing.Point(9, 158)
        Me.MyText13.Multilinea = True
        Me.MyText13.Name = "MyText13"
        Me.MyText13.Ndecimali = 0
        Me.MyText13.ReadOnlyMyT = False
        Me.MyText13.Size = New System.Drawing.Size(123, 53)
        Me.MyText13.TabIndex = 45
        Me.MyText13.Testo = "categoria"
        Me.MyText13.WidthMyT = 123.0!
        '
        'MyText23
        '
        Me.MyText23.Align = 1
        Me.MyText23.BordoStyle = 1
        Me.MyText23.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText23.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText23.HeightMyT = 20.0!
        Me.MyText23.Location = New System.Drawing.Point(45, 10)
        Me.MyText23.Multilinea = False
        Me.MyText23.Name = "MyText23"
        Me.MyText23.Ndecimali = 0
        Me.MyText23.ReadOnlyMyT = False
        Me.MyText23.Size = New System.Drawing.Size(63, 20)
        Me.MyText23.TabIndex = 44
        Me.MyText23.Testo = ""
        Me.MyText23.WidthMyT = 63.0!
        '
        'MyText22
        '
        Me.MyText22.Align = 1
        Me.MyText22.BordoStyle = 1
        Me.MyText22.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText22.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText22.HeightMyT = 20.0!
        Me.MyText22.Location = New System.Drawing.Point(83, 465)
        Me.MyText22.Multilinea = False
        Me.MyText22.Name = "MyText22"
        Me.MyText22.Ndecimali = 2
        Me.MyText22.ReadOnlyMyT = False
        Me.MyText22.Size = New System.Drawing.Size(50, 20)
        Me.MyText22.TabIndex = 43
        Me.MyText22.Testo = ""
        Me.MyText22.WidthMyT = 50.0!
        '
        'MyText19
        '
        Me.MyText19.Align = 1
        Me.MyText19.BordoStyle = 1
        Me.MyText19.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText19.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText19.HeightMyT = 20.0!
        Me.MyText19.Location = New System.Drawing.Point(83, 396)
        Me.MyText19.Multilinea = False
        Me.MyText19.Name = "MyText19"
        Me.MyText19.Ndecimali = 2
        Me.MyText19.ReadOnlyMyT = False
        Me.MyText19.Size = New System.Drawing.Size(50, 20)
        Me.MyText19.TabIndex = 40
        Me.MyText19.Testo = ""
        Me.MyText19.WidthMyT = 50.0!
        '
        'MyText18
        '
        Me.MyText18.Align = 1
        Me.MyText18.BordoStyle = 1
        Me.MyText18.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText18.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText18.HeightMyT = 20.0!
        Me.MyText18.Location = New System.Drawing.Point(83, 373)
        Me.MyText18.Multilinea = False
        Me.MyText18.Name = "MyText18"
        Me.MyText18.Ndecimali = 2
        Me.MyText18.ReadOnlyMyT = False
        Me.MyText18.Size = New System.Drawing.Size(50, 20)
        Me.MyText18.TabIndex = 39
        Me.MyText18.Testo = ""
        Me.MyText18.WidthMyT = 50.0!
        '
        'MyText17
        '
        Me.MyText17.Align = 1
        Me.MyText17.BordoStyle = 1
        Me.MyText17.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText17.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText17.HeightMyT = 20.0!
        Me.MyText17.Location = New System.Drawing.Point(83, 350)
        Me.MyText17.Multilinea = False
        Me.MyText17.Name = "MyText17"
        Me.MyText17.Ndecimali = 2
        Me.MyText17.ReadOnlyMyT = False
        Me.MyText17.Size = New System.Drawing.Size(50, 20)
        Me.MyText17.TabIndex = 38
        Me.MyText17.Testo = ""
        Me.MyText17.WidthMyT = 50.0!
        '
        'MyText16
        '
        Me.MyText16.Align = 1
        Me.MyText16.BordoStyle = 1
        Me.MyText16.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText16.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText16.HeightMyT = 20.0!
        Me.MyText16.Location = New System.Drawing.Point(83, 327)
        Me.MyText16.Multilinea = False
        Me.MyText16.Name = "MyText16"
        Me.MyText16.Ndecimali = 2
        Me.MyText16.ReadOnlyMyT = False
        Me.MyText16.Size = New System.Drawing.Size(50, 20)
        Me.MyText16.TabIndex = 37
        Me.MyText16.Testo = ""
        Me.MyText16.WidthMyT = 50.0!
        '
        'MyText15
        '
        Me.MyText15.Align = 1
        Me.MyText15.BordoStyle = 1
        Me.MyText15.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText15.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText15.HeightMyT = 20.0!
        Me.MyText15.Location = New System.Drawing.Point(83, 304)
        Me.MyText15.Multilinea = False
        Me.MyText15.Name = "MyText15"
        Me.MyText15.Ndecimali = 2
        Me.MyText15.ReadOnlyMyT = False
        Me.MyText15.Size = New System.Drawing.Size(50, 20)
        Me.MyText15.TabIndex = 36
        Me.MyText15.Testo = ""
        Me.MyText15.WidthMyT = 50.0!
        '
        'MyText14
        '
        Me.MyText14.Align = 1
        Me.MyText14.BordoStyle = 1
        Me.MyText14.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText14.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText14.HeightMyT = 20.0!
        Me.MyText14.Location = New System.Drawing.Point(83, 281)
        Me.MyText14.Multilinea = False
        Me.MyText14.Name = "MyText14"
        Me.MyText14.Ndecimali = 2
        Me.MyText14.ReadOnlyMyT = False
        Me.MyText14.Size = New System.Drawing.Size(50, 20)
        Me.MyText14.TabIndex = 35
        Me.MyText14.Testo = ""
        Me.MyText14.WidthMyT = 50.0!
        '
        'MyText12
        '
        Me.MyText12.Align = 1
        Me.MyText12.BordoStyle = 1
        Me.MyText12.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText12.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText12.HeightMyT = 20.0!
        Me.MyText12.Location = New System.Drawing.Point(83, 211)
        Me.MyText12.Multilinea = False
        Me.MyText12.Name = "MyText12"
        Me.MyText12.Ndecimali = 2
        Me.MyText12.ReadOnlyMyT = False
        Me.MyText12.Size = New System.Drawing.Size(50, 20)
        Me.MyText12.TabIndex = 34
        Me.MyText12.Testo = ""
        Me.MyText12.WidthMyT = 50.0!
        '
        'MyText11
        '
        Me.MyText11.Align = 1
        Me.MyText11.BordoStyle = 1
        Me.MyText11.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText11.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText11.HeightMyT = 20.0!
        Me.MyText11.Location = New System.Drawing.Point(83, 235)
        Me.MyText11.Multilinea = False
        Me.MyText11.Name = "MyText11"
        Me.MyText11.Ndecimali = 2
        Me.MyText11.ReadOnlyMyT = False
        Me.MyText11.Size = New System.Drawing.Size(50, 20)
        Me.MyText11.TabIndex = 33
        Me.MyText11.Testo = ""
        Me.MyText11.WidthMyT = 50.0!
        '
        'MyText10
        '
        Me.MyText10.Align = 1
        Me.MyText10.BordoStyle = 1
        Me.MyText10.ColoreSfondo = System.Drawing.Color.AliceBlue
        Me.MyText10.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText10.HeightMyT = 20.0!
        Me.MyText10.Location = New System.Drawing.Point(83, 258)
        Me.MyText10.Multilinea = False
        Me.MyText10.Name = "MyText10"
        Me.MyText10.Ndecimali = 2
        Me.MyText10.ReadOnlyMyT = False
        Me.MyText10.Size = New System.Drawing.Size(50, 20)
        Me.MyText10.TabIndex = 32
        Me.MyText10.Testo = ""
        Me.MyText10.WidthMyT = 50.0!
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 468)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 15)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "iz    (cm)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 398)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 15)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "iy    (cm)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 375)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 15)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Wy  (cm  )"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 352)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 15)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "Iy  (cm  )"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(9, 329)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 15)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "M  (daN/m) "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(9, 306)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 15)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "A    (mm²) "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(9, 283)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 15)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "tf    (mm) "
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Image = My.Resources.Resources.TraveAcciaio
        Me.PictureBox2.Location = New System.Drawing.Point(9, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(123, 115)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 15)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "tw    (mm) "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 237)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 15)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "b     (mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 214)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "h     (mm)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Sigla"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSprofili})
        Me.ToolStrip3.Location = New System.Drawing.Point(111, 10)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(23, 25)
        Me.ToolStrip3.TabIndex = 31
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'TSprofili
        '
        Me.TSprofili.AutoSize = False
        Me.TSprofili.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TSprofili.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TSprofili.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSprofili.Image = CType(resources.GetObject("TSprofili.Image"), System.Drawing.Image)
        Me.TSprofili.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSprofili.Margin = New System.Windows.Forms.Padding(0)
        Me.TSprofili.Name = "TSprofili"
        Me.TSprofili.Size = New System.Drawing.Size(20, 20)
        Me.TSprofili.Text = "Apri Database Profili"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MyText6)
        Me.GroupBox3.Controls.Add(Me.MyText9)
        Me.GroupBox3.Controls.Add(Me.MyText8)
        Me.GroupBox3.Controls.Add(Me.MyText7)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 367)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(185, 141)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Materiale Profili"
        '
        'MyText6
        '
        Me.MyText6.Align = 1
        Me.MyText6.BackColor = System.Drawing.Color.Transparent
        Me.MyText6.BordoStyle = 0
        Me.MyText6.ColoreSfondo = System.Drawing.SystemColors.Control
        Me.MyText6.ColoreTesto = System.Drawing.Color.Gray
        Me.MyText6.Enabled = False
        Me.MyText6.HeightMyT = 13.0!
        Me.MyText6.Location = New System.Drawing.Point(10, 38)
        Me.MyText6.Multilinea = False
        Me.MyText6.Name = "MyText6"
        Me.MyText6.Ndecimali = 0
        Me.MyText6.ReadOnlyMyT = False
        Me.MyText6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MyText6.Size = New System.Drawing.Size(169, 16)
        Me.MyText6.TabIndex = 26
        Me.MyText6.Testo = "descrizione"
        Me.MyText6.WidthMyT = 169.0!
        '
        'MyText9
        '
        Me.MyText9.Align = 1
        Me.MyText9.BordoStyle = 1
        Me.MyText9.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText9.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText9.HeightMyT = 20.0!
        Me.MyText9.Location = New System.Drawing.Point(127, 108)
        Me.MyText9.Multilinea = False
        Me.MyText9.Name = "MyText9"
        Me.MyText9.Ndecimali = 2
        Me.MyText9.ReadOnlyMyT = False
        Me.MyText9.Size = New System.Drawing.Size(52, 20)
        Me.MyText9.TabIndex = 27
        Me.MyText9.Testo = "0,00"
        Me.MyText9.WidthMyT = 52.0!
        '
        'MyText8
        '
        Me.MyText8.Align = 1
        Me.MyText8.BordoStyle = 1
        Me.MyText8.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText8.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText8.HeightMyT = 20.0!
        Me.MyText8.Location = New System.Drawing.Point(127, 82)
        Me.MyText8.Multilinea = False
        Me.MyText8.Name = "MyText8"
        Me.MyText8.Ndecimali = 2
        Me.MyText8.ReadOnlyMyT = False
        Me.MyText8.Size = New System.Drawing.Size(52, 20)
        Me.MyText8.TabIndex = 26
        Me.MyText8.Testo = "0,00"
        Me.MyText8.WidthMyT = 52.0!
        '
        'MyText7
        '
        Me.MyText7.Align = 1
        Me.MyText7.BordoStyle = 1
        Me.MyText7.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText7.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText7.HeightMyT = 20.0!
        Me.MyText7.Location = New System.Drawing.Point(127, 57)
        Me.MyText7.Multilinea = False
        Me.MyText7.Name = "MyText7"
        Me.MyText7.Ndecimali = 2
        Me.MyText7.ReadOnlyMyT = False
        Me.MyText7.Size = New System.Drawing.Size(52, 20)
        Me.MyText7.TabIndex = 25
        Me.MyText7.Testo = "0,00"
        Me.MyText7.WidthMyT = 52.0!
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "E                 (N/mm²)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "f tk             (N/mm²)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "f yk             (N/mm²)"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"S 235", "S 275"})
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.HistoryList
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"S 235", "S 275", "S 355", "S 450"})
        Me.ComboBox1.Location = New System.Drawing.Point(127, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(52, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Sigla"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Interasse Profili    (cm)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(4, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(185, 60)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipologia"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(9, 38)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(166, 19)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Profili-Tavelloni-cls. riemp."
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(9, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(81, 19)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "solo Profili"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyText5)
        Me.GroupBox2.Controls.Add(Me.MyText4)
        Me.GroupBox2.Controls.Add(Me.MyText3)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(17, 270)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(172, 87)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        '
        'MyText5
        '
        Me.MyText5.Align = 1
        Me.MyText5.BordoStyle = 1
        Me.MyText5.ColoreSfondo = System.Drawing.Color.LightGray
        Me.MyText5.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText5.HeightMyT = 20.0!
        Me.MyText5.Location = New System.Drawing.Point(118, 57)
        Me.MyText5.Multilinea = False
        Me.MyText5.Name = "MyText5"
        Me.MyText5.Ndecimali = 2
        Me.MyText5.ReadOnlyMyT = False
        Me.MyText5.Size = New System.Drawing.Size(48, 20)
        Me.MyText5.TabIndex = 27
        Me.MyText5.Testo = "2400,00"
        Me.MyText5.WidthMyT = 48.0!
        '
        'MyText4
        '
        Me.MyText4.Align = 1
        Me.MyText4.BordoStyle = 1
        Me.MyText4.ColoreSfondo = System.Drawing.Color.LightGray
        Me.MyText4.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText4.HeightMyT = 20.0!
        Me.MyText4.Location = New System.Drawing.Point(118, 34)
        Me.MyText4.Multilinea = False
        Me.MyText4.Name = "MyText4"
        Me.MyText4.Ndecimali = 2
        Me.MyText4.ReadOnlyMyT = False
        Me.MyText4.Size = New System.Drawing.Size(48, 20)
        Me.MyText4.TabIndex = 26
        Me.MyText4.Testo = "800,00"
        Me.MyText4.WidthMyT = 48.0!
        '
        'MyText3
        '
        Me.MyText3.Align = 1
        Me.MyText3.BordoStyle = 1
        Me.MyText3.ColoreSfondo = System.Drawing.Color.LightGray
        Me.MyText3.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText3.HeightMyT = 20.0!
        Me.MyText3.Location = New System.Drawing.Point(118, 11)
        Me.MyText3.Multilinea = False
        Me.MyText3.Name = "MyText3"
        Me.MyText3.Ndecimali = 2
        Me.MyText3.ReadOnlyMyT = False
        Me.MyText3.Size = New System.Drawing.Size(48, 20)
        Me.MyText3.TabIndex = 25
        Me.MyText3.Testo = "6,00"
        Me.MyText3.WidthMyT = 48.0!
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(1, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "P.Sp. cls.      (daN/mc)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(1, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "P.Sp. Tav.     (daN/mc)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(1, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "H Tavelloni           (cm)"
        '
        'MyText2
        '
        Me.MyText2.Align = 1
        Me.MyText2.BordoStyle = 1
        Me.MyText2.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText2.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText2.HeightMyT = 20.0!
        Me.MyText2.Location = New System.Drawing.Point(120, 195)
        Me.MyText2.Multilinea = False
        Me.MyText2.Name = "MyText2"
        Me.MyText2.Ndecimali = 2
        Me.MyText2.ReadOnlyMyT = False
        Me.MyText2.Size = New System.Drawing.Size(62, 20)
        Me.MyText2.TabIndex = 33
        Me.MyText2.Testo = "0,00"
        Me.MyText2.WidthMyT = 62.0!
        '
        'MyText1
        '
        Me.MyText1.Align = 1
        Me.MyText1.BackColor = System.Drawing.SystemColors.Control
        Me.MyText1.BordoStyle = 1
        Me.MyText1.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText1.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText1.HeightMyT = 20.0!
        Me.MyText1.Location = New System.Drawing.Point(120, 171)
        Me.MyText1.Multilinea = False
        Me.MyText1.Name = "MyText1"
        Me.MyText1.Ndecimali = 2
        Me.MyText1.ReadOnlyMyT = False
        Me.MyText1.Size = New System.Drawing.Size(62, 20)
        Me.MyText1.TabIndex = 32
        Me.MyText1.Testo = "0,00"
        Me.MyText1.WidthMyT = 62.0!
        '
        'FrmBalcAcc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1293, 741)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.MyText2)
        Me.Controls.Add(Me.MyText1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PicTmp)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmBalcAcc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Balcone in Acciaio"
        Me.Panel10.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TpageParticolari.ResumeLayout(False)
        CType(Me.PicDrawPartic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TpageVerifica.ResumeLayout(False)
        Me.TpageDiagrammi.ResumeLayout(False)
        CType(Me.PicDrawDiagrammi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PicTmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
