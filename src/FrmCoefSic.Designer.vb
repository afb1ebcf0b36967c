<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCoefSic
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCoefSic))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.CoefAzioni = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtCoefAz3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtCoefAz2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtCoefAz1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CoefComb = New System.Windows.Forms.TabPage()
        Me.LblSelCat = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coefx0i = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coefx1i = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coefx2i = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoefSLE = New System.Windows.Forms.TabPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtWlimQuasiP = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtWlimFreq = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtK4 = New System.Windows.Forms.TextBox()
        Me.TxtK3 = New System.Windows.Forms.TextBox()
        Me.TxtK2 = New System.Windows.Forms.TextBox()
        Me.TxtK1 = New System.Windows.Forms.TextBox()
        Me.TxtKt = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtGammaM = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TSsave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSclose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.TSCoefNorm = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1.SuspendLayout()
        Me.CoefAzioni.SuspendLayout()
        Me.CoefComb.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CoefSLE.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.CoefAzioni)
        Me.TabControl1.Controls.Add(Me.CoefComb)
        Me.TabControl1.Controls.Add(Me.CoefSLE)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(404, 421)
        Me.TabControl1.TabIndex = 0
        '
        'CoefAzioni
        '
        Me.CoefAzioni.BackColor = System.Drawing.SystemColors.Control
        Me.CoefAzioni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CoefAzioni.Controls.Add(Me.Label11)
        Me.CoefAzioni.Controls.Add(Me.TxtCoefAz3)
        Me.CoefAzioni.Controls.Add(Me.Label8)
        Me.CoefAzioni.Controls.Add(Me.Label9)
        Me.CoefAzioni.Controls.Add(Me.Label10)
        Me.CoefAzioni.Controls.Add(Me.TxtCoefAz2)
        Me.CoefAzioni.Controls.Add(Me.Label5)
        Me.CoefAzioni.Controls.Add(Me.Label6)
        Me.CoefAzioni.Controls.Add(Me.Label7)
        Me.CoefAzioni.Controls.Add(Me.TxtCoefAz1)
        Me.CoefAzioni.Controls.Add(Me.Label3)
        Me.CoefAzioni.Controls.Add(Me.Label4)
        Me.CoefAzioni.Controls.Add(Me.Label2)
        Me.CoefAzioni.Controls.Add(Me.Label1)
        Me.CoefAzioni.Location = New System.Drawing.Point(4, 25)
        Me.CoefAzioni.Name = "CoefAzioni"
        Me.CoefAzioni.Padding = New System.Windows.Forms.Padding(3)
        Me.CoefAzioni.Size = New System.Drawing.Size(396, 392)
        Me.CoefAzioni.TabIndex = 0
        Me.CoefAzioni.Text = "Coefficienti per le Azioni"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(62, 233)
        Me.Label11.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(290, 65)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'TxtCoefAz3
        '
        Me.TxtCoefAz3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCoefAz3.Location = New System.Drawing.Point(296, 154)
        Me.TxtCoefAz3.Name = "TxtCoefAz3"
        Me.TxtCoefAz3.Size = New System.Drawing.Size(60, 20)
        Me.TxtCoefAz3.TabIndex = 12
        Me.TxtCoefAz3.Text = "1,50"
        Me.TxtCoefAz3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(257, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Q i"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label9.Location = New System.Drawing.Point(248, 151)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 20)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "g"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(39, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(252, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Carichi Variabili . . . . . . . . . . . . . . . . . . . . . .            ="
        '
        'TxtCoefAz2
        '
        Me.TxtCoefAz2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCoefAz2.Location = New System.Drawing.Point(296, 116)
        Me.TxtCoefAz2.Name = "TxtCoefAz2"
        Me.TxtCoefAz2.Size = New System.Drawing.Size(60, 20)
        Me.TxtCoefAz2.TabIndex = 8
        Me.TxtCoefAz2.Text = "1,50"
        Me.TxtCoefAz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(257, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "G2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.Location = New System.Drawing.Point(248, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "g"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(39, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(254, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Carichi permanenti non strutturali (*) . . . . . .             ="
        '
        'TxtCoefAz1
        '
        Me.TxtCoefAz1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCoefAz1.Location = New System.Drawing.Point(296, 78)
        Me.TxtCoefAz1.Name = "TxtCoefAz1"
        Me.TxtCoefAz1.Size = New System.Drawing.Size(60, 20)
        Me.TxtCoefAz1.TabIndex = 4
        Me.TxtCoefAz1.Text = "1,30"
        Me.TxtCoefAz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(257, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "G1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label4.Location = New System.Drawing.Point(248, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "g"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Carichi permanenti . . . . . . . . . . . . . . . . . . .             ="
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(103, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tabella 2.6.I - DM 17/01/2018"
        '
        'CoefComb
        '
        Me.CoefComb.BackColor = System.Drawing.SystemColors.Control
        Me.CoefComb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CoefComb.Controls.Add(Me.LblSelCat)
        Me.CoefComb.Controls.Add(Me.Label18)
        Me.CoefComb.Controls.Add(Me.Label19)
        Me.CoefComb.Controls.Add(Me.Label16)
        Me.CoefComb.Controls.Add(Me.Label17)
        Me.CoefComb.Controls.Add(Me.Label15)
        Me.CoefComb.Controls.Add(Me.Label14)
        Me.CoefComb.Controls.Add(Me.Label13)
        Me.CoefComb.Controls.Add(Me.Label12)
        Me.CoefComb.Controls.Add(Me.DataGridView1)
        Me.CoefComb.Location = New System.Drawing.Point(4, 25)
        Me.CoefComb.Name = "CoefComb"
        Me.CoefComb.Padding = New System.Windows.Forms.Padding(3)
        Me.CoefComb.Size = New System.Drawing.Size(396, 392)
        Me.CoefComb.TabIndex = 1
        Me.CoefComb.Text = "Coefficienti di Combinazione"
        '
        'LblSelCat
        '
        Me.LblSelCat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSelCat.Location = New System.Drawing.Point(8, 19)
        Me.LblSelCat.Name = "LblSelCat"
        Me.LblSelCat.Size = New System.Drawing.Size(79, 14)
        Me.LblSelCat.TabIndex = 26
        Me.LblSelCat.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(360, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 12)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "2,i"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label19.Location = New System.Drawing.Point(349, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 16)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Y"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(318, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "1,i"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label17.Location = New System.Drawing.Point(307, 33)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Y"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(276, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 12)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "0,i"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label14.Location = New System.Drawing.Point(265, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 16)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Y"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 37)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(166, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Categoria / Azione Variabile"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(103, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(153, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Tabella 2.5.I - DM 17/01/2018"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Categoria, Me.coefx0i, Me.coefx1i, Me.coefx2i})
        Me.DataGridView1.Location = New System.Drawing.Point(13, 55)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(375, 321)
        Me.DataGridView1.TabIndex = 25
        '
        'Categoria
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Categoria.DefaultCellStyle = DataGridViewCellStyle1
        Me.Categoria.HeaderText = "Categoria"
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Width = 250
        '
        'coefx0i
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.coefx0i.DefaultCellStyle = DataGridViewCellStyle2
        Me.coefx0i.HeaderText = "x0i"
        Me.coefx0i.Name = "coefx0i"
        Me.coefx0i.Width = 40
        '
        'coefx1i
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.coefx1i.DefaultCellStyle = DataGridViewCellStyle3
        Me.coefx1i.HeaderText = "x1i"
        Me.coefx1i.Name = "coefx1i"
        Me.coefx1i.Width = 40
        '
        'coefx2i
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.coefx2i.DefaultCellStyle = DataGridViewCellStyle4
        Me.coefx2i.HeaderText = "x2i"
        Me.coefx2i.Name = "coefx2i"
        Me.coefx2i.Width = 40
        '
        'CoefSLE
        '
        Me.CoefSLE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CoefSLE.Controls.Add(Me.PictureBox3)
        Me.CoefSLE.Controls.Add(Me.PictureBox2)
        Me.CoefSLE.Controls.Add(Me.PictureBox1)
        Me.CoefSLE.Controls.Add(Me.TxtWlimQuasiP)
        Me.CoefSLE.Controls.Add(Me.Label35)
        Me.CoefSLE.Controls.Add(Me.TxtWlimFreq)
        Me.CoefSLE.Controls.Add(Me.Label34)
        Me.CoefSLE.Controls.Add(Me.Label33)
        Me.CoefSLE.Controls.Add(Me.TxtK4)
        Me.CoefSLE.Controls.Add(Me.TxtK3)
        Me.CoefSLE.Controls.Add(Me.TxtK2)
        Me.CoefSLE.Controls.Add(Me.TxtK1)
        Me.CoefSLE.Controls.Add(Me.TxtKt)
        Me.CoefSLE.Controls.Add(Me.ComboBox1)
        Me.CoefSLE.Controls.Add(Me.Label32)
        Me.CoefSLE.Controls.Add(Me.Label31)
        Me.CoefSLE.Controls.Add(Me.Label30)
        Me.CoefSLE.Controls.Add(Me.Label29)
        Me.CoefSLE.Controls.Add(Me.Label28)
        Me.CoefSLE.Controls.Add(Me.Label27)
        Me.CoefSLE.Controls.Add(Me.Label26)
        Me.CoefSLE.Controls.Add(Me.Label25)
        Me.CoefSLE.Controls.Add(Me.Label24)
        Me.CoefSLE.Controls.Add(Me.Label23)
        Me.CoefSLE.Location = New System.Drawing.Point(4, 25)
        Me.CoefSLE.Name = "CoefSLE"
        Me.CoefSLE.Padding = New System.Windows.Forms.Padding(3)
        Me.CoefSLE.Size = New System.Drawing.Size(396, 392)
        Me.CoefSLE.TabIndex = 2
        Me.CoefSLE.Text = "Coef. SLE"
        Me.CoefSLE.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.Wk
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Location = New System.Drawing.Point(112, 363)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(156, 21)
        Me.PictureBox3.TabIndex = 25
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.Dsm
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(206, 300)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(182, 57)
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.eps
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(12, 300)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(195, 57)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'TxtWlimQuasiP
        '
        Me.TxtWlimQuasiP.BackColor = System.Drawing.SystemColors.Control
        Me.TxtWlimQuasiP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWlimQuasiP.Enabled = False
        Me.TxtWlimQuasiP.Location = New System.Drawing.Point(313, 127)
        Me.TxtWlimQuasiP.Name = "TxtWlimQuasiP"
        Me.TxtWlimQuasiP.Size = New System.Drawing.Size(60, 20)
        Me.TxtWlimQuasiP.TabIndex = 22
        Me.TxtWlimQuasiP.Text = "0,3"
        Me.TxtWlimQuasiP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(21, 131)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(292, 13)
        Me.Label35.TabIndex = 21
        Me.Label35.Text = "Valore Limite per Combinazione ""Quasi Permanente""  Wlim ="
        '
        'TxtWlimFreq
        '
        Me.TxtWlimFreq.BackColor = System.Drawing.SystemColors.Control
        Me.TxtWlimFreq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWlimFreq.Enabled = False
        Me.TxtWlimFreq.Location = New System.Drawing.Point(313, 104)
        Me.TxtWlimFreq.Name = "TxtWlimFreq"
        Me.TxtWlimFreq.Size = New System.Drawing.Size(60, 20)
        Me.TxtWlimFreq.TabIndex = 20
        Me.TxtWlimFreq.Text = "0,4"
        Me.TxtWlimFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(21, 108)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(292, 13)
        Me.Label34.TabIndex = 19
        Me.Label34.Text = "Valore Limite per Combinazione ""Frequente"" . . . . . . . Wlim ="
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(21, 84)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(192, 13)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "§ 4.1.2.2.4 Stato Limite di Fessurazione"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtK4
        '
        Me.TxtK4.BackColor = System.Drawing.SystemColors.Control
        Me.TxtK4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtK4.Enabled = False
        Me.TxtK4.Location = New System.Drawing.Point(313, 275)
        Me.TxtK4.Name = "TxtK4"
        Me.TxtK4.Size = New System.Drawing.Size(60, 20)
        Me.TxtK4.TabIndex = 17
        Me.TxtK4.Text = "0,425"
        Me.TxtK4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtK3
        '
        Me.TxtK3.BackColor = System.Drawing.SystemColors.Control
        Me.TxtK3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtK3.Enabled = False
        Me.TxtK3.Location = New System.Drawing.Point(313, 251)
        Me.TxtK3.Name = "TxtK3"
        Me.TxtK3.Size = New System.Drawing.Size(60, 20)
        Me.TxtK3.TabIndex = 16
        Me.TxtK3.Text = "3,40"
        Me.TxtK3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtK2
        '
        Me.TxtK2.BackColor = System.Drawing.SystemColors.Control
        Me.TxtK2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtK2.Enabled = False
        Me.TxtK2.Location = New System.Drawing.Point(313, 228)
        Me.TxtK2.Name = "TxtK2"
        Me.TxtK2.Size = New System.Drawing.Size(60, 20)
        Me.TxtK2.TabIndex = 15
        Me.TxtK2.Text = "1,00"
        Me.TxtK2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtK1
        '
        Me.TxtK1.BackColor = System.Drawing.SystemColors.Control
        Me.TxtK1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtK1.Enabled = False
        Me.TxtK1.Location = New System.Drawing.Point(313, 205)
        Me.TxtK1.Name = "TxtK1"
        Me.TxtK1.Size = New System.Drawing.Size(60, 20)
        Me.TxtK1.TabIndex = 14
        Me.TxtK1.Text = "0,80"
        Me.TxtK1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtKt
        '
        Me.TxtKt.BackColor = System.Drawing.SystemColors.Control
        Me.TxtKt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtKt.Enabled = False
        Me.TxtKt.Location = New System.Drawing.Point(313, 182)
        Me.TxtKt.Name = "TxtKt"
        Me.TxtKt.Size = New System.Drawing.Size(60, 20)
        Me.TxtKt.TabIndex = 13
        Me.TxtKt.Text = "0,60"
        Me.TxtKt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Ordinarie", "Aggressive", "Molto Aggressive"})
        Me.ComboBox1.Location = New System.Drawing.Point(287, 48)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(86, 21)
        Me.ComboBox1.TabIndex = 12
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(229, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(159, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Balconi in Cemento Armato"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 278)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(291, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Coefficiente . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . k4 ="
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 254)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(291, 13)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "Coefficiente . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . k3 ="
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 231)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(292, 13)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "Coefficiente per sollecitazione di Flessione . . . . . . . . . .  k2 ="
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 208)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(292, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Coefficiente relativo al tipo di barre d'acciaio. . . . . . . . .  k1 ="
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 185)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(290, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Fattore dipendente dalla durata del carico. . . . . . . . . . .  kt ="
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(21, 163)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(320, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Parametri Circolare 21/01/2019 N.7 CSLLPP.  Punto C.4.1.2.2.4.5"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(229, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Condizioni Ambientali . . . . . . . . . . . . . . . . . . . . "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(225, 13)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Coefficienti per Verifica Stati Limite di Esercizio"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(21, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(133, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "§.4.1.2.2  DM 17/01/2018"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.TxtGammaM)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        Me.Panel1.Controls.Add(Me.ToolStrip4)
        Me.Panel1.Location = New System.Drawing.Point(4, 421)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 32)
        Me.Panel1.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(184, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 12)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "M"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label21.Location = New System.Drawing.Point(175, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 20)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "g"
        '
        'TxtGammaM
        '
        Me.TxtGammaM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGammaM.Location = New System.Drawing.Point(208, 5)
        Me.TxtGammaM.Name = "TxtGammaM"
        Me.TxtGammaM.Size = New System.Drawing.Size(36, 20)
        Me.TxtGammaM.TabIndex = 24
        Me.TxtGammaM.Text = "1,05"
        Me.TxtGammaM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(41, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(167, 13)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Coefficiente per il Materiale         ="
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSsave, Me.ToolStripSeparator1, Me.TSclose})
        Me.ToolStrip2.Location = New System.Drawing.Point(247, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(147, 25)
        Me.ToolStrip2.TabIndex = 22
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TSsave
        '
        Me.TSsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSsave.Image = CType(resources.GetObject("TSsave.Image"), System.Drawing.Image)
        Me.TSsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSsave.Name = "TSsave"
        Me.TSsave.Size = New System.Drawing.Size(69, 22)
        Me.TSsave.Text = "Registra"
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
        'ToolStrip4
        '
        Me.ToolStrip4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSCoefNorm})
        Me.ToolStrip4.Location = New System.Drawing.Point(9, 3)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(26, 25)
        Me.ToolStrip4.TabIndex = 21
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'TSCoefNorm
        '
        Me.TSCoefNorm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSCoefNorm.Image = My.Resources.Resources.Annulla
        Me.TSCoefNorm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSCoefNorm.Name = "TSCoefNorm"
        Me.TSCoefNorm.Size = New System.Drawing.Size(23, 22)
        Me.TSCoefNorm.Text = "Coefficienti da Normativa"
        '
        'FrmCoefSic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 453)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCoefSic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Coefficienti di Sicurezza - DM.17/01/2018"
        Me.TabControl1.ResumeLayout(False)
        Me.CoefAzioni.ResumeLayout(False)
        Me.CoefAzioni.PerformLayout()
        Me.CoefComb.ResumeLayout(False)
        Me.CoefComb.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CoefSLE.ResumeLayout(False)
        Me.CoefSLE.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents CoefAzioni As System.Windows.Forms.TabPage
    Friend WithEvents CoefComb As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtCoefAz2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtCoefAz1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtCoefAz3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSsave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSclose As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblSelCat As System.Windows.Forms.Label
    Friend WithEvents Categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coefx0i As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coefx1i As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coefx2i As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtGammaM As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TSCoefNorm As System.Windows.Forms.ToolStripButton
    Friend WithEvents CoefSLE As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtKt As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TxtK4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtK3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtK2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtK1 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TxtWlimQuasiP As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TxtWlimFreq As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
