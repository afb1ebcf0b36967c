<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDisplay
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDisplay))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Incastro = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.TxtCampituraMuro = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtHcordolo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtBcordolo = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtCampituraCordolo = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TabBalcAcc = New System.Windows.Forms.TabPage()
        Me.PanelTrave = New System.Windows.Forms.Panel()
        Me.TxtCampituraTrave = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.Carichi = New System.Windows.Forms.TabPage()
        Me.TxtSpessoreMarmo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TxtCampituraMarmo = New System.Windows.Forms.TextBox()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TxtCampituraClsRiemp = New System.Windows.Forms.TextBox()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.TxtCampituraTavelloni = New System.Windows.Forms.TextBox()
        Me.LblCls = New System.Windows.Forms.Label()
        Me.LblTav = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ColorDialog3 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog4 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog5 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog4 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog5 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog6 = New System.Windows.Forms.OpenFileDialog()
        Me.PanelBarra = New System.Windows.Forms.Panel()
        Me.TxtLba = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtFba = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.Incastro.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabBalcAcc.SuspendLayout()
        Me.PanelTrave.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Carichi.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.Incastro)
        Me.TabControl1.Controls.Add(Me.Carichi)
        Me.TabControl1.Controls.Add(Me.TabBalcAcc)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(388, 184)
        Me.TabControl1.TabIndex = 0
        '
        'Incastro
        '
        Me.Incastro.BackColor = System.Drawing.Color.White
        Me.Incastro.Controls.Add(Me.Panel8)
        Me.Incastro.Controls.Add(Me.CheckBox4)
        Me.Incastro.Controls.Add(Me.Label5)
        Me.Incastro.Controls.Add(Me.TxtHcordolo)
        Me.Incastro.Controls.Add(Me.Label6)
        Me.Incastro.Controls.Add(Me.TxtBcordolo)
        Me.Incastro.Controls.Add(Me.Panel1)
        Me.Incastro.Controls.Add(Me.CheckBox1)
        Me.Incastro.Location = New System.Drawing.Point(4, 25)
        Me.Incastro.Name = "Incastro"
        Me.Incastro.Padding = New System.Windows.Forms.Padding(3)
        Me.Incastro.Size = New System.Drawing.Size(380, 155)
        Me.Incastro.TabIndex = 0
        Me.Incastro.Text = "Incastro"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.ToolStrip6)
        Me.Panel8.Controls.Add(Me.TxtCampituraMuro)
        Me.Panel8.Location = New System.Drawing.Point(14, 86)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(358, 27)
        Me.Panel8.TabIndex = 8
        '
        'ToolStrip6
        '
        Me.ToolStrip6.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip6.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel6, Me.ToolStripButton17, Me.ToolStripButton20, Me.ToolStripButton18, Me.ToolStripButton19})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 1)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(179, 25)
        Me.ToolStrip6.TabIndex = 1
        Me.ToolStrip6.Text = "ToolStrip7"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripLabel6.Text = "Campitura"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.BackColor = System.Drawing.Color.White
        Me.ToolStripButton17.Checked = True
        Me.ToolStripButton17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = Global.FENRATRA._2024.My.Resources.Resources.vuoto
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton17.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton17.Text = "Nessuna"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripButton20.Checked = True
        Me.ToolStripButton20.CheckOnClick = True
        Me.ToolStripButton20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = Global.FENRATRA._2024.My.Resources.Resources.incastro
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton20.Text = "Campitura Incastro"
        Me.ToolStripButton20.ToolTipText = "Campitura Incastro"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.BackColor = System.Drawing.Color.Gray
        Me.ToolStripButton18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton18.CheckOnClick = True
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton18.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton18.Text = "Colore"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripButton19.Checked = True
        Me.ToolStripButton19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.Image = Global.FENRATRA._2024.My.Resources.Resources.blocchi
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton19.Text = "Immagine"
        '
        'TxtCampituraMuro
        '
        Me.TxtCampituraMuro.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCampituraMuro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCampituraMuro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampituraMuro.ForeColor = System.Drawing.Color.Blue
        Me.TxtCampituraMuro.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TxtCampituraMuro.Location = New System.Drawing.Point(180, 5)
        Me.TxtCampituraMuro.Name = "TxtCampituraMuro"
        Me.TxtCampituraMuro.Size = New System.Drawing.Size(175, 13)
        Me.TxtCampituraMuro.TabIndex = 2
        Me.TxtCampituraMuro.Text = "Nessuna"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox4.Location = New System.Drawing.Point(14, 71)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "Disegna Muratura"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(215, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Altezza (m)"
        '
        'TxtHcordolo
        '
        Me.TxtHcordolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtHcordolo.Location = New System.Drawing.Point(275, 13)
        Me.TxtHcordolo.Name = "TxtHcordolo"
        Me.TxtHcordolo.Size = New System.Drawing.Size(44, 20)
        Me.TxtHcordolo.TabIndex = 6
        Me.TxtHcordolo.Text = "0,50"
        Me.TxtHcordolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(118, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Base (m)"
        '
        'TxtBcordolo
        '
        Me.TxtBcordolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBcordolo.Location = New System.Drawing.Point(167, 13)
        Me.TxtBcordolo.Name = "TxtBcordolo"
        Me.TxtBcordolo.Size = New System.Drawing.Size(42, 20)
        Me.TxtBcordolo.TabIndex = 4
        Me.TxtBcordolo.Text = "0,30"
        Me.TxtBcordolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TxtCampituraCordolo)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(14, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(358, 27)
        Me.Panel1.TabIndex = 1
        '
        'TxtCampituraCordolo
        '
        Me.TxtCampituraCordolo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCampituraCordolo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCampituraCordolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampituraCordolo.ForeColor = System.Drawing.Color.Blue
        Me.TxtCampituraCordolo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TxtCampituraCordolo.Location = New System.Drawing.Point(156, 5)
        Me.TxtCampituraCordolo.Name = "TxtCampituraCordolo"
        Me.TxtCampituraCordolo.Size = New System.Drawing.Size(190, 13)
        Me.TxtCampituraCordolo.TabIndex = 2
        Me.TxtCampituraCordolo.Text = "Nessuna"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 1)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(153, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripButton1.Text = "Campitura"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackColor = System.Drawing.Color.White
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton2.Checked = True
        Me.ToolStripButton2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = Global.FENRATRA._2024.My.Resources.Resources.vuoto
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Nessuna"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton3.CheckOnClick = True
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton3.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Colore"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Checked = True
        Me.ToolStripButton4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = Global.FENRATRA._2024.My.Resources.Resources.CLStrasp
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Immagine"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox1.Location = New System.Drawing.Point(14, 15)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Disegna Cordolo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TabBalcAcc
        '
        Me.TabBalcAcc.BackColor = System.Drawing.Color.White
        Me.TabBalcAcc.Controls.Add(Me.Label1)
        Me.TabBalcAcc.Controls.Add(Me.PanelBarra)
        Me.TabBalcAcc.Controls.Add(Me.PanelTrave)
        Me.TabBalcAcc.Location = New System.Drawing.Point(4, 25)
        Me.TabBalcAcc.Name = "TabBalcAcc"
        Me.TabBalcAcc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBalcAcc.Size = New System.Drawing.Size(380, 155)
        Me.TabBalcAcc.TabIndex = 1
        Me.TabBalcAcc.Text = "Entity Balcone Acciaio"
        '
        'PanelTrave
        '
        Me.PanelTrave.Controls.Add(Me.TxtCampituraTrave)
        Me.PanelTrave.Controls.Add(Me.ToolStrip2)
        Me.PanelTrave.Location = New System.Drawing.Point(43, 20)
        Me.PanelTrave.Name = "PanelTrave"
        Me.PanelTrave.Size = New System.Drawing.Size(332, 25)
        Me.PanelTrave.TabIndex = 2
        '
        'TxtCampituraTrave
        '
        Me.TxtCampituraTrave.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCampituraTrave.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCampituraTrave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampituraTrave.ForeColor = System.Drawing.Color.Blue
        Me.TxtCampituraTrave.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TxtCampituraTrave.Location = New System.Drawing.Point(156, 5)
        Me.TxtCampituraTrave.Name = "TxtCampituraTrave"
        Me.TxtCampituraTrave.Size = New System.Drawing.Size(170, 13)
        Me.TxtCampituraTrave.TabIndex = 2
        Me.TxtCampituraTrave.Text = "Nessuna"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(153, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripLabel1.Text = "Campitura"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.BackColor = System.Drawing.Color.White
        Me.ToolStripButton5.Checked = True
        Me.ToolStripButton5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = Global.FENRATRA._2024.My.Resources.Resources.vuoto
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Nessuna"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripButton6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton6.CheckOnClick = True
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton6.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Colore"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Checked = True
        Me.ToolStripButton7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = Global.FENRATRA._2024.My.Resources.Resources.AcciaioMat
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "Immagine"
        '
        'Carichi
        '
        Me.Carichi.BackColor = System.Drawing.Color.White
        Me.Carichi.Controls.Add(Me.TxtSpessoreMarmo)
        Me.Carichi.Controls.Add(Me.Label7)
        Me.Carichi.Controls.Add(Me.Panel6)
        Me.Carichi.Controls.Add(Me.GroupBox1)
        Me.Carichi.Controls.Add(Me.CheckBox2)
        Me.Carichi.Location = New System.Drawing.Point(4, 25)
        Me.Carichi.Name = "Carichi"
        Me.Carichi.Size = New System.Drawing.Size(380, 155)
        Me.Carichi.TabIndex = 2
        Me.Carichi.Text = "Carichi"
        '
        'TxtSpessoreMarmo
        '
        Me.TxtSpessoreMarmo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSpessoreMarmo.Enabled = False
        Me.TxtSpessoreMarmo.Location = New System.Drawing.Point(240, 89)
        Me.TxtSpessoreMarmo.Name = "TxtSpessoreMarmo"
        Me.TxtSpessoreMarmo.Size = New System.Drawing.Size(30, 20)
        Me.TxtSpessoreMarmo.TabIndex = 11
        Me.TxtSpessoreMarmo.Text = "4"
        Me.TxtSpessoreMarmo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(166, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Spessore (cm)"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Window
        Me.Panel6.Controls.Add(Me.TxtCampituraMarmo)
        Me.Panel6.Controls.Add(Me.ToolStrip5)
        Me.Panel6.Location = New System.Drawing.Point(92, 112)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(282, 27)
        Me.Panel6.TabIndex = 9
        '
        'TxtCampituraMarmo
        '
        Me.TxtCampituraMarmo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCampituraMarmo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCampituraMarmo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampituraMarmo.ForeColor = System.Drawing.Color.Blue
        Me.TxtCampituraMarmo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TxtCampituraMarmo.Location = New System.Drawing.Point(156, 5)
        Me.TxtCampituraMarmo.Name = "TxtCampituraMarmo"
        Me.TxtCampituraMarmo.Size = New System.Drawing.Size(120, 13)
        Me.TxtCampituraMarmo.TabIndex = 2
        Me.TxtCampituraMarmo.Text = "Nessuna"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripButton16})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(153, 25)
        Me.ToolStrip5.TabIndex = 5
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.BackColor = System.Drawing.Color.White
        Me.ToolStripLabel4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripLabel4.Text = "Campitura"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.BackColor = System.Drawing.Color.White
        Me.ToolStripButton14.Checked = True
        Me.ToolStripButton14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = Global.FENRATRA._2024.My.Resources.Resources.vuoto
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton14.Text = "Nessuna"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.BackColor = System.Drawing.Color.Beige
        Me.ToolStripButton15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton15.CheckOnClick = True
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton15.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton15.Text = "Colore"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.Checked = True
        Me.ToolStripButton16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = Global.FENRATRA._2024.My.Resources.Resources.MarmoMat
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton16.Text = "Immagine"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.LblCls)
        Me.GroupBox1.Controls.Add(Me.LblTav)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 73)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "... se presenti"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TxtCampituraClsRiemp)
        Me.Panel5.Controls.Add(Me.ToolStrip4)
        Me.Panel5.Location = New System.Drawing.Point(87, 44)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(282, 27)
        Me.Panel5.TabIndex = 8
        '
        'TxtCampituraClsRiemp
        '
        Me.TxtCampituraClsRiemp.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCampituraClsRiemp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCampituraClsRiemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampituraClsRiemp.ForeColor = System.Drawing.Color.Blue
        Me.TxtCampituraClsRiemp.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TxtCampituraClsRiemp.Location = New System.Drawing.Point(156, 5)
        Me.TxtCampituraClsRiemp.Name = "TxtCampituraClsRiemp"
        Me.TxtCampituraClsRiemp.Size = New System.Drawing.Size(120, 13)
        Me.TxtCampituraClsRiemp.TabIndex = 2
        Me.TxtCampituraClsRiemp.Text = "Nessuna"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripButton13})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(153, 25)
        Me.ToolStrip4.TabIndex = 5
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripLabel3.Text = "Campitura"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.BackColor = System.Drawing.Color.White
        Me.ToolStripButton11.Checked = True
        Me.ToolStripButton11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = Global.FENRATRA._2024.My.Resources.Resources.vuoto
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "Nessuna"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripButton12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton12.CheckOnClick = True
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton12.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton12.Text = "Colore"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Checked = True
        Me.ToolStripButton13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = Global.FENRATRA._2024.My.Resources.Resources.CLStrasp
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton13.Text = "Immagine"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ToolStrip3)
        Me.Panel4.Controls.Add(Me.TxtCampituraTavelloni)
        Me.Panel4.Location = New System.Drawing.Point(87, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(282, 27)
        Me.Panel4.TabIndex = 7
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(153, 25)
        Me.ToolStrip3.TabIndex = 6
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripLabel2.Text = "Campitura"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.BackColor = System.Drawing.Color.White
        Me.ToolStripButton8.Checked = True
        Me.ToolStripButton8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = Global.FENRATRA._2024.My.Resources.Resources.vuoto
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "Nessuna"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.BackColor = System.Drawing.Color.SandyBrown
        Me.ToolStripButton9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton9.CheckOnClick = True
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton9.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "Colore"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButton10.Checked = True
        Me.ToolStripButton10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = Global.FENRATRA._2024.My.Resources.Resources.LaterizioMat
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "Immagine"
        '
        'TxtCampituraTavelloni
        '
        Me.TxtCampituraTavelloni.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCampituraTavelloni.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCampituraTavelloni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampituraTavelloni.ForeColor = System.Drawing.Color.Blue
        Me.TxtCampituraTavelloni.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TxtCampituraTavelloni.Location = New System.Drawing.Point(156, 5)
        Me.TxtCampituraTavelloni.Name = "TxtCampituraTavelloni"
        Me.TxtCampituraTavelloni.Size = New System.Drawing.Size(120, 13)
        Me.TxtCampituraTavelloni.TabIndex = 2
        Me.TxtCampituraTavelloni.Text = "Nessuna"
        '
        'LblCls
        '
        Me.LblCls.AutoSize = True
        Me.LblCls.Location = New System.Drawing.Point(5, 49)
        Me.LblCls.Name = "LblCls"
        Me.LblCls.Size = New System.Drawing.Size(85, 13)
        Me.LblCls.TabIndex = 7
        Me.LblCls.Text = "Cls Riempimento"
        '
        'LblTav
        '
        Me.LblTav.AutoSize = True
        Me.LblTav.Location = New System.Drawing.Point(3, 23)
        Me.LblTav.Name = "LblTav"
        Me.LblTav.Size = New System.Drawing.Size(50, 13)
        Me.LblTav.TabIndex = 6
        Me.LblTav.Text = "Tavelloni"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox2.Location = New System.Drawing.Point(5, 92)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(155, 17)
        Me.CheckBox2.TabIndex = 4
        Me.CheckBox2.Text = "Disegna Pavimento/Marmo"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(188, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 26)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Applica"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(289, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(95, 26)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Esci"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        Me.ColorDialog1.ShowHelp = True
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Window
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(388, 39)
        Me.Panel3.TabIndex = 5
        '
        'OpenFileDialog3
        '
        Me.OpenFileDialog3.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog4
        '
        Me.OpenFileDialog4.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog5
        '
        Me.OpenFileDialog5.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog6
        '
        Me.OpenFileDialog6.FileName = "OpenFileDialog1"
        '
        'PanelBarra
        '
        Me.PanelBarra.Controls.Add(Me.TxtLba)
        Me.PanelBarra.Controls.Add(Me.CheckBox3)
        Me.PanelBarra.Controls.Add(Me.Label3)
        Me.PanelBarra.Controls.Add(Me.TxtFba)
        Me.PanelBarra.Controls.Add(Me.Label4)
        Me.PanelBarra.Location = New System.Drawing.Point(6, 62)
        Me.PanelBarra.Name = "PanelBarra"
        Me.PanelBarra.Size = New System.Drawing.Size(369, 30)
        Me.PanelBarra.TabIndex = 10
        '
        'TxtLba
        '
        Me.TxtLba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLba.Location = New System.Drawing.Point(228, 4)
        Me.TxtLba.Name = "TxtLba"
        Me.TxtLba.Size = New System.Drawing.Size(37, 20)
        Me.TxtLba.TabIndex = 4
        Me.TxtLba.Text = "0,50"
        Me.TxtLba.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox3.Location = New System.Drawing.Point(6, 7)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Disegna Barra Ancoraggio"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(154, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Lunghezza (m)"
        '
        'TxtFba
        '
        Me.TxtFba.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFba.Location = New System.Drawing.Point(338, 4)
        Me.TxtFba.Name = "TxtFba"
        Me.TxtFba.Size = New System.Drawing.Size(26, 20)
        Me.TxtFba.TabIndex = 6
        Me.TxtFba.Text = "18"
        Me.TxtFba.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(266, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Diametro (mm)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Profilo"
        '
        'FrmDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(388, 223)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDisplay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entity Display"
        Me.TabControl1.ResumeLayout(False)
        Me.Incastro.ResumeLayout(False)
        Me.Incastro.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabBalcAcc.ResumeLayout(False)
        Me.TabBalcAcc.PerformLayout()
        Me.PanelTrave.ResumeLayout(False)
        Me.PanelTrave.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Carichi.ResumeLayout(False)
        Me.Carichi.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.PanelBarra.ResumeLayout(False)
        Me.PanelBarra.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Incastro As System.Windows.Forms.TabPage
    Friend WithEvents TabBalcAcc As System.Windows.Forms.TabPage
    Friend WithEvents Carichi As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Public WithEvents TxtCampituraCordolo As System.Windows.Forms.TextBox
    Friend WithEvents PanelTrave As System.Windows.Forms.Panel
    Public WithEvents TxtCampituraTrave As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblCls As System.Windows.Forms.Label
    Friend WithEvents LblTav As System.Windows.Forms.Label
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents TxtCampituraTavelloni As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents TxtCampituraClsRiemp As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents TxtCampituraMarmo As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog3 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog4 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog5 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog3 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog4 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog5 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtHcordolo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtBcordolo As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Public WithEvents TxtCampituraMuro As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog6 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TxtSpessoreMarmo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelBarra As System.Windows.Forms.Panel
    Friend WithEvents TxtLba As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtFba As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
