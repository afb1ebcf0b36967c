Partial Class FrmMatCa
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMatCa))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.MyText13 = New FENRATRA._2024.MyText()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.MyText12 = New FENRATRA._2024.MyText()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.MyText11 = New FENRATRA._2024.MyText()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.MyText10 = New FENRATRA._2024.MyText()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MyText9 = New FENRATRA._2024.MyText()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.MyText8 = New FENRATRA._2024.MyText()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MyText7 = New FENRATRA._2024.MyText()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.MyText6 = New FENRATRA._2024.MyText()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MyText5 = New FENRATRA._2024.MyText()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MyText4 = New FENRATRA._2024.MyText()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MyText3 = New FENRATRA._2024.MyText()
        Me.MyText2 = New FENRATRA._2024.MyText()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyText1 = New FENRATRA._2024.MyText()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.MyText20 = New FENRATRA._2024.MyText()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.MyText14 = New FENRATRA._2024.MyText()
        Me.MyText15 = New FENRATRA._2024.MyText()
        Me.MyText16 = New FENRATRA._2024.MyText()
        Me.MyText17 = New FENRATRA._2024.MyText()
        Me.MyText18 = New FENRATRA._2024.MyText()
        Me.MyText19 = New FENRATRA._2024.MyText()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TSsave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSclose = New System.Windows.Forms.ToolStripButton()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.MyText22 = New FENRATRA._2024.MyText()
        Me.MyText21 = New FENRATRA._2024.MyText()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(748, 336)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.MyText13)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.MyText12)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.MyText11)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.MyText10)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.MyText9)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.MyText8)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.MyText7)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.MyText6)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.MyText5)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.MyText4)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.MyText3)
        Me.TabPage1.Controls.Add(Me.MyText2)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.MyText1)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(740, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Calcestruzzo"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.ParabolaRettangolo
        Me.PictureBox1.Location = New System.Drawing.Point(620, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(105, 107)
        Me.PictureBox1.TabIndex = 75
        Me.PictureBox1.TabStop = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(439, 273)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(44, 13)
        Me.Label59.TabIndex = 71
        Me.Label59.Text = "N/mm²"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.Location = New System.Drawing.Point(570, 267)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 16)
        Me.Label60.TabIndex = 74
        Me.Label60.Text = "g"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.Location = New System.Drawing.Point(484, 272)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(112, 14)
        Me.Label61.TabIndex = 72
        Me.Label61.Text = "= fctk,0.05/  c"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Blue
        Me.Label56.Location = New System.Drawing.Point(501, 250)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 16)
        Me.Label56.TabIndex = 69
        Me.Label56.Text = "a"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.Location = New System.Drawing.Point(438, 254)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(44, 13)
        Me.Label55.TabIndex = 67
        Me.Label55.Text = "N/mm²"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label52.Location = New System.Drawing.Point(435, 228)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 14)
        Me.Label52.TabIndex = 66
        Me.Label52.Text = "0,0035"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label53.Location = New System.Drawing.Point(435, 208)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(42, 14)
        Me.Label53.TabIndex = 65
        Me.Label53.Text = "0,002"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(480, 189)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(147, 14)
        Me.Label50.TabIndex = 64
        Me.Label50.Text = "= 22000·[fcm/10]^0,3"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(435, 190)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(39, 13)
        Me.Label51.TabIndex = 63
        Me.Label51.Text = "N/mm²"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(480, 170)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 14)
        Me.Label48.TabIndex = 62
        Me.Label48.Text = "= 1,3·fctm"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(435, 171)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(39, 13)
        Me.Label49.TabIndex = 61
        Me.Label49.Text = "N/mm²"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(480, 151)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 14)
        Me.Label46.TabIndex = 60
        Me.Label46.Text = "= 0,7·fctm"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(435, 152)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(39, 13)
        Me.Label47.TabIndex = 59
        Me.Label47.Text = "N/mm²"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(480, 132)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(147, 14)
        Me.Label44.TabIndex = 58
        Me.Label44.Text = "= 2,12·ln(1+ fcm/10)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(435, 133)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 13)
        Me.Label45.TabIndex = 57
        Me.Label45.Text = "N/mm²"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(480, 113)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(56, 14)
        Me.Label42.TabIndex = 56
        Me.Label42.Text = "= fck+8"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(435, 114)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(39, 13)
        Me.Label43.TabIndex = 55
        Me.Label43.Text = "N/mm²"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(435, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(49, 13)
        Me.Label41.TabIndex = 54
        Me.Label41.Text = "Ordinario"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"C8/10", "C12/15", "C16/20", "C20/25", "C25/30", "C28/35", "C32/40", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"})
        Me.ComboBox1.Location = New System.Drawing.Point(331, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(102, 21)
        Me.ComboBox1.TabIndex = 53
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label40.Location = New System.Drawing.Point(435, 95)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 14)
        Me.Label40.TabIndex = 52
        Me.Label40.Text = "0,85"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label39.Location = New System.Drawing.Point(435, 75)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 14)
        Me.Label39.TabIndex = 51
        Me.Label39.Text = "1,50"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(480, 55)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(77, 14)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "= 0,83·Rck"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(435, 56)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 49
        Me.Label37.Text = "N/mm²"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(435, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(39, 13)
        Me.Label36.TabIndex = 48
        Me.Label36.Text = "N/mm²"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(288, 273)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 14)
        Me.Label34.TabIndex = 47
        Me.Label34.Text = "fctd     ="
        '
        'MyText13
        '
        Me.MyText13.Align = 1
        Me.MyText13.BordoStyle = 1
        Me.MyText13.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText13.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText13.HeightMyT = 20.0!
        Me.MyText13.Location = New System.Drawing.Point(368, 270)
        Me.MyText13.Multilinea = False
        Me.MyText13.Name = "MyText13"
        Me.MyText13.Ndecimali = 2
        Me.MyText13.ReadOnlyMyT = False
        Me.MyText13.Size = New System.Drawing.Size(65, 20)
        Me.MyText13.TabIndex = 46
        Me.MyText13.Testo = ""
        Me.MyText13.WidthMyT = 65.0!
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(6, 273)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(279, 13)
        Me.Label35.TabIndex = 45
        Me.Label35.Text = "Resistenza di progetto a trazione del cls . . . . . "
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(288, 254)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 14)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "fcd      ="
        '
        'MyText12
        '
        Me.MyText12.Align = 1
        Me.MyText12.BordoStyle = 1
        Me.MyText12.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText12.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText12.HeightMyT = 20.0!
        Me.MyText12.Location = New System.Drawing.Point(368, 251)
        Me.MyText12.Multilinea = False
        Me.MyText12.Name = "MyText12"
        Me.MyText12.Ndecimali = 2
        Me.MyText12.ReadOnlyMyT = False
        Me.MyText12.Size = New System.Drawing.Size(65, 20)
        Me.MyText12.TabIndex = 43
        Me.MyText12.Testo = ""
        Me.MyText12.WidthMyT = 65.0!
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(6, 254)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(275, 13)
        Me.Label33.TabIndex = 42
        Me.Label33.Text = "Resistenza di progetto a compressione del cls ."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(351, 228)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 14)
        Me.Label28.TabIndex = 41
        Me.Label28.Text = "="
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(299, 231)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 14)
        Me.Label29.TabIndex = 40
        Me.Label29.Text = "cu"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label30.Location = New System.Drawing.Point(288, 223)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 19)
        Me.Label30.TabIndex = 39
        Me.Label30.Text = "e"
        '
        'MyText11
        '
        Me.MyText11.Align = 1
        Me.MyText11.BordoStyle = 1
        Me.MyText11.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText11.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText11.HeightMyT = 20.0!
        Me.MyText11.Location = New System.Drawing.Point(368, 225)
        Me.MyText11.Multilinea = False
        Me.MyText11.Name = "MyText11"
        Me.MyText11.Ndecimali = 4
        Me.MyText11.ReadOnlyMyT = False
        Me.MyText11.Size = New System.Drawing.Size(65, 20)
        Me.MyText11.TabIndex = 38
        Me.MyText11.Testo = "0,0035"
        Me.MyText11.WidthMyT = 65.0!
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 228)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(275, 13)
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "Deformazione Ultima per il calcestruzzo . . . . . . . . . . . . . ."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(351, 209)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 14)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "="
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(299, 212)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 14)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "c2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label26.Location = New System.Drawing.Point(288, 204)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 19)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "e"
        '
        'MyText10
        '
        Me.MyText10.Align = 1
        Me.MyText10.BordoStyle = 1
        Me.MyText10.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText10.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText10.HeightMyT = 20.0!
        Me.MyText10.Location = New System.Drawing.Point(368, 206)
        Me.MyText10.Multilinea = False
        Me.MyText10.Name = "MyText10"
        Me.MyText10.Ndecimali = 4
        Me.MyText10.ReadOnlyMyT = False
        Me.MyText10.Size = New System.Drawing.Size(65, 20)
        Me.MyText10.TabIndex = 33
        Me.MyText10.Testo = "0,002"
        Me.MyText10.WidthMyT = 65.0!
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 209)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(274, 13)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "Deformazione Limite comportamento Elasto-Plastico . . . ."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(288, 190)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 14)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Ecm      ="
        '
        'MyText9
        '
        Me.MyText9.Align = 1
        Me.MyText9.BordoStyle = 1
        Me.MyText9.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText9.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText9.HeightMyT = 20.0!
        Me.MyText9.Location = New System.Drawing.Point(368, 187)
        Me.MyText9.Multilinea = False
        Me.MyText9.Name = "MyText9"
        Me.MyText9.Ndecimali = 2
        Me.MyText9.ReadOnlyMyT = False
        Me.MyText9.Size = New System.Drawing.Size(65, 20)
        Me.MyText9.TabIndex = 30
        Me.MyText9.Testo = ""
        Me.MyText9.WidthMyT = 65.0!
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 190)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(277, 13)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "Modulo di elasticità secante del calcestruzzo . . . . . . . . . ."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(288, 171)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 14)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "fctk,0.95="
        '
        'MyText8
        '
        Me.MyText8.Align = 1
        Me.MyText8.BordoStyle = 1
        Me.MyText8.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText8.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText8.HeightMyT = 20.0!
        Me.MyText8.Location = New System.Drawing.Point(368, 168)
        Me.MyText8.Multilinea = False
        Me.MyText8.Name = "MyText8"
        Me.MyText8.Ndecimali = 2
        Me.MyText8.ReadOnlyMyT = False
        Me.MyText8.Size = New System.Drawing.Size(65, 20)
        Me.MyText8.TabIndex = 27
        Me.MyText8.Testo = ""
        Me.MyText8.WidthMyT = 65.0!
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 171)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(276, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Valore caratt. resistenza a trazione assiale (frattile 95%) . ."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(288, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 14)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "fctk,0.05="
        '
        'MyText7
        '
        Me.MyText7.Align = 1
        Me.MyText7.BordoStyle = 1
        Me.MyText7.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText7.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText7.HeightMyT = 20.0!
        Me.MyText7.Location = New System.Drawing.Point(368, 149)
        Me.MyText7.Multilinea = False
        Me.MyText7.Name = "MyText7"
        Me.MyText7.Ndecimali = 2
        Me.MyText7.ReadOnlyMyT = False
        Me.MyText7.Size = New System.Drawing.Size(65, 20)
        Me.MyText7.TabIndex = 24
        Me.MyText7.Testo = ""
        Me.MyText7.WidthMyT = 65.0!
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 152)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(276, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Valore caratt. resistenza a trazione assiale (frattile 5%) . . ."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(288, 133)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 14)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "fctm     ="
        '
        'MyText6
        '
        Me.MyText6.Align = 1
        Me.MyText6.BordoStyle = 1
        Me.MyText6.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText6.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText6.HeightMyT = 20.0!
        Me.MyText6.Location = New System.Drawing.Point(368, 130)
        Me.MyText6.Multilinea = False
        Me.MyText6.Name = "MyText6"
        Me.MyText6.Ndecimali = 2
        Me.MyText6.ReadOnlyMyT = False
        Me.MyText6.Size = New System.Drawing.Size(65, 20)
        Me.MyText6.TabIndex = 21
        Me.MyText6.Testo = ""
        Me.MyText6.WidthMyT = 65.0!
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 133)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(272, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Valore medio della resistenza a trazione assiale del cls . ."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(288, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 14)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "fcm      ="
        '
        'MyText5
        '
        Me.MyText5.Align = 1
        Me.MyText5.BordoStyle = 1
        Me.MyText5.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText5.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText5.HeightMyT = 20.0!
        Me.MyText5.Location = New System.Drawing.Point(368, 111)
        Me.MyText5.Multilinea = False
        Me.MyText5.Name = "MyText5"
        Me.MyText5.Ndecimali = 2
        Me.MyText5.ReadOnlyMyT = False
        Me.MyText5.Size = New System.Drawing.Size(65, 20)
        Me.MyText5.TabIndex = 18
        Me.MyText5.Testo = ""
        Me.MyText5.WidthMyT = 65.0!
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(276, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Valore medio della resistenza a compressione cilindrica . ."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(351, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 14)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "="
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(299, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 14)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "cc"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label12.Location = New System.Drawing.Point(288, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "a"
        '
        'MyText4
        '
        Me.MyText4.Align = 1
        Me.MyText4.BordoStyle = 1
        Me.MyText4.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText4.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText4.HeightMyT = 20.0!
        Me.MyText4.Location = New System.Drawing.Point(368, 92)
        Me.MyText4.Multilinea = False
        Me.MyText4.Name = "MyText4"
        Me.MyText4.Ndecimali = 2
        Me.MyText4.ReadOnlyMyT = False
        Me.MyText4.Size = New System.Drawing.Size(65, 20)
        Me.MyText4.TabIndex = 13
        Me.MyText4.Testo = "0,85"
        Me.MyText4.WidthMyT = 65.0!
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(277, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Coefficiente che tiene conto degli effetti di lungo termine ."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(351, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 14)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "="
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(299, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 14)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "c"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label7.Location = New System.Drawing.Point(288, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 19)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "g"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(288, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 14)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "fck      ="
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(288, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 14)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Rck      ="
        '
        'MyText3
        '
        Me.MyText3.Align = 1
        Me.MyText3.BordoStyle = 1
        Me.MyText3.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText3.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText3.HeightMyT = 20.0!
        Me.MyText3.Location = New System.Drawing.Point(368, 73)
        Me.MyText3.Multilinea = False
        Me.MyText3.Name = "MyText3"
        Me.MyText3.Ndecimali = 2
        Me.MyText3.ReadOnlyMyT = False
        Me.MyText3.Size = New System.Drawing.Size(65, 20)
        Me.MyText3.TabIndex = 6
        Me.MyText3.Testo = "1,50"
        Me.MyText3.WidthMyT = 65.0!
        '
        'MyText2
        '
        Me.MyText2.Align = 1
        Me.MyText2.BordoStyle = 1
        Me.MyText2.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText2.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText2.HeightMyT = 20.0!
        Me.MyText2.Location = New System.Drawing.Point(368, 54)
        Me.MyText2.Multilinea = False
        Me.MyText2.Name = "MyText2"
        Me.MyText2.Ndecimali = 2
        Me.MyText2.ReadOnlyMyT = False
        Me.MyText2.Size = New System.Drawing.Size(65, 20)
        Me.MyText2.TabIndex = 5
        Me.MyText2.Testo = ""
        Me.MyText2.WidthMyT = 65.0!
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(277, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Coefficiente di sicurezza parziale per il calcestruzzo . . . . ."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(279, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Resistenza Caratteristica Cilindrica . . . . . . . . . . . . . . . . . . "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(276, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Resistenza Caratteristica Cubica . . . . . . . . . . . . . . . . . . . "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(326, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Classe di Resistenza . . . . . . . . . . . . . . . . . . .  . . . . . . . . . . . . . . . . . "
        '
        'MyText1
        '
        Me.MyText1.Align = 1
        Me.MyText1.BordoStyle = 1
        Me.MyText1.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText1.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText1.HeightMyT = 20.0!
        Me.MyText1.Location = New System.Drawing.Point(368, 35)
        Me.MyText1.Multilinea = False
        Me.MyText1.Name = "MyText1"
        Me.MyText1.Ndecimali = 2
        Me.MyText1.ReadOnlyMyT = False
        Me.MyText1.Size = New System.Drawing.Size(65, 20)
        Me.MyText1.TabIndex = 4
        Me.MyText1.Testo = ""
        Me.MyText1.WidthMyT = 65.0!
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(569, 248)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(13, 16)
        Me.Label57.TabIndex = 70
        Me.Label57.Text = "g"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.Location = New System.Drawing.Point(483, 253)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(112, 14)
        Me.Label54.TabIndex = 68
        Me.Label54.Text = "=    cc·fck/  c"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label104)
        Me.TabPage2.Controls.Add(Me.MyText20)
        Me.TabPage2.Controls.Add(Me.Label107)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label63)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.Label83)
        Me.TabPage2.Controls.Add(Me.Label84)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.Label86)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.Label62)
        Me.TabPage2.Controls.Add(Me.MyText14)
        Me.TabPage2.Controls.Add(Me.MyText15)
        Me.TabPage2.Controls.Add(Me.MyText16)
        Me.TabPage2.Controls.Add(Me.MyText17)
        Me.TabPage2.Controls.Add(Me.MyText18)
        Me.TabPage2.Controls.Add(Me.MyText19)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(740, 310)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Acciaio"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(6, 163)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(471, 13)
        Me.Label104.TabIndex = 108
        Me.Label104.Text = "Parametri di cui il software deve tener conto nel ""Progetto delle Armature""                (Misure in mm.)"
        '
        'MyText20
        '
        Me.MyText20.Align = 1
        Me.MyText20.BordoStyle = 1
        Me.MyText20.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText20.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText20.HeightMyT = 20.0!
        Me.MyText20.Location = New System.Drawing.Point(163, 283)
        Me.MyText20.Multilinea = False
        Me.MyText20.Name = "MyText20"
        Me.MyText20.Ndecimali = 2
        Me.MyText20.ReadOnlyMyT = False
        Me.MyText20.Size = New System.Drawing.Size(32, 20)
        Me.MyText20.TabIndex = 107
        Me.MyText20.Testo = "2,00"
        Me.MyText20.WidthMyT = 32.0!
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(14, 287)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(144, 13)
        Me.Label107.TabIndex = 106
        Me.Label107.Text = "Copriferro                    c  (cm)"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.DiagrammaAcciaio
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(478, 176)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(259, 128)
        Me.PictureBox2.TabIndex = 105
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Label106)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label105)
        Me.Panel2.Location = New System.Drawing.Point(6, 176)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(471, 103)
        Me.Panel2.TabIndex = 104
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label115)
        Me.Panel4.Controls.Add(Me.TextBox7)
        Me.Panel4.Controls.Add(Me.Label114)
        Me.Panel4.Controls.Add(Me.TextBox6)
        Me.Panel4.Controls.Add(Me.Label113)
        Me.Panel4.Controls.Add(Me.TextBox8)
        Me.Panel4.Controls.Add(Me.TextBox5)
        Me.Panel4.Controls.Add(Me.Label112)
        Me.Panel4.Location = New System.Drawing.Point(3, 65)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(461, 28)
        Me.Panel4.TabIndex = 81
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(379, 7)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(40, 13)
        Me.Label115.TabIndex = 87
        Me.Label115.Text = "P. Max"
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Location = New System.Drawing.Point(346, 4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(32, 20)
        Me.TextBox7.TabIndex = 83
        Me.TextBox7.Text = "50"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(276, 7)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(72, 13)
        Me.Label114.TabIndex = 86
        Me.Label114.Text = "Passo Minimo"
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Location = New System.Drawing.Point(244, 4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(32, 20)
        Me.TextBox6.TabIndex = 82
        Me.TextBox6.Text = "8"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(185, 7)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(62, 13)
        Me.Label113.TabIndex = 85
        Me.Label113.Text = "D. Massimo"
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Location = New System.Drawing.Point(422, 4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(32, 20)
        Me.TextBox8.TabIndex = 84
        Me.TextBox8.Text = "200"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Location = New System.Drawing.Point(153, 4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(32, 20)
        Me.TextBox5.TabIndex = 81
        Me.TextBox5.Text = "8"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(3, 7)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(143, 13)
        Me.Label112.TabIndex = 80
        Me.Label112.Text = "Diametro Minimo Ripartizione"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(7, 52)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(146, 13)
        Me.Label106.TabIndex = 80
        Me.Label106.Text = "Armatura Trasversale / Staffe"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TextBox4)
        Me.Panel3.Controls.Add(Me.Label111)
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Controls.Add(Me.Label110)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.Label109)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.Label108)
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(461, 28)
        Me.Panel3.TabIndex = 79
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(422, 4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(32, 20)
        Me.TextBox4.TabIndex = 88
        Me.TextBox4.Text = "1"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(382, 7)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(41, 13)
        Me.Label111.TabIndex = 87
        Me.Label111.Text = "N. Max"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Location = New System.Drawing.Point(346, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(32, 20)
        Me.TextBox3.TabIndex = 84
        Me.TextBox3.Text = "1"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(276, 6)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(74, 13)
        Me.Label110.TabIndex = 83
        Me.Label110.Text = "N.Ferri Minimo"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(244, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(32, 20)
        Me.TextBox2.TabIndex = 82
        Me.TextBox2.Text = "14"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(185, 6)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(62, 13)
        Me.Label109.TabIndex = 81
        Me.Label109.Text = "D. Massimo"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(153, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(32, 20)
        Me.TextBox1.TabIndex = 80
        Me.TextBox1.Text = "14"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(3, 7)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(154, 13)
        Me.Label108.TabIndex = 79
        Me.Label108.Text = "Diametro Minimo Ferri Inf.=Sup."
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(7, 5)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(115, 13)
        Me.Label105.TabIndex = 78
        Me.Label105.Text = "Armatura Longitudinale"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(485, 13)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(134, 17)
        Me.CheckBox1.TabIndex = 64
        Me.CheckBox1.Text = "Esegui Verifica Duttilità"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label99)
        Me.Panel1.Controls.Add(Me.Label100)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.Label93)
        Me.Panel1.Controls.Add(Me.Label96)
        Me.Panel1.Controls.Add(Me.Label97)
        Me.Panel1.Controls.Add(Me.Label98)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.Label94)
        Me.Panel1.Controls.Add(Me.Label92)
        Me.Panel1.Controls.Add(Me.Label91)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Location = New System.Drawing.Point(478, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(259, 130)
        Me.Panel1.TabIndex = 103
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(192, 60)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(63, 14)
        Me.Label99.TabIndex = 78
        Me.Label99.Text = "+3.5/fyk"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(168, 64)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(28, 14)
        Me.Label100.TabIndex = 77
        Me.Label100.Text = "com"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label101.Location = New System.Drawing.Point(149, 56)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(26, 19)
        Me.Label101.TabIndex = 76
        Me.Label101.Text = "=r"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(160, 26)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(28, 14)
        Me.Label93.TabIndex = 71
        Me.Label93.Text = "min"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(184, 40)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(56, 14)
        Me.Label96.TabIndex = 75
        Me.Label96.Text = "=A's/Ac"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(160, 44)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(28, 14)
        Me.Label97.TabIndex = 74
        Me.Label97.Text = "com"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label98.Location = New System.Drawing.Point(149, 36)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(18, 19)
        Me.Label98.TabIndex = 73
        Me.Label98.Text = "r"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(184, 22)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(63, 14)
        Me.Label95.TabIndex = 72
        Me.Label95.Text = "=1.4/fyk"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label94.Location = New System.Drawing.Point(149, 18)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(18, 19)
        Me.Label94.TabIndex = 70
        Me.Label94.Text = "r"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(3, 97)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(171, 13)
        Me.Label92.TabIndex = 65
        Me.Label92.Text = "As >= 0,0013·b·d      As < 0,04·b·H"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(3, 80)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(175, 13)
        Me.Label91.TabIndex = 64
        Me.Label91.Text = "As >= 0,26·fctm·b·d/fyk       [4.1.45]"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(3, 62)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(153, 13)
        Me.Label90.TabIndex = 63
        Me.Label90.Text = "Perc. massima d'armatura tesa:"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(3, 43)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(141, 13)
        Me.Label89.TabIndex = 62
        Me.Label89.Text = "Perc. d'armatura compressa:"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(3, 24)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(148, 13)
        Me.Label88.TabIndex = 61
        Me.Label88.Text = "Perc. minima d'armatura tesa :"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(3, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(118, 14)
        Me.Label71.TabIndex = 60
        Me.Label71.Text = "Parametri da Normativa"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(453, 126)
        Me.Label64.Margin = New System.Windows.Forms.Padding(0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(15, 19)
        Me.Label64.TabIndex = 102
        Me.Label64.Text = "g"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Location = New System.Drawing.Point(277, 134)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(42, 14)
        Me.Label58.TabIndex = 101
        Me.Label58.Text = "fyd ="
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label63.Location = New System.Drawing.Point(387, 114)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 14)
        Me.Label63.TabIndex = 100
        Me.Label63.Text = "0,01"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(305, 114)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(14, 14)
        Me.Label69.TabIndex = 99
        Me.Label69.Text = "="
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(288, 118)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(21, 14)
        Me.Label73.TabIndex = 98
        Me.Label73.Text = "ud"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label82.Location = New System.Drawing.Point(277, 110)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(17, 19)
        Me.Label82.TabIndex = 97
        Me.Label82.Text = "e"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(387, 95)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(38, 13)
        Me.Label66.TabIndex = 96
        Me.Label66.Text = "fyd/Es"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(387, 76)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(39, 13)
        Me.Label68.TabIndex = 95
        Me.Label68.Text = "N/mm²"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(277, 76)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(42, 14)
        Me.Label65.TabIndex = 94
        Me.Label65.Text = "Es  ="
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"B450A", "B450C"})
        Me.ComboBox2.Location = New System.Drawing.Point(320, 13)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(65, 21)
        Me.ComboBox2.TabIndex = 88
        Me.ComboBox2.Tag = ""
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label67.Location = New System.Drawing.Point(388, 56)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(35, 14)
        Me.Label67.TabIndex = 86
        Me.Label67.Text = "1,15"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(387, 38)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(39, 13)
        Me.Label70.TabIndex = 83
        Me.Label70.Text = "N/mm²"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Blue
        Me.Label72.Location = New System.Drawing.Point(6, 133)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(270, 13)
        Me.Label72.TabIndex = 79
        Me.Label72.Text = "Resistenza di progetto a trazione dell'acciaio ."
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 114)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(274, 13)
        Me.Label74.TabIndex = 76
        Me.Label74.Text = "Deformazione Ultima nell'Acciaio . . . . . . . . . . . . . . . . . . ."
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(305, 94)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(14, 14)
        Me.Label75.TabIndex = 75
        Me.Label75.Text = "="
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(288, 98)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(21, 14)
        Me.Label76.TabIndex = 74
        Me.Label76.Text = "yd"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label77.Location = New System.Drawing.Point(277, 90)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 19)
        Me.Label77.TabIndex = 73
        Me.Label77.Text = "e"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 95)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(272, 13)
        Me.Label78.TabIndex = 71
        Me.Label78.Text = "Deformazione a snervamento dell'acciaio . . . . . . . . . . . ."
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(305, 57)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(14, 14)
        Me.Label79.TabIndex = 70
        Me.Label79.Text = "="
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(288, 60)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(14, 14)
        Me.Label80.TabIndex = 69
        Me.Label80.Text = "s"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Symbol", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label81.Location = New System.Drawing.Point(277, 52)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(15, 19)
        Me.Label81.TabIndex = 68
        Me.Label81.Text = "g"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(277, 38)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(42, 14)
        Me.Label83.TabIndex = 66
        Me.Label83.Text = "fyk ="
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(6, 76)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(273, 13)
        Me.Label84.TabIndex = 62
        Me.Label84.Text = "Modulo di Elasticità secante dell'Acciaio . . . . . . . . . . . . ."
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(6, 57)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(273, 13)
        Me.Label85.TabIndex = 61
        Me.Label85.Text = "Coefficiente di sicurezza parziale per l'acciaio . . . . . . . . ."
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(6, 38)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(272, 13)
        Me.Label86.TabIndex = 60
        Me.Label86.Text = "Resistenza a snervamento dell'Acciaio . . . . . . . . . . . . . ."
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(6, 14)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(313, 13)
        Me.Label87.TabIndex = 59
        Me.Label87.Text = "Classe dell'Acciaio . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . "
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(387, 134)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(90, 13)
        Me.Label62.TabIndex = 92
        Me.Label62.Text = "N/mm² = fyk/     s"
        '
        'MyText14
        '
        Me.MyText14.Align = 1
        Me.MyText14.BordoStyle = 1
        Me.MyText14.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText14.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText14.HeightMyT = 20.0!
        Me.MyText14.Location = New System.Drawing.Point(320, 35)
        Me.MyText14.Multilinea = False
        Me.MyText14.Name = "MyText14"
        Me.MyText14.Ndecimali = 2
        Me.MyText14.ReadOnlyMyT = False
        Me.MyText14.Size = New System.Drawing.Size(65, 20)
        Me.MyText14.TabIndex = 82
        Me.MyText14.Testo = ""
        Me.MyText14.WidthMyT = 65.0!
        '
        'MyText15
        '
        Me.MyText15.Align = 1
        Me.MyText15.BordoStyle = 1
        Me.MyText15.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText15.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText15.HeightMyT = 20.0!
        Me.MyText15.Location = New System.Drawing.Point(320, 54)
        Me.MyText15.Multilinea = False
        Me.MyText15.Name = "MyText15"
        Me.MyText15.Ndecimali = 2
        Me.MyText15.ReadOnlyMyT = False
        Me.MyText15.Size = New System.Drawing.Size(65, 20)
        Me.MyText15.TabIndex = 80
        Me.MyText15.Testo = "1,15"
        Me.MyText15.WidthMyT = 65.0!
        '
        'MyText16
        '
        Me.MyText16.Align = 1
        Me.MyText16.BordoStyle = 1
        Me.MyText16.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText16.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText16.HeightMyT = 20.0!
        Me.MyText16.Location = New System.Drawing.Point(320, 73)
        Me.MyText16.Multilinea = False
        Me.MyText16.Name = "MyText16"
        Me.MyText16.Ndecimali = 2
        Me.MyText16.ReadOnlyMyT = False
        Me.MyText16.Size = New System.Drawing.Size(65, 20)
        Me.MyText16.TabIndex = 77
        Me.MyText16.Testo = ""
        Me.MyText16.WidthMyT = 65.0!
        '
        'MyText17
        '
        Me.MyText17.Align = 1
        Me.MyText17.BordoStyle = 1
        Me.MyText17.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText17.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText17.HeightMyT = 20.0!
        Me.MyText17.Location = New System.Drawing.Point(320, 92)
        Me.MyText17.Multilinea = False
        Me.MyText17.Name = "MyText17"
        Me.MyText17.Ndecimali = 5
        Me.MyText17.ReadOnlyMyT = False
        Me.MyText17.Size = New System.Drawing.Size(65, 20)
        Me.MyText17.TabIndex = 72
        Me.MyText17.Testo = ""
        Me.MyText17.WidthMyT = 65.0!
        '
        'MyText18
        '
        Me.MyText18.Align = 1
        Me.MyText18.BordoStyle = 1
        Me.MyText18.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText18.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText18.HeightMyT = 20.0!
        Me.MyText18.Location = New System.Drawing.Point(320, 111)
        Me.MyText18.Multilinea = False
        Me.MyText18.Name = "MyText18"
        Me.MyText18.Ndecimali = 2
        Me.MyText18.ReadOnlyMyT = False
        Me.MyText18.Size = New System.Drawing.Size(65, 20)
        Me.MyText18.TabIndex = 65
        Me.MyText18.Testo = "0,01"
        Me.MyText18.WidthMyT = 65.0!
        '
        'MyText19
        '
        Me.MyText19.Align = 1
        Me.MyText19.BordoStyle = 1
        Me.MyText19.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText19.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText19.HeightMyT = 20.0!
        Me.MyText19.Location = New System.Drawing.Point(320, 130)
        Me.MyText19.Multilinea = False
        Me.MyText19.Name = "MyText19"
        Me.MyText19.Ndecimali = 2
        Me.MyText19.ReadOnlyMyT = False
        Me.MyText19.Size = New System.Drawing.Size(65, 20)
        Me.MyText19.TabIndex = 64
        Me.MyText19.Testo = ""
        Me.MyText19.WidthMyT = 65.0!
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSsave, Me.ToolStripSeparator1, Me.TSclose})
        Me.ToolStrip2.Location = New System.Drawing.Point(624, 349)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(132, 25)
        Me.ToolStrip2.TabIndex = 19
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
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(22, 356)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(244, 13)
        Me.Label121.TabIndex = 20
        Me.Label121.Text = "Peso Proprio Cemento Armato =                  kN/m² "
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(289, 356)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(202, 13)
        Me.Label122.TabIndex = 48
        Me.Label122.Text = "Peso Proprio Pignatte =                 kN/m² "
        '
        'MyText22
        '
        Me.MyText22.Align = 1
        Me.MyText22.BordoStyle = 1
        Me.MyText22.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText22.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText22.HeightMyT = 20.0!
        Me.MyText22.Location = New System.Drawing.Point(405, 353)
        Me.MyText22.Multilinea = False
        Me.MyText22.Name = "MyText22"
        Me.MyText22.Ndecimali = 2
        Me.MyText22.ReadOnlyMyT = False
        Me.MyText22.Size = New System.Drawing.Size(45, 20)
        Me.MyText22.TabIndex = 49
        Me.MyText22.Testo = "8,00"
        Me.MyText22.WidthMyT = 45.0!
        '
        'MyText21
        '
        Me.MyText21.Align = 1
        Me.MyText21.BordoStyle = 1
        Me.MyText21.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText21.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText21.HeightMyT = 20.0!
        Me.MyText21.Location = New System.Drawing.Point(180, 353)
        Me.MyText21.Multilinea = False
        Me.MyText21.Name = "MyText21"
        Me.MyText21.Ndecimali = 2
        Me.MyText21.ReadOnlyMyT = False
        Me.MyText21.Size = New System.Drawing.Size(45, 20)
        Me.MyText21.TabIndex = 47
        Me.MyText21.Testo = "25,00"
        Me.MyText21.WidthMyT = 45.0!
        '
        'FrmMatCa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 378)
        Me.Controls.Add(Me.MyText22)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.MyText21)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimizeBox = False
        Me.Name = "FrmMatCa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Materiali"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label106 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label110 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TSclose As ToolStripButton

End Class
