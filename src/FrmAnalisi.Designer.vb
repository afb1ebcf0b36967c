Partial Class FrmAnalisi
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmAnalisi))
        TabControl1 = New TabControl()
        TabPage1 = New TabPage()
        TxtPNS3 = New TextBox()
        TxtPNS2 = New TextBox()
        TxtPNS1 = New TextBox()
        Label20 = New Label()
        Label8 = New Label()
        Label7 = New Label()
        MyTextG2 = New MyText()
        MyText13 = New MyText()
        MyText12 = New MyText()
        MyText11 = New MyText()
        MyText10 = New MyText()
        MyText9 = New MyText()
        MyText8 = New MyText()
        MyText7 = New MyText()
        MyText6 = New MyText()
        MyText5 = New MyText()
        MyText4 = New MyText()
        MyText3 = New MyText()
        MyText2 = New MyText()
        MyText1 = New MyText()
        ComboBox1 = New ComboBox()
        Label19 = New Label()
        CheckBox13 = New CheckBox()
        CheckBox12 = New CheckBox()
        CheckBox11 = New CheckBox()
        CheckBox10 = New CheckBox()
        CheckBox9 = New CheckBox()
        CheckBox8 = New CheckBox()
        CheckBox7 = New CheckBox()
        CheckBox6 = New CheckBox()
        CheckBox5 = New CheckBox()
        CheckBox4 = New CheckBox()
        CheckBox3 = New CheckBox()
        CheckBox2 = New CheckBox()
        CheckBox1 = New CheckBox()
        TabPage2 = New TabPage()
        MyTextQ1 = New MyText()
        MyText18 = New MyText()
        MyText17 = New MyText()
        MyText16 = New MyText()
        MyText15 = New MyText()
        MyText14 = New MyText()
        Label18 = New Label()
        Label10 = New Label()
        Label11 = New Label()
        Label9 = New Label()
        TxtVLD5 = New TextBox()
        CheckBox18 = New CheckBox()
        TxtVLD4 = New TextBox()
        CheckBox17 = New CheckBox()
        TxtVLD3 = New TextBox()
        CheckBox16 = New CheckBox()
        TxtVLD2 = New TextBox()
        CheckBox15 = New CheckBox()
        TxtVLD1 = New TextBox()
        CheckBox14 = New CheckBox()
        TabPage3 = New TabPage()
        MyTextQ22 = New MyText()
        MyTextQ21 = New MyText()
        MyText56 = New MyText()
        MyText55 = New MyText()
        MyText54 = New MyText()
        MyText53 = New MyText()
        MyText52 = New MyText()
        MyText51 = New MyText()
        MyText50 = New MyText()
        MyText49 = New MyText()
        MyText48 = New MyText()
        MyText47 = New MyText()
        MyText46 = New MyText()
        MyText45 = New MyText()
        MyText44 = New MyText()
        MyText43 = New MyText()
        MyText42 = New MyText()
        MyText41 = New MyText()
        MyText40 = New MyText()
        MyText39 = New MyText()
        MyText38 = New MyText()
        MyText37 = New MyText()
        MyText36 = New MyText()
        MyText35 = New MyText()
        MyText34 = New MyText()
        MyText33 = New MyText()
        MyText32 = New MyText()
        MyText31 = New MyText()
        MyText30 = New MyText()
        MyText29 = New MyText()
        MyText28 = New MyText()
        MyText27 = New MyText()
        MyText26 = New MyText()
        MyText25 = New MyText()
        MyText24 = New MyText()
        MyText23 = New MyText()
        MyText22 = New MyText()
        MyText21 = New MyText()
        MyText20 = New MyText()
        MyText19 = New MyText()
        Label4 = New Label()
        TxtVMD1 = New TextBox()
        RadioButton19 = New RadioButton()
        RadioButton18 = New RadioButton()
        RadioButton17 = New RadioButton()
        RadioButton16 = New RadioButton()
        RadioButton15 = New RadioButton()
        RadioButton14 = New RadioButton()
        RadioButton13 = New RadioButton()
        RadioButton12 = New RadioButton()
        RadioButton11 = New RadioButton()
        RadioButton10 = New RadioButton()
        RadioButton9 = New RadioButton()
        RadioButton8 = New RadioButton()
        RadioButton7 = New RadioButton()
        RadioButton6 = New RadioButton()
        RadioButton5 = New RadioButton()
        RadioButton4 = New RadioButton()
        RadioButton3 = New RadioButton()
        RadioButton2 = New RadioButton()
        RadioButton1 = New RadioButton()
        Label3 = New Label()
        Label2 = New Label()
        Label1 = New Label()
        TabPage4 = New TabPage()
        MyTextQ4 = New MyText()
        MyTextQ3 = New MyText()
        Label15 = New Label()
        Label16 = New Label()
        TxtCarVento = New TextBox()
        CheckBox20 = New CheckBox()
        Label13 = New Label()
        Label14 = New Label()
        TxtCarNeve = New TextBox()
        CheckBox19 = New CheckBox()
        Label12 = New Label()
        PicVento = New PictureBox()
        PicNeve = New PictureBox()
        Label5 = New Label()
        Label6 = New Label()
        ImageList1 = New ImageList(components)
        Label17 = New Label()
        Panel1 = New Panel()
        ToolStrip2 = New ToolStrip()
        ToolStripSeparator1 = New ToolStripSeparator()
        TSsave = New ToolStripButton()
        TSclose = New ToolStripButton()
        ToolStrip4 = New ToolStrip()
        TScarNorm = New ToolStripButton()
        Label22 = New Label()
        auxTextBox = New TextBox()
        TabControl1.SuspendLayout()
        TabPage1.SuspendLayout()
        TabPage2.SuspendLayout()
        TabPage3.SuspendLayout()
        TabPage4.SuspendLayout()
        CType(PicVento, ComponentModel.ISupportInitialize).BeginInit()
        CType(PicNeve, ComponentModel.ISupportInitialize).BeginInit()
        Panel1.SuspendLayout()
        ToolStrip2.SuspendLayout()
        ToolStrip4.SuspendLayout()
        SuspendLayout()
        ' 
        ' TabControl1
        ' 
        TabControl1.Appearance = TabAppearance.FlatButtons
        TabControl1.Controls.Add(TabPage1)
        TabControl1.Controls.Add(TabPage2)
        TabControl1.Controls.Add(TabPage3)
        TabControl1.Controls.Add(TabPage4)
        TabControl1.Location = New Point(6, 12)
        TabControl1.Multiline = True
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New Size(390, 491)
        TabControl1.SizeMode = TabSizeMode.FillToRight
        TabControl1.TabIndex = 0
        ' 
        ' TabPage1
        ' 
        TabPage1.BorderStyle = BorderStyle.FixedSingle
        TabPage1.Controls.Add(TxtPNS3)
        TabPage1.Controls.Add(TxtPNS2)
        TabPage1.Controls.Add(TxtPNS1)
        TabPage1.Controls.Add(Label20)
        TabPage1.Controls.Add(Label8)
        TabPage1.Controls.Add(Label7)
        TabPage1.Controls.Add(MyTextG2)
        TabPage1.Controls.Add(MyText13)
        TabPage1.Controls.Add(MyText12)
        TabPage1.Controls.Add(MyText11)
        TabPage1.Controls.Add(MyText10)
        TabPage1.Controls.Add(MyText9)
        TabPage1.Controls.Add(MyText8)
        TabPage1.Controls.Add(MyText7)
        TabPage1.Controls.Add(MyText6)
        TabPage1.Controls.Add(MyText5)
        TabPage1.Controls.Add(MyText4)
        TabPage1.Controls.Add(MyText3)
        TabPage1.Controls.Add(MyText2)
        TabPage1.Controls.Add(MyText1)
        TabPage1.Controls.Add(ComboBox1)
        TabPage1.Controls.Add(Label19)
        TabPage1.Controls.Add(CheckBox13)
        TabPage1.Controls.Add(CheckBox12)
        TabPage1.Controls.Add(CheckBox11)
        TabPage1.Controls.Add(CheckBox10)
        TabPage1.Controls.Add(CheckBox9)
        TabPage1.Controls.Add(CheckBox8)
        TabPage1.Controls.Add(CheckBox7)
        TabPage1.Controls.Add(CheckBox6)
        TabPage1.Controls.Add(CheckBox5)
        TabPage1.Controls.Add(CheckBox4)
        TabPage1.Controls.Add(CheckBox3)
        TabPage1.Controls.Add(CheckBox2)
        TabPage1.Controls.Add(CheckBox1)
        TabPage1.ImageIndex = 2
        TabPage1.Location = New Point(4, 49)
        TabPage1.Name = "TabPage1"
        TabPage1.Size = New Size(382, 438)
        TabPage1.TabIndex = 4
        TabPage1.Text = "Permanenti non Strutturali"
        TabPage1.UseVisualStyleBackColor = True
        ' 
        ' TxtPNS3
        ' 
        TxtPNS3.BackColor = SystemColors.Control
        TxtPNS3.BorderStyle = BorderStyle.FixedSingle
        TxtPNS3.Cursor = Cursors.Default
        TxtPNS3.Enabled = False
        TxtPNS3.Location = New Point(84, 252)
        TxtPNS3.Name = "TxtPNS3"
        TxtPNS3.Size = New Size(234, 20)
        TxtPNS3.TabIndex = 257
        ' 
        ' TxtPNS2
        ' 
        TxtPNS2.BackColor = SystemColors.Control
        TxtPNS2.BorderStyle = BorderStyle.FixedSingle
        TxtPNS2.Cursor = Cursors.Default
        TxtPNS2.Enabled = False
        TxtPNS2.Location = New Point(84, 233)
        TxtPNS2.Name = "TxtPNS2"
        TxtPNS2.Size = New Size(234, 20)
        TxtPNS2.TabIndex = 256
        ' 
        ' TxtPNS1
        ' 
        TxtPNS1.BackColor = SystemColors.Control
        TxtPNS1.BorderStyle = BorderStyle.FixedSingle
        TxtPNS1.Cursor = Cursors.Default
        TxtPNS1.Enabled = False
        TxtPNS1.Location = New Point(84, 214)
        TxtPNS1.Name = "TxtPNS1"
        TxtPNS1.Size = New Size(234, 20)
        TxtPNS1.TabIndex = 255
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label20.ForeColor = Color.Blue
        Label20.Location = New Point(298, 415)
        Label20.Name = "Label20"
        Label20.Size = New Size(10, 12)
        Label20.TabIndex = 254
        Label20.Text = "2"
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.ForeColor = Color.Blue
        Label8.Location = New Point(80, 409)
        Label8.Name = "Label8"
        Label8.Size = New Size(240, 13)
        Label8.TabIndex = 253
        Label8.Text = "Carico Permanente non Strutturale (kN/m²)  G    ="
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(5, 311)
        Label7.Name = "Label7"
        Label7.Size = New Size(298, 13)
        Label7.TabIndex = 252
        Label7.Text = "Carichi non rimovibili durante il normale esercizio della struttura"
        ' 
        ' MyTextG2
        ' 
        MyTextG2.Align = 1
        MyTextG2.BordoStyle = 1
        MyTextG2.ColoreSfondo = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        MyTextG2.ColoreTesto = Color.Blue
        MyTextG2.ForeColor = SystemColors.Control
        MyTextG2.HeightMyT = 20F
        MyTextG2.Location = New Point(320, 406)
        MyTextG2.Multilinea = False
        MyTextG2.Name = "MyTextG2"
        MyTextG2.Ndecimali = 2
        MyTextG2.ReadOnlyMyT = False
        MyTextG2.Size = New Size(50, 20)
        MyTextG2.TabIndex = 251
        MyTextG2.Testo = "0,00"
        MyTextG2.WidthMyT = 50F
        ' 
        ' MyText13
        ' 
        MyText13.Align = 1
        MyText13.BackColor = Color.White
        MyText13.BordoStyle = 1
        MyText13.ColoreSfondo = SystemColors.Control
        MyText13.ColoreTesto = SystemColors.ControlText
        MyText13.Enabled = False
        MyText13.HeightMyT = 20F
        MyText13.Location = New Point(320, 252)
        MyText13.Multilinea = False
        MyText13.Name = "MyText13"
        MyText13.Ndecimali = 2
        MyText13.ReadOnlyMyT = False
        MyText13.Size = New Size(50, 20)
        MyText13.TabIndex = 250
        MyText13.Testo = "0,00"
        MyText13.WidthMyT = 50F
        ' 
        ' MyText12
        ' 
        MyText12.Align = 1
        MyText12.BackColor = Color.White
        MyText12.BordoStyle = 1
        MyText12.ColoreSfondo = SystemColors.Control
        MyText12.ColoreTesto = SystemColors.ControlText
        MyText12.Enabled = False
        MyText12.HeightMyT = 20F
        MyText12.Location = New Point(320, 233)
        MyText12.Multilinea = False
        MyText12.Name = "MyText12"
        MyText12.Ndecimali = 2
        MyText12.ReadOnlyMyT = False
        MyText12.Size = New Size(50, 20)
        MyText12.TabIndex = 249
        MyText12.Testo = "0,00"
        MyText12.WidthMyT = 50F
        ' 
        ' MyText11
        ' 
        MyText11.Align = 1
        MyText11.BackColor = Color.White
        MyText11.BordoStyle = 1
        MyText11.ColoreSfondo = SystemColors.Control
        MyText11.ColoreTesto = SystemColors.ControlText
        MyText11.Enabled = False
        MyText11.HeightMyT = 20F
        MyText11.Location = New Point(320, 214)
        MyText11.Multilinea = False
        MyText11.Name = "MyText11"
        MyText11.Ndecimali = 2
        MyText11.ReadOnlyMyT = False
        MyText11.Size = New Size(50, 20)
        MyText11.TabIndex = 248
        MyText11.Testo = "0,00"
        MyText11.WidthMyT = 50F
        ' 
        ' MyText10
        ' 
        MyText10.Align = 1
        MyText10.BackColor = Color.White
        MyText10.BordoStyle = 1
        MyText10.ColoreSfondo = SystemColors.Control
        MyText10.ColoreTesto = SystemColors.ControlText
        MyText10.Enabled = False
        MyText10.HeightMyT = 20F
        MyText10.Location = New Point(320, 195)
        MyText10.Multilinea = False
        MyText10.Name = "MyText10"
        MyText10.Ndecimali = 2
        MyText10.ReadOnlyMyT = False
        MyText10.Size = New Size(50, 20)
        MyText10.TabIndex = 247
        MyText10.Testo = "0,00"
        MyText10.WidthMyT = 50F
        ' 
        ' MyText9
        ' 
        MyText9.Align = 1
        MyText9.BackColor = Color.White
        MyText9.BordoStyle = 1
        MyText9.ColoreSfondo = SystemColors.Control
        MyText9.ColoreTesto = SystemColors.ControlText
        MyText9.Enabled = False
        MyText9.HeightMyT = 20F
        MyText9.Location = New Point(320, 176)
        MyText9.Multilinea = False
        MyText9.Name = "MyText9"
        MyText9.Ndecimali = 2
        MyText9.ReadOnlyMyT = False
        MyText9.Size = New Size(50, 20)
        MyText9.TabIndex = 246
        MyText9.Testo = "0,00"
        MyText9.WidthMyT = 50F
        ' 
        ' MyText8
        ' 
        MyText8.Align = 1
        MyText8.BackColor = Color.White
        MyText8.BordoStyle = 1
        MyText8.ColoreSfondo = SystemColors.Control
        MyText8.ColoreTesto = SystemColors.ControlText
        MyText8.Enabled = False
        MyText8.HeightMyT = 20F
        MyText8.Location = New Point(320, 157)
        MyText8.Multilinea = False
        MyText8.Name = "MyText8"
        MyText8.Ndecimali = 2
        MyText8.ReadOnlyMyT = False
        MyText8.Size = New Size(50, 20)
        MyText8.TabIndex = 245
        MyText8.Testo = "0,00"
        MyText8.WidthMyT = 50F
        ' 
        ' MyText7
        ' 
        MyText7.Align = 1
        MyText7.BackColor = Color.White
        MyText7.BordoStyle = 1
        MyText7.ColoreSfondo = SystemColors.Control
        MyText7.ColoreTesto = SystemColors.ControlText
        MyText7.Enabled = False
        MyText7.HeightMyT = 20F
        MyText7.Location = New Point(320, 138)
        MyText7.Multilinea = False
        MyText7.Name = "MyText7"
        MyText7.Ndecimali = 2
        MyText7.ReadOnlyMyT = False
        MyText7.Size = New Size(50, 20)
        MyText7.TabIndex = 244
        MyText7.Testo = "0,00"
        MyText7.WidthMyT = 50F
        ' 
        ' MyText6
        ' 
        MyText6.Align = 1
        MyText6.BackColor = Color.White
        MyText6.BordoStyle = 1
        MyText6.ColoreSfondo = SystemColors.Control
        MyText6.ColoreTesto = SystemColors.ControlText
        MyText6.Enabled = False
        MyText6.HeightMyT = 20F
        MyText6.Location = New Point(320, 119)
        MyText6.Multilinea = False
        MyText6.Name = "MyText6"
        MyText6.Ndecimali = 2
        MyText6.ReadOnlyMyT = False
        MyText6.Size = New Size(50, 20)
        MyText6.TabIndex = 243
        MyText6.Testo = "0,00"
        MyText6.WidthMyT = 50F
        ' 
        ' MyText5
        ' 
        MyText5.Align = 1
        MyText5.BackColor = Color.White
        MyText5.BordoStyle = 1
        MyText5.ColoreSfondo = SystemColors.Control
        MyText5.ColoreTesto = SystemColors.ControlText
        MyText5.Enabled = False
        MyText5.HeightMyT = 20F
        MyText5.Location = New Point(320, 100)
        MyText5.Multilinea = False
        MyText5.Name = "MyText5"
        MyText5.Ndecimali = 2
        MyText5.ReadOnlyMyT = False
        MyText5.Size = New Size(50, 20)
        MyText5.TabIndex = 242
        MyText5.Testo = "0,00"
        MyText5.WidthMyT = 50F
        ' 
        ' MyText4
        ' 
        MyText4.Align = 1
        MyText4.BackColor = Color.White
        MyText4.BordoStyle = 1
        MyText4.ColoreSfondo = SystemColors.Control
        MyText4.ColoreTesto = SystemColors.ControlText
        MyText4.Enabled = False
        MyText4.HeightMyT = 20F
        MyText4.Location = New Point(320, 81)
        MyText4.Multilinea = False
        MyText4.Name = "MyText4"
        MyText4.Ndecimali = 2
        MyText4.ReadOnlyMyT = False
        MyText4.Size = New Size(50, 20)
        MyText4.TabIndex = 241
        MyText4.Testo = "0,00"
        MyText4.WidthMyT = 50F
        ' 
        ' MyText3
        ' 
        MyText3.Align = 1
        MyText3.BackColor = Color.White
        MyText3.BordoStyle = 1
        MyText3.ColoreSfondo = SystemColors.Control
        MyText3.ColoreTesto = SystemColors.ControlText
        MyText3.Enabled = False
        MyText3.HeightMyT = 20F
        MyText3.Location = New Point(320, 62)
        MyText3.Multilinea = False
        MyText3.Name = "MyText3"
        MyText3.Ndecimali = 2
        MyText3.ReadOnlyMyT = False
        MyText3.Size = New Size(50, 20)
        MyText3.TabIndex = 240
        MyText3.Testo = "0,00"
        MyText3.WidthMyT = 50F
        ' 
        ' MyText2
        ' 
        MyText2.Align = 1
        MyText2.BackColor = Color.White
        MyText2.BordoStyle = 1
        MyText2.ColoreSfondo = SystemColors.Control
        MyText2.ColoreTesto = SystemColors.ControlText
        MyText2.Enabled = False
        MyText2.HeightMyT = 20F
        MyText2.Location = New Point(320, 43)
        MyText2.Multilinea = False
        MyText2.Name = "MyText2"
        MyText2.Ndecimali = 2
        MyText2.ReadOnlyMyT = False
        MyText2.Size = New Size(50, 20)
        MyText2.TabIndex = 239
        MyText2.Testo = "0,00"
        MyText2.WidthMyT = 50F
        ' 
        ' MyText1
        ' 
        MyText1.Align = 1
        MyText1.BackColor = Color.White
        MyText1.BordoStyle = 1
        MyText1.ColoreSfondo = SystemColors.Control
        MyText1.ColoreTesto = SystemColors.ControlText
        MyText1.Enabled = False
        MyText1.HeightMyT = 20F
        MyText1.Location = New Point(320, 24)
        MyText1.Multilinea = False
        MyText1.Name = "MyText1"
        MyText1.Ndecimali = 2
        MyText1.ReadOnlyMyT = False
        MyText1.Size = New Size(50, 20)
        MyText1.TabIndex = 238
        MyText1.Testo = "0,00"
        MyText1.WidthMyT = 50F
        ' 
        ' ComboBox1
        ' 
        ComboBox1.BackColor = SystemColors.Control
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox1.Enabled = False
        ComboBox1.FormattingEnabled = True
        ComboBox1.Items.AddRange(New Object() {"0.00 <= G/ml <= 1.00 KN/m", "1.00 < G/ml <= 2.00 KN/m", "2.00 < G/ml <= 3.00 KN/m", "3.00 < G/ml <= 4.00 KN/m", "4.00 < G/ml <= 5.00 KN/m"})
        ComboBox1.Location = New Point(84, 194)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New Size(234, 21)
        ComboBox1.TabIndex = 237
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(329, 11)
        Label19.Name = "Label19"
        Label19.Size = New Size(43, 13)
        Label19.TabIndex = 236
        Label19.Text = "kN/m²  "
        ' 
        ' CheckBox13
        ' 
        CheckBox13.AutoSize = True
        CheckBox13.Location = New Point(8, 255)
        CheckBox13.Name = "CheckBox13"
        CheckBox13.Size = New Size(59, 17)
        CheckBox13.TabIndex = 12
        CheckBox13.Text = "Altro . ."
        CheckBox13.UseVisualStyleBackColor = True
        ' 
        ' CheckBox12
        ' 
        CheckBox12.AutoSize = True
        CheckBox12.Location = New Point(8, 236)
        CheckBox12.Name = "CheckBox12"
        CheckBox12.Size = New Size(59, 17)
        CheckBox12.TabIndex = 11
        CheckBox12.Text = "Altro . ."
        CheckBox12.UseVisualStyleBackColor = True
        ' 
        ' CheckBox11
        ' 
        CheckBox11.AutoSize = True
        CheckBox11.Location = New Point(8, 217)
        CheckBox11.Name = "CheckBox11"
        CheckBox11.Size = New Size(59, 17)
        CheckBox11.TabIndex = 10
        CheckBox11.Text = "Altro . ."
        CheckBox11.UseVisualStyleBackColor = True
        ' 
        ' CheckBox10
        ' 
        CheckBox10.AutoSize = True
        CheckBox10.Location = New Point(8, 198)
        CheckBox10.Name = "CheckBox10"
        CheckBox10.Size = New Size(80, 17)
        CheckBox10.TabIndex = 9
        CheckBox10.Text = "Tramezzi . ."
        CheckBox10.UseVisualStyleBackColor = True
        ' 
        ' CheckBox9
        ' 
        CheckBox9.AutoSize = True
        CheckBox9.Location = New Point(8, 179)
        CheckBox9.Name = "CheckBox9"
        CheckBox9.Size = New Size(280, 17)
        CheckBox9.TabIndex = 8
        CheckBox9.Text = "Tegole (embrici e coppi) . . . . . . . . . . . . . . . . . . . . . . . "
        CheckBox9.UseVisualStyleBackColor = True
        ' 
        ' CheckBox8
        ' 
        CheckBox8.AutoSize = True
        CheckBox8.Location = New Point(8, 160)
        CheckBox8.Name = "CheckBox8"
        CheckBox8.Size = New Size(279, 17)
        CheckBox8.TabIndex = 7
        CheckBox8.Text = "Manto impermeabilizzante di asfalto e simili . . . . . . . . ."
        CheckBox8.UseVisualStyleBackColor = True
        ' 
        ' CheckBox7
        ' 
        CheckBox7.AutoSize = True
        CheckBox7.Location = New Point(8, 141)
        CheckBox7.Name = "CheckBox7"
        CheckBox7.Size = New Size(271, 17)
        CheckBox7.TabIndex = 6
        CheckBox7.Text = "Coibente Termico . . . . . . . . . . . . . . . . . . . . . . . . . . ."
        CheckBox7.UseVisualStyleBackColor = True
        ' 
        ' CheckBox6
        ' 
        CheckBox6.AutoSize = True
        CheckBox6.Location = New Point(8, 122)
        CheckBox6.Name = "CheckBox6"
        CheckBox6.Size = New Size(268, 17)
        CheckBox6.TabIndex = 5
        CheckBox6.Text = "Pavimento in marmo . . . . . . . . . . . . . . . . . . . . . . . . "
        CheckBox6.UseVisualStyleBackColor = True
        ' 
        ' CheckBox5
        ' 
        CheckBox5.AutoSize = True
        CheckBox5.Location = New Point(8, 103)
        CheckBox5.Name = "CheckBox5"
        CheckBox5.Size = New Size(276, 17)
        CheckBox5.TabIndex = 4
        CheckBox5.Text = "Pavimento in ceramica, gres, graniglia . . . . . . . . . . . ."
        CheckBox5.UseVisualStyleBackColor = True
        ' 
        ' CheckBox4
        ' 
        CheckBox4.AutoSize = True
        CheckBox4.Location = New Point(8, 84)
        CheckBox4.Name = "CheckBox4"
        CheckBox4.Size = New Size(272, 17)
        CheckBox4.TabIndex = 3
        CheckBox4.Text = "Pavimento in legno . . . . . . . . . . . . . . . . . . . . . . . . . ."
        CheckBox4.UseVisualStyleBackColor = True
        ' 
        ' CheckBox3
        ' 
        CheckBox3.AutoSize = True
        CheckBox3.Location = New Point(8, 64)
        CheckBox3.Name = "CheckBox3"
        CheckBox3.Size = New Size(276, 17)
        CheckBox3.TabIndex = 2
        CheckBox3.Text = "Pavimento in gomma, linoleum, etc. . . . . . . . . . . . . . ."
        CheckBox3.UseVisualStyleBackColor = True
        ' 
        ' CheckBox2
        ' 
        CheckBox2.AutoSize = True
        CheckBox2.Location = New Point(8, 46)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New Size(275, 17)
        CheckBox2.TabIndex = 1
        CheckBox2.Text = "Malta di allettamento (3,0cm) . . . . . . . . . . . . . . . . . . ."
        CheckBox2.UseVisualStyleBackColor = True
        ' 
        ' CheckBox1
        ' 
        CheckBox1.AutoSize = True
        CheckBox1.Location = New Point(8, 27)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New Size(268, 17)
        CheckBox1.TabIndex = 0
        CheckBox1.Text = "Intonaco  (1,5cm)  . . . . . . . . . . . . . . . . . . . . . . . . . ."
        CheckBox1.UseVisualStyleBackColor = True
        ' 
        ' TabPage2
        ' 
        TabPage2.BorderStyle = BorderStyle.FixedSingle
        TabPage2.Controls.Add(MyTextQ1)
        TabPage2.Controls.Add(MyText18)
        TabPage2.Controls.Add(MyText17)
        TabPage2.Controls.Add(MyText16)
        TabPage2.Controls.Add(MyText15)
        TabPage2.Controls.Add(MyText14)
        TabPage2.Controls.Add(Label18)
        TabPage2.Controls.Add(Label10)
        TabPage2.Controls.Add(Label11)
        TabPage2.Controls.Add(Label9)
        TabPage2.Controls.Add(TxtVLD5)
        TabPage2.Controls.Add(CheckBox18)
        TabPage2.Controls.Add(TxtVLD4)
        TabPage2.Controls.Add(CheckBox17)
        TabPage2.Controls.Add(TxtVLD3)
        TabPage2.Controls.Add(CheckBox16)
        TabPage2.Controls.Add(TxtVLD2)
        TabPage2.Controls.Add(CheckBox15)
        TabPage2.Controls.Add(TxtVLD1)
        TabPage2.Controls.Add(CheckBox14)
        TabPage2.ImageIndex = 3
        TabPage2.Location = New Point(4, 49)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New Padding(3)
        TabPage2.Size = New Size(382, 438)
        TabPage2.TabIndex = 1
        TabPage2.Text = "Variabili Lunga Durata"
        TabPage2.UseVisualStyleBackColor = True
        ' 
        ' MyTextQ1
        ' 
        MyTextQ1.Align = 1
        MyTextQ1.BordoStyle = 1
        MyTextQ1.ColoreSfondo = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        MyTextQ1.ColoreTesto = Color.Blue
        MyTextQ1.ForeColor = SystemColors.Control
        MyTextQ1.HeightMyT = 20F
        MyTextQ1.Location = New Point(324, 406)
        MyTextQ1.Multilinea = False
        MyTextQ1.Name = "MyTextQ1"
        MyTextQ1.Ndecimali = 2
        MyTextQ1.ReadOnlyMyT = False
        MyTextQ1.Size = New Size(50, 20)
        MyTextQ1.TabIndex = 257
        MyTextQ1.Testo = "0,00"
        MyTextQ1.WidthMyT = 50F
        ' 
        ' MyText18
        ' 
        MyText18.Align = 1
        MyText18.BackColor = SystemColors.Control
        MyText18.BordoStyle = 1
        MyText18.ColoreSfondo = SystemColors.Control
        MyText18.ColoreTesto = SystemColors.ControlText
        MyText18.Enabled = False
        MyText18.ForeColor = SystemColors.Control
        MyText18.HeightMyT = 20F
        MyText18.Location = New Point(324, 130)
        MyText18.Multilinea = False
        MyText18.Name = "MyText18"
        MyText18.Ndecimali = 2
        MyText18.ReadOnlyMyT = False
        MyText18.Size = New Size(50, 20)
        MyText18.TabIndex = 256
        MyText18.Testo = "0,00"
        MyText18.WidthMyT = 50F
        ' 
        ' MyText17
        ' 
        MyText17.Align = 1
        MyText17.BackColor = SystemColors.Control
        MyText17.BordoStyle = 1
        MyText17.ColoreSfondo = SystemColors.Control
        MyText17.ColoreTesto = SystemColors.ControlText
        MyText17.Enabled = False
        MyText17.ForeColor = SystemColors.Control
        MyText17.HeightMyT = 20F
        MyText17.Location = New Point(324, 104)
        MyText17.Multilinea = False
        MyText17.Name = "MyText17"
        MyText17.Ndecimali = 2
        MyText17.ReadOnlyMyT = False
        MyText17.Size = New Size(50, 20)
        MyText17.TabIndex = 255
        MyText17.Testo = "0,00"
        MyText17.WidthMyT = 50F
        ' 
        ' MyText16
        ' 
        MyText16.Align = 1
        MyText16.BackColor = SystemColors.Control
        MyText16.BordoStyle = 1
        MyText16.ColoreSfondo = SystemColors.Control
        MyText16.ColoreTesto = SystemColors.ControlText
        MyText16.Enabled = False
        MyText16.ForeColor = SystemColors.Control
        MyText16.HeightMyT = 20F
        MyText16.Location = New Point(324, 78)
        MyText16.Multilinea = False
        MyText16.Name = "MyText16"
        MyText16.Ndecimali = 2
        MyText16.ReadOnlyMyT = False
        MyText16.Size = New Size(50, 20)
        MyText16.TabIndex = 254
        MyText16.Testo = "0,00"
        MyText16.WidthMyT = 50F
        ' 
        ' MyText15
        ' 
        MyText15.Align = 1
        MyText15.BackColor = SystemColors.Control
        MyText15.BordoStyle = 1
        MyText15.ColoreSfondo = SystemColors.Control
        MyText15.ColoreTesto = SystemColors.ControlText
        MyText15.Enabled = False
        MyText15.ForeColor = SystemColors.Control
        MyText15.HeightMyT = 20F
        MyText15.Location = New Point(324, 52)
        MyText15.Multilinea = False
        MyText15.Name = "MyText15"
        MyText15.Ndecimali = 2
        MyText15.ReadOnlyMyT = False
        MyText15.Size = New Size(50, 20)
        MyText15.TabIndex = 253
        MyText15.Testo = "0,00"
        MyText15.WidthMyT = 50F
        ' 
        ' MyText14
        ' 
        MyText14.Align = 1
        MyText14.BackColor = SystemColors.Control
        MyText14.BordoStyle = 1
        MyText14.ColoreSfondo = SystemColors.Control
        MyText14.ColoreTesto = SystemColors.ControlText
        MyText14.Enabled = False
        MyText14.ForeColor = SystemColors.Control
        MyText14.HeightMyT = 20F
        MyText14.Location = New Point(324, 26)
        MyText14.Multilinea = False
        MyText14.Name = "MyText14"
        MyText14.Ndecimali = 2
        MyText14.ReadOnlyMyT = False
        MyText14.Size = New Size(50, 20)
        MyText14.TabIndex = 252
        MyText14.Testo = "0,00"
        MyText14.WidthMyT = 50F
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(331, 11)
        Label18.Name = "Label18"
        Label18.Size = New Size(43, 13)
        Label18.TabIndex = 235
        Label18.Text = "kN/m²  "
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.BackColor = Color.Transparent
        Label10.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label10.ForeColor = Color.Blue
        Label10.Location = New Point(295, 414)
        Label10.Name = "Label10"
        Label10.Size = New Size(18, 12)
        Label10.TabIndex = 234
        Label10.Text = "k,1"
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.BackColor = Color.Transparent
        Label11.ForeColor = Color.Blue
        Label11.Location = New Point(86, 409)
        Label11.Name = "Label11"
        Label11.Size = New Size(236, 13)
        Label11.TabIndex = 232
        Label11.Text = "Carico Variabile di Lunga Durata (kN/m²)  Q      ="
        ' 
        ' Label9
        ' 
        Label9.BackColor = Color.Transparent
        Label9.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label9.ForeColor = SystemColors.Desktop
        Label9.Location = New Point(8, 180)
        Label9.Name = "Label9"
        Label9.Size = New Size(317, 76)
        Label9.TabIndex = 231
        Label9.Text = resources.GetString("Label9.Text")
        ' 
        ' TxtVLD5
        ' 
        TxtVLD5.BackColor = SystemColors.Control
        TxtVLD5.BorderStyle = BorderStyle.FixedSingle
        TxtVLD5.Enabled = False
        TxtVLD5.Location = New Point(30, 130)
        TxtVLD5.Name = "TxtVLD5"
        TxtVLD5.Size = New Size(287, 20)
        TxtVLD5.TabIndex = 230
        ' 
        ' CheckBox18
        ' 
        CheckBox18.AutoSize = True
        CheckBox18.Location = New Point(8, 132)
        CheckBox18.Name = "CheckBox18"
        CheckBox18.Size = New Size(15, 14)
        CheckBox18.TabIndex = 228
        CheckBox18.UseVisualStyleBackColor = True
        ' 
        ' TxtVLD4
        ' 
        TxtVLD4.BackColor = SystemColors.Control
        TxtVLD4.BorderStyle = BorderStyle.FixedSingle
        TxtVLD4.Enabled = False
        TxtVLD4.Location = New Point(30, 104)
        TxtVLD4.Name = "TxtVLD4"
        TxtVLD4.Size = New Size(287, 20)
        TxtVLD4.TabIndex = 227
        ' 
        ' CheckBox17
        ' 
        CheckBox17.AutoSize = True
        CheckBox17.Location = New Point(8, 106)
        CheckBox17.Name = "CheckBox17"
        CheckBox17.Size = New Size(15, 14)
        CheckBox17.TabIndex = 225
        CheckBox17.UseVisualStyleBackColor = True
        ' 
        ' TxtVLD3
        ' 
        TxtVLD3.BackColor = SystemColors.Control
        TxtVLD3.BorderStyle = BorderStyle.FixedSingle
        TxtVLD3.Enabled = False
        TxtVLD3.Location = New Point(30, 78)
        TxtVLD3.Name = "TxtVLD3"
        TxtVLD3.Size = New Size(287, 20)
        TxtVLD3.TabIndex = 224
        ' 
        ' CheckBox16
        ' 
        CheckBox16.AutoSize = True
        CheckBox16.Location = New Point(8, 80)
        CheckBox16.Name = "CheckBox16"
        CheckBox16.Size = New Size(15, 14)
        CheckBox16.TabIndex = 222
        CheckBox16.UseVisualStyleBackColor = True
        ' 
        ' TxtVLD2
        ' 
        TxtVLD2.BackColor = SystemColors.Control
        TxtVLD2.BorderStyle = BorderStyle.FixedSingle
        TxtVLD2.Enabled = False
        TxtVLD2.Location = New Point(30, 52)
        TxtVLD2.Name = "TxtVLD2"
        TxtVLD2.Size = New Size(287, 20)
        TxtVLD2.TabIndex = 221
        ' 
        ' CheckBox15
        ' 
        CheckBox15.AutoSize = True
        CheckBox15.Location = New Point(8, 54)
        CheckBox15.Name = "CheckBox15"
        CheckBox15.Size = New Size(15, 14)
        CheckBox15.TabIndex = 219
        CheckBox15.UseVisualStyleBackColor = True
        ' 
        ' TxtVLD1
        ' 
        TxtVLD1.BackColor = SystemColors.Control
        TxtVLD1.BorderStyle = BorderStyle.FixedSingle
        TxtVLD1.Enabled = False
        TxtVLD1.Location = New Point(30, 26)
        TxtVLD1.Name = "TxtVLD1"
        TxtVLD1.Size = New Size(287, 20)
        TxtVLD1.TabIndex = 218
        ' 
        ' CheckBox14
        ' 
        CheckBox14.AutoSize = True
        CheckBox14.Location = New Point(8, 28)
        CheckBox14.Name = "CheckBox14"
        CheckBox14.Size = New Size(15, 14)
        CheckBox14.TabIndex = 216
        CheckBox14.UseVisualStyleBackColor = True
        ' 
        ' TabPage3
        ' 
        TabPage3.BorderStyle = BorderStyle.FixedSingle
        TabPage3.Controls.Add(MyTextQ22)
        TabPage3.Controls.Add(MyTextQ21)
        TabPage3.Controls.Add(MyText56)
        TabPage3.Controls.Add(MyText55)
        TabPage3.Controls.Add(MyText54)
        TabPage3.Controls.Add(MyText53)
        TabPage3.Controls.Add(MyText52)
        TabPage3.Controls.Add(MyText51)
        TabPage3.Controls.Add(MyText50)
        TabPage3.Controls.Add(MyText49)
        TabPage3.Controls.Add(MyText48)
        TabPage3.Controls.Add(MyText47)
        TabPage3.Controls.Add(MyText46)
        TabPage3.Controls.Add(MyText45)
        TabPage3.Controls.Add(MyText44)
        TabPage3.Controls.Add(MyText43)
        TabPage3.Controls.Add(MyText42)
        TabPage3.Controls.Add(MyText41)
        TabPage3.Controls.Add(MyText40)
        TabPage3.Controls.Add(MyText39)
        TabPage3.Controls.Add(MyText38)
        TabPage3.Controls.Add(MyText37)
        TabPage3.Controls.Add(MyText36)
        TabPage3.Controls.Add(MyText35)
        TabPage3.Controls.Add(MyText34)
        TabPage3.Controls.Add(MyText33)
        TabPage3.Controls.Add(MyText32)
        TabPage3.Controls.Add(MyText31)
        TabPage3.Controls.Add(MyText30)
        TabPage3.Controls.Add(MyText29)
        TabPage3.Controls.Add(MyText28)
        TabPage3.Controls.Add(MyText27)
        TabPage3.Controls.Add(MyText26)
        TabPage3.Controls.Add(MyText25)
        TabPage3.Controls.Add(MyText24)
        TabPage3.Controls.Add(MyText23)
        TabPage3.Controls.Add(MyText22)
        TabPage3.Controls.Add(MyText21)
        TabPage3.Controls.Add(MyText20)
        TabPage3.Controls.Add(MyText19)
        TabPage3.Controls.Add(Label4)
        TabPage3.Controls.Add(TxtVMD1)
        TabPage3.Controls.Add(RadioButton19)
        TabPage3.Controls.Add(RadioButton18)
        TabPage3.Controls.Add(RadioButton17)
        TabPage3.Controls.Add(RadioButton16)
        TabPage3.Controls.Add(RadioButton15)
        TabPage3.Controls.Add(RadioButton14)
        TabPage3.Controls.Add(RadioButton13)
        TabPage3.Controls.Add(RadioButton12)
        TabPage3.Controls.Add(RadioButton11)
        TabPage3.Controls.Add(RadioButton10)
        TabPage3.Controls.Add(RadioButton9)
        TabPage3.Controls.Add(RadioButton8)
        TabPage3.Controls.Add(RadioButton7)
        TabPage3.Controls.Add(RadioButton6)
        TabPage3.Controls.Add(RadioButton5)
        TabPage3.Controls.Add(RadioButton4)
        TabPage3.Controls.Add(RadioButton3)
        TabPage3.Controls.Add(RadioButton2)
        TabPage3.Controls.Add(RadioButton1)
        TabPage3.Controls.Add(Label3)
        TabPage3.Controls.Add(Label2)
        TabPage3.Controls.Add(Label1)
        TabPage3.ImageIndex = 4
        TabPage3.Location = New Point(4, 49)
        TabPage3.Name = "TabPage3"
        TabPage3.Padding = New Padding(3)
        TabPage3.Size = New Size(382, 438)
        TabPage3.TabIndex = 2
        TabPage3.Text = "      Variabili  Media  Durata   "
        TabPage3.UseVisualStyleBackColor = True
        ' 
        ' MyTextQ22
        ' 
        MyTextQ22.Align = 1
        MyTextQ22.BordoStyle = 1
        MyTextQ22.ColoreSfondo = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        MyTextQ22.ColoreTesto = Color.Blue
        MyTextQ22.ForeColor = SystemColors.Control
        MyTextQ22.HeightMyT = 20F
        MyTextQ22.Location = New Point(324, 406)
        MyTextQ22.Multilinea = False
        MyTextQ22.Name = "MyTextQ22"
        MyTextQ22.Ndecimali = 2
        MyTextQ22.ReadOnlyMyT = False
        MyTextQ22.Size = New Size(50, 20)
        MyTextQ22.TabIndex = 291
        MyTextQ22.Testo = "0,00"
        MyTextQ22.WidthMyT = 50F
        ' 
        ' MyTextQ21
        ' 
        MyTextQ21.Align = 1
        MyTextQ21.BordoStyle = 1
        MyTextQ21.ColoreSfondo = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        MyTextQ21.ColoreTesto = Color.Blue
        MyTextQ21.ForeColor = SystemColors.Control
        MyTextQ21.HeightMyT = 20F
        MyTextQ21.Location = New Point(271, 406)
        MyTextQ21.Multilinea = False
        MyTextQ21.Name = "MyTextQ21"
        MyTextQ21.Ndecimali = 2
        MyTextQ21.ReadOnlyMyT = False
        MyTextQ21.Size = New Size(50, 20)
        MyTextQ21.TabIndex = 290
        MyTextQ21.Testo = "0,00"
        MyTextQ21.WidthMyT = 50F
        ' 
        ' MyText56
        ' 
        MyText56.Align = 1
        MyText56.BordoStyle = 1
        MyText56.ColoreSfondo = SystemColors.Control
        MyText56.ColoreTesto = SystemColors.ControlText
        MyText56.Enabled = False
        MyText56.ForeColor = SystemColors.Control
        MyText56.HeightMyT = 20F
        MyText56.Location = New Point(325, 373)
        MyText56.Multilinea = False
        MyText56.Name = "MyText56"
        MyText56.Ndecimali = 2
        MyText56.ReadOnlyMyT = False
        MyText56.Size = New Size(50, 20)
        MyText56.TabIndex = 289
        MyText56.Testo = "0,00"
        MyText56.WidthMyT = 50F
        ' 
        ' MyText55
        ' 
        MyText55.Align = 1
        MyText55.BordoStyle = 1
        MyText55.ColoreSfondo = SystemColors.Control
        MyText55.ColoreTesto = SystemColors.ControlText
        MyText55.Enabled = False
        MyText55.ForeColor = SystemColors.Control
        MyText55.HeightMyT = 20F
        MyText55.Location = New Point(325, 354)
        MyText55.Multilinea = False
        MyText55.Name = "MyText55"
        MyText55.Ndecimali = 2
        MyText55.ReadOnlyMyT = False
        MyText55.Size = New Size(50, 20)
        MyText55.TabIndex = 288
        MyText55.Testo = "0,00"
        MyText55.WidthMyT = 50F
        ' 
        ' MyText54
        ' 
        MyText54.Align = 1
        MyText54.BordoStyle = 1
        MyText54.ColoreSfondo = SystemColors.Control
        MyText54.ColoreTesto = SystemColors.ControlText
        MyText54.Enabled = False
        MyText54.ForeColor = SystemColors.Control
        MyText54.HeightMyT = 20F
        MyText54.Location = New Point(325, 335)
        MyText54.Multilinea = False
        MyText54.Name = "MyText54"
        MyText54.Ndecimali = 2
        MyText54.ReadOnlyMyT = False
        MyText54.Size = New Size(50, 20)
        MyText54.TabIndex = 287
        MyText54.Testo = "0,00"
        MyText54.WidthMyT = 50F
        ' 
        ' MyText53
        ' 
        MyText53.Align = 1
        MyText53.BordoStyle = 1
        MyText53.ColoreSfondo = SystemColors.Control
        MyText53.ColoreTesto = SystemColors.ControlText
        MyText53.Enabled = False
        MyText53.ForeColor = SystemColors.Control
        MyText53.HeightMyT = 20F
        MyText53.Location = New Point(325, 316)
        MyText53.Multilinea = False
        MyText53.Name = "MyText53"
        MyText53.Ndecimali = 2
        MyText53.ReadOnlyMyT = False
        MyText53.Size = New Size(50, 20)
        MyText53.TabIndex = 286
        MyText53.Testo = "0,00"
        MyText53.WidthMyT = 50F
        ' 
        ' MyText52
        ' 
        MyText52.Align = 1
        MyText52.BordoStyle = 1
        MyText52.ColoreSfondo = SystemColors.Control
        MyText52.ColoreTesto = SystemColors.ControlText
        MyText52.Enabled = False
        MyText52.ForeColor = SystemColors.Control
        MyText52.HeightMyT = 20F
        MyText52.Location = New Point(325, 297)
        MyText52.Multilinea = False
        MyText52.Name = "MyText52"
        MyText52.Ndecimali = 2
        MyText52.ReadOnlyMyT = False
        MyText52.Size = New Size(50, 20)
        MyText52.TabIndex = 285
        MyText52.Testo = "0,00"
        MyText52.WidthMyT = 50F
        ' 
        ' MyText51
        ' 
        MyText51.Align = 1
        MyText51.BordoStyle = 1
        MyText51.ColoreSfondo = SystemColors.Control
        MyText51.ColoreTesto = SystemColors.ControlText
        MyText51.Enabled = False
        MyText51.ForeColor = SystemColors.Control
        MyText51.HeightMyT = 20F
        MyText51.Location = New Point(325, 278)
        MyText51.Multilinea = False
        MyText51.Name = "MyText51"
        MyText51.Ndecimali = 2
        MyText51.ReadOnlyMyT = False
        MyText51.Size = New Size(50, 20)
        MyText51.TabIndex = 284
        MyText51.Testo = "0,00"
        MyText51.WidthMyT = 50F
        ' 
        ' MyText50
        ' 
        MyText50.Align = 1
        MyText50.BordoStyle = 1
        MyText50.ColoreSfondo = SystemColors.Control
        MyText50.ColoreTesto = SystemColors.ControlText
        MyText50.Enabled = False
        MyText50.ForeColor = SystemColors.Control
        MyText50.HeightMyT = 20F
        MyText50.Location = New Point(325, 259)
        MyText50.Multilinea = False
        MyText50.Name = "MyText50"
        MyText50.Ndecimali = 2
        MyText50.ReadOnlyMyT = False
        MyText50.Size = New Size(50, 20)
        MyText50.TabIndex = 283
        MyText50.Testo = "0,00"
        MyText50.WidthMyT = 50F
        ' 
        ' MyText49
        ' 
        MyText49.Align = 1
        MyText49.BordoStyle = 1
        MyText49.ColoreSfondo = SystemColors.Control
        MyText49.ColoreTesto = SystemColors.ControlText
        MyText49.Enabled = False
        MyText49.ForeColor = SystemColors.Control
        MyText49.HeightMyT = 20F
        MyText49.Location = New Point(325, 240)
        MyText49.Multilinea = False
        MyText49.Name = "MyText49"
        MyText49.Ndecimali = 2
        MyText49.ReadOnlyMyT = False
        MyText49.Size = New Size(50, 20)
        MyText49.TabIndex = 282
        MyText49.Testo = "0,00"
        MyText49.WidthMyT = 50F
        ' 
        ' MyText48
        ' 
        MyText48.Align = 1
        MyText48.BordoStyle = 1
        MyText48.ColoreSfondo = SystemColors.Control
        MyText48.ColoreTesto = SystemColors.ControlText
        MyText48.Enabled = False
        MyText48.ForeColor = SystemColors.Control
        MyText48.HeightMyT = 20F
        MyText48.Location = New Point(325, 221)
        MyText48.Multilinea = False
        MyText48.Name = "MyText48"
        MyText48.Ndecimali = 2
        MyText48.ReadOnlyMyT = False
        MyText48.Size = New Size(50, 20)
        MyText48.TabIndex = 281
        MyText48.Testo = "0,00"
        MyText48.WidthMyT = 50F
        ' 
        ' MyText47
        ' 
        MyText47.Align = 1
        MyText47.BordoStyle = 1
        MyText47.ColoreSfondo = SystemColors.Control
        MyText47.ColoreTesto = SystemColors.ControlText
        MyText47.Enabled = False
        MyText47.ForeColor = SystemColors.Control
        MyText47.HeightMyT = 20F
        MyText47.Location = New Point(325, 202)
        MyText47.Multilinea = False
        MyText47.Name = "MyText47"
        MyText47.Ndecimali = 2
        MyText47.ReadOnlyMyT = False
        MyText47.Size = New Size(50, 20)
        MyText47.TabIndex = 280
        MyText47.Testo = "0,00"
        MyText47.WidthMyT = 50F
        ' 
        ' MyText46
        ' 
        MyText46.Align = 1
        MyText46.BordoStyle = 1
        MyText46.ColoreSfondo = SystemColors.Control
        MyText46.ColoreTesto = SystemColors.ControlText
        MyText46.Enabled = False
        MyText46.ForeColor = SystemColors.Control
        MyText46.HeightMyT = 20F
        MyText46.Location = New Point(325, 183)
        MyText46.Multilinea = False
        MyText46.Name = "MyText46"
        MyText46.Ndecimali = 2
        MyText46.ReadOnlyMyT = False
        MyText46.Size = New Size(50, 20)
        MyText46.TabIndex = 279
        MyText46.Testo = "0,00"
        MyText46.WidthMyT = 50F
        ' 
        ' MyText45
        ' 
        MyText45.Align = 1
        MyText45.BordoStyle = 1
        MyText45.ColoreSfondo = SystemColors.Control
        MyText45.ColoreTesto = SystemColors.ControlText
        MyText45.Enabled = False
        MyText45.ForeColor = SystemColors.Control
        MyText45.HeightMyT = 20F
        MyText45.Location = New Point(325, 164)
        MyText45.Multilinea = False
        MyText45.Name = "MyText45"
        MyText45.Ndecimali = 2
        MyText45.ReadOnlyMyT = False
        MyText45.Size = New Size(50, 20)
        MyText45.TabIndex = 278
        MyText45.Testo = "0,00"
        MyText45.WidthMyT = 50F
        ' 
        ' MyText44
        ' 
        MyText44.Align = 1
        MyText44.BordoStyle = 1
        MyText44.ColoreSfondo = SystemColors.Control
        MyText44.ColoreTesto = SystemColors.ControlText
        MyText44.Enabled = False
        MyText44.ForeColor = SystemColors.Control
        MyText44.HeightMyT = 20F
        MyText44.Location = New Point(325, 145)
        MyText44.Multilinea = False
        MyText44.Name = "MyText44"
        MyText44.Ndecimali = 2
        MyText44.ReadOnlyMyT = False
        MyText44.Size = New Size(50, 20)
        MyText44.TabIndex = 277
        MyText44.Testo = "0,00"
        MyText44.WidthMyT = 50F
        ' 
        ' MyText43
        ' 
        MyText43.Align = 1
        MyText43.BordoStyle = 1
        MyText43.ColoreSfondo = SystemColors.Control
        MyText43.ColoreTesto = SystemColors.ControlText
        MyText43.Enabled = False
        MyText43.ForeColor = SystemColors.Control
        MyText43.HeightMyT = 20F
        MyText43.Location = New Point(325, 126)
        MyText43.Multilinea = False
        MyText43.Name = "MyText43"
        MyText43.Ndecimali = 2
        MyText43.ReadOnlyMyT = False
        MyText43.Size = New Size(50, 20)
        MyText43.TabIndex = 276
        MyText43.Testo = "0,00"
        MyText43.WidthMyT = 50F
        ' 
        ' MyText42
        ' 
        MyText42.Align = 1
        MyText42.BordoStyle = 1
        MyText42.ColoreSfondo = SystemColors.Control
        MyText42.ColoreTesto = SystemColors.ControlText
        MyText42.Enabled = False
        MyText42.ForeColor = SystemColors.Control
        MyText42.HeightMyT = 20F
        MyText42.Location = New Point(325, 107)
        MyText42.Multilinea = False
        MyText42.Name = "MyText42"
        MyText42.Ndecimali = 2
        MyText42.ReadOnlyMyT = False
        MyText42.Size = New Size(50, 20)
        MyText42.TabIndex = 275
        MyText42.Testo = "0,00"
        MyText42.WidthMyT = 50F
        ' 
        ' MyText41
        ' 
        MyText41.Align = 1
        MyText41.BordoStyle = 1
        MyText41.ColoreSfondo = SystemColors.Control
        MyText41.ColoreTesto = SystemColors.ControlText
        MyText41.Enabled = False
        MyText41.ForeColor = SystemColors.Control
        MyText41.HeightMyT = 20F
        MyText41.Location = New Point(325, 88)
        MyText41.Multilinea = False
        MyText41.Name = "MyText41"
        MyText41.Ndecimali = 2
        MyText41.ReadOnlyMyT = False
        MyText41.Size = New Size(50, 20)
        MyText41.TabIndex = 274
        MyText41.Testo = "0,00"
        MyText41.WidthMyT = 50F
        ' 
        ' MyText40
        ' 
        MyText40.Align = 1
        MyText40.BordoStyle = 1
        MyText40.ColoreSfondo = SystemColors.Control
        MyText40.ColoreTesto = SystemColors.ControlText
        MyText40.Enabled = False
        MyText40.ForeColor = SystemColors.Control
        MyText40.HeightMyT = 20F
        MyText40.Location = New Point(325, 69)
        MyText40.Multilinea = False
        MyText40.Name = "MyText40"
        MyText40.Ndecimali = 2
        MyText40.ReadOnlyMyT = False
        MyText40.Size = New Size(50, 20)
        MyText40.TabIndex = 273
        MyText40.Testo = "0,00"
        MyText40.WidthMyT = 50F
        ' 
        ' MyText39
        ' 
        MyText39.Align = 1
        MyText39.BordoStyle = 1
        MyText39.ColoreSfondo = SystemColors.Control
        MyText39.ColoreTesto = SystemColors.ControlText
        MyText39.Enabled = False
        MyText39.ForeColor = SystemColors.Control
        MyText39.HeightMyT = 20F
        MyText39.Location = New Point(325, 50)
        MyText39.Multilinea = False
        MyText39.Name = "MyText39"
        MyText39.Ndecimali = 2
        MyText39.ReadOnlyMyT = False
        MyText39.Size = New Size(50, 20)
        MyText39.TabIndex = 272
        MyText39.Testo = "0,00"
        MyText39.WidthMyT = 50F
        ' 
        ' MyText38
        ' 
        MyText38.Align = 1
        MyText38.BordoStyle = 1
        MyText38.ColoreSfondo = SystemColors.Control
        MyText38.ColoreTesto = SystemColors.ControlText
        MyText38.Enabled = False
        MyText38.ForeColor = SystemColors.Control
        MyText38.HeightMyT = 20F
        MyText38.Location = New Point(325, 31)
        MyText38.Multilinea = False
        MyText38.Name = "MyText38"
        MyText38.Ndecimali = 2
        MyText38.ReadOnlyMyT = False
        MyText38.Size = New Size(50, 20)
        MyText38.TabIndex = 271
        MyText38.Testo = "0,00"
        MyText38.WidthMyT = 50F
        ' 
        ' MyText37
        ' 
        MyText37.Align = 1
        MyText37.BordoStyle = 1
        MyText37.ColoreSfondo = SystemColors.Control
        MyText37.ColoreTesto = SystemColors.ControlText
        MyText37.Enabled = False
        MyText37.ForeColor = SystemColors.Control
        MyText37.HeightMyT = 20F
        MyText37.Location = New Point(272, 373)
        MyText37.Multilinea = False
        MyText37.Name = "MyText37"
        MyText37.Ndecimali = 2
        MyText37.ReadOnlyMyT = False
        MyText37.Size = New Size(50, 20)
        MyText37.TabIndex = 270
        MyText37.Testo = "0,00"
        MyText37.WidthMyT = 50F
        ' 
        ' MyText36
        ' 
        MyText36.Align = 1
        MyText36.BordoStyle = 1
        MyText36.ColoreSfondo = SystemColors.Control
        MyText36.ColoreTesto = SystemColors.ControlText
        MyText36.Enabled = False
        MyText36.ForeColor = SystemColors.Control
        MyText36.HeightMyT = 20F
        MyText36.Location = New Point(272, 354)
        MyText36.Multilinea = False
        MyText36.Name = "MyText36"
        MyText36.Ndecimali = 2
        MyText36.ReadOnlyMyT = False
        MyText36.Size = New Size(50, 20)
        MyText36.TabIndex = 269
        MyText36.Testo = "0,00"
        MyText36.WidthMyT = 50F
        ' 
        ' MyText35
        ' 
        MyText35.Align = 1
        MyText35.BordoStyle = 1
        MyText35.ColoreSfondo = SystemColors.Control
        MyText35.ColoreTesto = SystemColors.ControlText
        MyText35.Enabled = False
        MyText35.ForeColor = SystemColors.Control
        MyText35.HeightMyT = 20F
        MyText35.Location = New Point(272, 335)
        MyText35.Multilinea = False
        MyText35.Name = "MyText35"
        MyText35.Ndecimali = 2
        MyText35.ReadOnlyMyT = False
        MyText35.Size = New Size(50, 20)
        MyText35.TabIndex = 268
        MyText35.Testo = "0,00"
        MyText35.WidthMyT = 50F
        ' 
        ' MyText34
        ' 
        MyText34.Align = 1
        MyText34.BordoStyle = 1
        MyText34.ColoreSfondo = SystemColors.Control
        MyText34.ColoreTesto = SystemColors.ControlText
        MyText34.Enabled = False
        MyText34.ForeColor = SystemColors.Control
        MyText34.HeightMyT = 20F
        MyText34.Location = New Point(272, 316)
        MyText34.Multilinea = False
        MyText34.Name = "MyText34"
        MyText34.Ndecimali = 2
        MyText34.ReadOnlyMyT = False
        MyText34.Size = New Size(50, 20)
        MyText34.TabIndex = 267
        MyText34.Testo = "0,00"
        MyText34.WidthMyT = 50F
        ' 
        ' MyText33
        ' 
        MyText33.Align = 1
        MyText33.BordoStyle = 1
        MyText33.ColoreSfondo = SystemColors.Control
        MyText33.ColoreTesto = SystemColors.ControlText
        MyText33.Enabled = False
        MyText33.ForeColor = SystemColors.Control
        MyText33.HeightMyT = 20F
        MyText33.Location = New Point(272, 297)
        MyText33.Multilinea = False
        MyText33.Name = "MyText33"
        MyText33.Ndecimali = 2
        MyText33.ReadOnlyMyT = False
        MyText33.Size = New Size(50, 20)
        MyText33.TabIndex = 266
        MyText33.Testo = "0,00"
        MyText33.WidthMyT = 50F
        ' 
        ' MyText32
        ' 
        MyText32.Align = 1
        MyText32.BordoStyle = 1
        MyText32.ColoreSfondo = SystemColors.Control
        MyText32.ColoreTesto = SystemColors.ControlText
        MyText32.Enabled = False
        MyText32.ForeColor = SystemColors.Control
        MyText32.HeightMyT = 20F
        MyText32.Location = New Point(272, 278)
        MyText32.Multilinea = False
        MyText32.Name = "MyText32"
        MyText32.Ndecimali = 2
        MyText32.ReadOnlyMyT = False
        MyText32.Size = New Size(50, 20)
        MyText32.TabIndex = 265
        MyText32.Testo = "0,00"
        MyText32.WidthMyT = 50F
        ' 
        ' MyText31
        ' 
        MyText31.Align = 1
        MyText31.BordoStyle = 1
        MyText31.ColoreSfondo = SystemColors.Control
        MyText31.ColoreTesto = SystemColors.ControlText
        MyText31.Enabled = False
        MyText31.ForeColor = SystemColors.Control
        MyText31.HeightMyT = 20F
        MyText31.Location = New Point(272, 259)
        MyText31.Multilinea = False
        MyText31.Name = "MyText31"
        MyText31.Ndecimali = 2
        MyText31.ReadOnlyMyT = False
        MyText31.Size = New Size(50, 20)
        MyText31.TabIndex = 264
        MyText31.Testo = "0,00"
        MyText31.WidthMyT = 50F
        ' 
        ' MyText30
        ' 
        MyText30.Align = 1
        MyText30.BordoStyle = 1
        MyText30.ColoreSfondo = SystemColors.Control
        MyText30.ColoreTesto = SystemColors.ControlText
        MyText30.Enabled = False
        MyText30.ForeColor = SystemColors.Control
        MyText30.HeightMyT = 20F
        MyText30.Location = New Point(272, 240)
        MyText30.Multilinea = False
        MyText30.Name = "MyText30"
        MyText30.Ndecimali = 2
        MyText30.ReadOnlyMyT = False
        MyText30.Size = New Size(50, 20)
        MyText30.TabIndex = 263
        MyText30.Testo = "0,00"
        MyText30.WidthMyT = 50F
        ' 
        ' MyText29
        ' 
        MyText29.Align = 1
        MyText29.BordoStyle = 1
        MyText29.ColoreSfondo = SystemColors.Control
        MyText29.ColoreTesto = SystemColors.ControlText
        MyText29.Enabled = False
        MyText29.ForeColor = SystemColors.Control
        MyText29.HeightMyT = 20F
        MyText29.Location = New Point(272, 221)
        MyText29.Multilinea = False
        MyText29.Name = "MyText29"
        MyText29.Ndecimali = 2
        MyText29.ReadOnlyMyT = False
        MyText29.Size = New Size(50, 20)
        MyText29.TabIndex = 262
        MyText29.Testo = "0,00"
        MyText29.WidthMyT = 50F
        ' 
        ' MyText28
        ' 
        MyText28.Align = 1
        MyText28.BordoStyle = 1
        MyText28.ColoreSfondo = SystemColors.Control
        MyText28.ColoreTesto = SystemColors.ControlText
        MyText28.Enabled = False
        MyText28.ForeColor = SystemColors.Control
        MyText28.HeightMyT = 20F
        MyText28.Location = New Point(272, 202)
        MyText28.Multilinea = False
        MyText28.Name = "MyText28"
        MyText28.Ndecimali = 2
        MyText28.ReadOnlyMyT = False
        MyText28.Size = New Size(50, 20)
        MyText28.TabIndex = 261
        MyText28.Testo = "0,00"
        MyText28.WidthMyT = 50F
        ' 
        ' MyText27
        ' 
        MyText27.Align = 1
        MyText27.BordoStyle = 1
        MyText27.ColoreSfondo = SystemColors.Control
        MyText27.ColoreTesto = SystemColors.ControlText
        MyText27.Enabled = False
        MyText27.ForeColor = SystemColors.Control
        MyText27.HeightMyT = 20F
        MyText27.Location = New Point(272, 183)
        MyText27.Multilinea = False
        MyText27.Name = "MyText27"
        MyText27.Ndecimali = 2
        MyText27.ReadOnlyMyT = False
        MyText27.Size = New Size(50, 20)
        MyText27.TabIndex = 260
        MyText27.Testo = "0,00"
        MyText27.WidthMyT = 50F
        ' 
        ' MyText26
        ' 
        MyText26.Align = 1
        MyText26.BordoStyle = 1
        MyText26.ColoreSfondo = SystemColors.Control
        MyText26.ColoreTesto = SystemColors.ControlText
        MyText26.Enabled = False
        MyText26.ForeColor = SystemColors.Control
        MyText26.HeightMyT = 20F
        MyText26.Location = New Point(272, 164)
        MyText26.Multilinea = False
        MyText26.Name = "MyText26"
        MyText26.Ndecimali = 2
        MyText26.ReadOnlyMyT = False
        MyText26.Size = New Size(50, 20)
        MyText26.TabIndex = 259
        MyText26.Testo = "0,00"
        MyText26.WidthMyT = 50F
        ' 
        ' MyText25
        ' 
        MyText25.Align = 1
        MyText25.BordoStyle = 1
        MyText25.ColoreSfondo = SystemColors.Control
        MyText25.ColoreTesto = SystemColors.ControlText
        MyText25.Enabled = False
        MyText25.ForeColor = SystemColors.Control
        MyText25.HeightMyT = 20F
        MyText25.Location = New Point(272, 145)
        MyText25.Multilinea = False
        MyText25.Name = "MyText25"
        MyText25.Ndecimali = 2
        MyText25.ReadOnlyMyT = False
        MyText25.Size = New Size(50, 20)
        MyText25.TabIndex = 258
        MyText25.Testo = "0,00"
        MyText25.WidthMyT = 50F
        ' 
        ' MyText24
        ' 
        MyText24.Align = 1
        MyText24.BordoStyle = 1
        MyText24.ColoreSfondo = SystemColors.Control
        MyText24.ColoreTesto = SystemColors.ControlText
        MyText24.Enabled = False
        MyText24.ForeColor = SystemColors.Control
        MyText24.HeightMyT = 20F
        MyText24.Location = New Point(272, 126)
        MyText24.Multilinea = False
        MyText24.Name = "MyText24"
        MyText24.Ndecimali = 2
        MyText24.ReadOnlyMyT = False
        MyText24.Size = New Size(50, 20)
        MyText24.TabIndex = 257
        MyText24.Testo = "0,00"
        MyText24.WidthMyT = 50F
        ' 
        ' MyText23
        ' 
        MyText23.Align = 1
        MyText23.BordoStyle = 1
        MyText23.ColoreSfondo = SystemColors.Control
        MyText23.ColoreTesto = SystemColors.ControlText
        MyText23.Enabled = False
        MyText23.ForeColor = SystemColors.Control
        MyText23.HeightMyT = 20F
        MyText23.Location = New Point(272, 107)
        MyText23.Multilinea = False
        MyText23.Name = "MyText23"
        MyText23.Ndecimali = 2
        MyText23.ReadOnlyMyT = False
        MyText23.Size = New Size(50, 20)
        MyText23.TabIndex = 256
        MyText23.Testo = "0,00"
        MyText23.WidthMyT = 50F
        ' 
        ' MyText22
        ' 
        MyText22.Align = 1
        MyText22.BordoStyle = 1
        MyText22.ColoreSfondo = SystemColors.Control
        MyText22.ColoreTesto = SystemColors.ControlText
        MyText22.Enabled = False
        MyText22.ForeColor = SystemColors.Control
        MyText22.HeightMyT = 20F
        MyText22.Location = New Point(272, 88)
        MyText22.Multilinea = False
        MyText22.Name = "MyText22"
        MyText22.Ndecimali = 2
        MyText22.ReadOnlyMyT = False
        MyText22.Size = New Size(50, 20)
        MyText22.TabIndex = 255
        MyText22.Testo = "0,00"
        MyText22.WidthMyT = 50F
        ' 
        ' MyText21
        ' 
        MyText21.Align = 1
        MyText21.BordoStyle = 1
        MyText21.ColoreSfondo = SystemColors.Control
        MyText21.ColoreTesto = SystemColors.ControlText
        MyText21.Enabled = False
        MyText21.ForeColor = SystemColors.Control
        MyText21.HeightMyT = 20F
        MyText21.Location = New Point(272, 69)
        MyText21.Multilinea = False
        MyText21.Name = "MyText21"
        MyText21.Ndecimali = 2
        MyText21.ReadOnlyMyT = False
        MyText21.Size = New Size(50, 20)
        MyText21.TabIndex = 254
        MyText21.Testo = "0,00"
        MyText21.WidthMyT = 50F
        ' 
        ' MyText20
        ' 
        MyText20.Align = 1
        MyText20.BordoStyle = 1
        MyText20.ColoreSfondo = SystemColors.Control
        MyText20.ColoreTesto = SystemColors.ControlText
        MyText20.Enabled = False
        MyText20.ForeColor = SystemColors.Control
        MyText20.HeightMyT = 20F
        MyText20.Location = New Point(272, 50)
        MyText20.Multilinea = False
        MyText20.Name = "MyText20"
        MyText20.Ndecimali = 2
        MyText20.ReadOnlyMyT = False
        MyText20.Size = New Size(50, 20)
        MyText20.TabIndex = 253
        MyText20.Testo = "0,00"
        MyText20.WidthMyT = 50F
        ' 
        ' MyText19
        ' 
        MyText19.Align = 1
        MyText19.BordoStyle = 1
        MyText19.ColoreSfondo = SystemColors.Control
        MyText19.ColoreTesto = SystemColors.ControlText
        MyText19.Enabled = False
        MyText19.ForeColor = SystemColors.Control
        MyText19.HeightMyT = 20F
        MyText19.Location = New Point(272, 31)
        MyText19.Multilinea = False
        MyText19.Name = "MyText19"
        MyText19.Ndecimali = 2
        MyText19.ReadOnlyMyT = False
        MyText19.Size = New Size(50, 20)
        MyText19.TabIndex = 252
        MyText19.Testo = "0,00"
        MyText19.WidthMyT = 50F
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.BackColor = Color.Transparent
        Label4.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label4.ForeColor = Color.Blue
        Label4.Location = New Point(246, 417)
        Label4.Name = "Label4"
        Label4.Size = New Size(18, 12)
        Label4.TabIndex = 170
        Label4.Text = "k,2"
        ' 
        ' TxtVMD1
        ' 
        TxtVMD1.BackColor = SystemColors.Control
        TxtVMD1.BorderStyle = BorderStyle.FixedSingle
        TxtVMD1.Enabled = False
        TxtVMD1.Location = New Point(50, 373)
        TxtVMD1.Name = "TxtVMD1"
        TxtVMD1.ShortcutsEnabled = False
        TxtVMD1.Size = New Size(215, 20)
        TxtVMD1.TabIndex = 169
        ' 
        ' RadioButton19
        ' 
        RadioButton19.AutoSize = True
        RadioButton19.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton19.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton19.FlatStyle = FlatStyle.Flat
        RadioButton19.Location = New Point(8, 374)
        RadioButton19.Name = "RadioButton19"
        RadioButton19.Size = New Size(45, 17)
        RadioButton19.TabIndex = 166
        RadioButton19.Text = "Altro"
        RadioButton19.UseVisualStyleBackColor = True
        ' 
        ' RadioButton18
        ' 
        RadioButton18.AutoSize = True
        RadioButton18.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton18.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton18.FlatStyle = FlatStyle.Flat
        RadioButton18.Location = New Point(8, 354)
        RadioButton18.Name = "RadioButton18"
        RadioButton18.Size = New Size(261, 17)
        RadioButton18.TabIndex = 163
        RadioButton18.Text = "Coperture speciali (impianti, eliporti, altri)  . . . . . . . ."
        RadioButton18.UseVisualStyleBackColor = True
        ' 
        ' RadioButton17
        ' 
        RadioButton17.AutoSize = True
        RadioButton17.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton17.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton17.FlatStyle = FlatStyle.Flat
        RadioButton17.Location = New Point(8, 335)
        RadioButton17.Name = "RadioButton17"
        RadioButton17.Size = New Size(255, 17)
        RadioButton17.TabIndex = 160
        RadioButton17.Text = "Coperture praticabili . . . . . . . . . . . . . . . . . . . . . . ."
        RadioButton17.UseVisualStyleBackColor = True
        ' 
        ' RadioButton16
        ' 
        RadioButton16.AutoSize = True
        RadioButton16.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton16.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton16.FlatStyle = FlatStyle.Flat
        RadioButton16.Location = New Point(8, 316)
        RadioButton16.Name = "RadioButton16"
        RadioButton16.Size = New Size(270, 17)
        RadioButton16.TabIndex = 157
        RadioButton16.Text = "Coperture e sottotetti accessibili sola manutenzione ."
        RadioButton16.UseVisualStyleBackColor = True
        ' 
        ' RadioButton15
        ' 
        RadioButton15.AutoSize = True
        RadioButton15.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton15.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton15.FlatStyle = FlatStyle.Flat
        RadioButton15.Location = New Point(8, 297)
        RadioButton15.Name = "RadioButton15"
        RadioButton15.Size = New Size(262, 17)
        RadioButton15.TabIndex = 154
        RadioButton15.Text = "Rimesse e parcheggi di automezzi P> 30 kN . . . . ."
        RadioButton15.UseVisualStyleBackColor = True
        ' 
        ' RadioButton14
        ' 
        RadioButton14.AutoSize = True
        RadioButton14.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton14.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton14.FlatStyle = FlatStyle.Flat
        RadioButton14.Location = New Point(8, 278)
        RadioButton14.Name = "RadioButton14"
        RadioButton14.Size = New Size(268, 17)
        RadioButton14.TabIndex = 151
        RadioButton14.Text = "Rimesse e parcheggi di automezzi P<= 30 kN . . . . ."
        RadioButton14.UseVisualStyleBackColor = True
        ' 
        ' RadioButton13
        ' 
        RadioButton13.AutoSize = True
        RadioButton13.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton13.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton13.FlatStyle = FlatStyle.Flat
        RadioButton13.Location = New Point(8, 259)
        RadioButton13.Name = "RadioButton13"
        RadioButton13.Size = New Size(260, 17)
        RadioButton13.TabIndex = 148
        RadioButton13.Text = "Ambienti ad uso industriale, da valutarsi  . . . . . . . ."
        RadioButton13.UseVisualStyleBackColor = True
        ' 
        ' RadioButton12
        ' 
        RadioButton12.AutoSize = True
        RadioButton12.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton12.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton12.FlatStyle = FlatStyle.Flat
        RadioButton12.Location = New Point(8, 240)
        RadioButton12.Name = "RadioButton12"
        RadioButton12.Size = New Size(268, 17)
        RadioButton12.TabIndex = 145
        RadioButton12.Text = "Biblioteche, archivi, magazzini, depositi, laboratori . ."
        RadioButton12.UseVisualStyleBackColor = True
        ' 
        ' RadioButton11
        ' 
        RadioButton11.AutoSize = True
        RadioButton11.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton11.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton11.FlatStyle = FlatStyle.Flat
        RadioButton11.Location = New Point(8, 221)
        RadioButton11.Name = "RadioButton11"
        RadioButton11.Size = New Size(261, 17)
        RadioButton11.TabIndex = 142
        RadioButton11.Text = "Centri Commerciali, mercati, Grandi Magazzini,  . . ."
        RadioButton11.UseVisualStyleBackColor = True
        ' 
        ' RadioButton10
        ' 
        RadioButton10.AutoSize = True
        RadioButton10.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton10.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton10.FlatStyle = FlatStyle.Flat
        RadioButton10.Location = New Point(8, 202)
        RadioButton10.Name = "RadioButton10"
        RadioButton10.Size = New Size(249, 17)
        RadioButton10.TabIndex = 139
        RadioButton10.Text = "Negozi . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . ."
        RadioButton10.UseVisualStyleBackColor = True
        ' 
        ' RadioButton9
        ' 
        RadioButton9.AutoSize = True
        RadioButton9.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton9.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton9.FlatStyle = FlatStyle.Flat
        RadioButton9.Location = New Point(8, 183)
        RadioButton9.Name = "RadioButton9"
        RadioButton9.Size = New Size(269, 17)
        RadioButton9.TabIndex = 136
        RadioButton9.Text = "Sale da concerto, palazzetti sport, tribune, gradinate"
        RadioButton9.UseVisualStyleBackColor = True
        ' 
        ' RadioButton8
        ' 
        RadioButton8.AutoSize = True
        RadioButton8.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton8.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton8.FlatStyle = FlatStyle.Flat
        RadioButton8.Location = New Point(8, 164)
        RadioButton8.Name = "RadioButton8"
        RadioButton8.Size = New Size(263, 17)
        RadioButton8.TabIndex = 133
        RadioButton8.Text = "Sale da Ballo, palestre, palcoscenici, . . . . . . . . . . ."
        RadioButton8.UseVisualStyleBackColor = True
        ' 
        ' RadioButton7
        ' 
        RadioButton7.AutoSize = True
        RadioButton7.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton7.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton7.FlatStyle = FlatStyle.Flat
        RadioButton7.Location = New Point(8, 145)
        RadioButton7.Name = "RadioButton7"
        RadioButton7.Size = New Size(263, 17)
        RadioButton7.TabIndex = 130
        RadioButton7.Text = "Musei, sale esposiz., alberghi, ospedali, . . . . . . . . ."
        RadioButton7.UseVisualStyleBackColor = True
        ' 
        ' RadioButton6
        ' 
        RadioButton6.AutoSize = True
        RadioButton6.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton6.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton6.FlatStyle = FlatStyle.Flat
        RadioButton6.Location = New Point(8, 126)
        RadioButton6.Name = "RadioButton6"
        RadioButton6.Size = New Size(270, 17)
        RadioButton6.TabIndex = 127
        RadioButton6.Text = "Chiese, teatri, cinema, sale conferenza, aule univ.  . "
        RadioButton6.UseVisualStyleBackColor = True
        ' 
        ' RadioButton5
        ' 
        RadioButton5.AutoSize = True
        RadioButton5.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton5.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton5.FlatStyle = FlatStyle.Flat
        RadioButton5.Location = New Point(8, 107)
        RadioButton5.Name = "RadioButton5"
        RadioButton5.Size = New Size(263, 17)
        RadioButton5.TabIndex = 124
        RadioButton5.Text = "Scuole, caffè, ristoranti, sale banchetti, lettura . . . ."
        RadioButton5.UseVisualStyleBackColor = True
        ' 
        ' RadioButton4
        ' 
        RadioButton4.AutoSize = True
        RadioButton4.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton4.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton4.FlatStyle = FlatStyle.Flat
        RadioButton4.Location = New Point(8, 88)
        RadioButton4.Name = "RadioButton4"
        RadioButton4.Size = New Size(260, 17)
        RadioButton4.TabIndex = 121
        RadioButton4.Text = "Scale comuni, balconi, ballatoi, . . . . . . . . . . . . . . ."
        RadioButton4.UseVisualStyleBackColor = True
        ' 
        ' RadioButton3
        ' 
        RadioButton3.AutoSize = True
        RadioButton3.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton3.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton3.FlatStyle = FlatStyle.Flat
        RadioButton3.Location = New Point(8, 69)
        RadioButton3.Name = "RadioButton3"
        RadioButton3.Size = New Size(251, 17)
        RadioButton3.TabIndex = 118
        RadioButton3.Text = "Uffici aperti al pubblico . . . . . . . . . . . . . . . . . . . ."
        RadioButton3.UseVisualStyleBackColor = True
        ' 
        ' RadioButton2
        ' 
        RadioButton2.AutoSize = True
        RadioButton2.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton2.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton2.FlatStyle = FlatStyle.Flat
        RadioButton2.Location = New Point(8, 50)
        RadioButton2.Name = "RadioButton2"
        RadioButton2.Size = New Size(254, 17)
        RadioButton2.TabIndex = 115
        RadioButton2.Text = "Uffici non aperti al pubblico . . . . . . . . . . . . . . . . ."
        RadioButton2.UseVisualStyleBackColor = True
        ' 
        ' RadioButton1
        ' 
        RadioButton1.AutoSize = True
        RadioButton1.FlatAppearance.BorderColor = SystemColors.Control
        RadioButton1.FlatAppearance.CheckedBackColor = SystemColors.Control
        RadioButton1.FlatStyle = FlatStyle.Flat
        RadioButton1.Location = New Point(8, 31)
        RadioButton1.Name = "RadioButton1"
        RadioButton1.Size = New Size(256, 17)
        RadioButton1.TabIndex = 112
        RadioButton1.Text = "Ambienti ad uso residenziale . . . . . . . . . . . . . . . . "
        RadioButton1.UseVisualStyleBackColor = True
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(277, 17)
        Label3.Name = "Label3"
        Label3.Size = New Size(84, 13)
        Label3.TabIndex = 111
        Label3.Text = "kN/m²           kN"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(183, 3)
        Label2.Name = "Label2"
        Label2.Size = New Size(198, 13)
        Label2.TabIndex = 110
        Label2.Text = "Carichi Verticali      Ripartiti    Concentrati"
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.BackColor = Color.Transparent
        Label1.ForeColor = Color.Blue
        Label1.Location = New Point(23, 409)
        Label1.Name = "Label1"
        Label1.Size = New Size(250, 13)
        Label1.TabIndex = 109
        Label1.Text = "Carico Variabile di Media Durata ( kN/m² )     Q      ="
        ' 
        ' TabPage4
        ' 
        TabPage4.BorderStyle = BorderStyle.FixedSingle
        TabPage4.Controls.Add(MyTextQ4)
        TabPage4.Controls.Add(MyTextQ3)
        TabPage4.Controls.Add(Label15)
        TabPage4.Controls.Add(Label16)
        TabPage4.Controls.Add(TxtCarVento)
        TabPage4.Controls.Add(CheckBox20)
        TabPage4.Controls.Add(Label13)
        TabPage4.Controls.Add(Label14)
        TabPage4.Controls.Add(TxtCarNeve)
        TabPage4.Controls.Add(CheckBox19)
        TabPage4.Controls.Add(Label12)
        TabPage4.Controls.Add(PicVento)
        TabPage4.Controls.Add(PicNeve)
        TabPage4.ImageIndex = 5
        TabPage4.Location = New Point(4, 49)
        TabPage4.Name = "TabPage4"
        TabPage4.Padding = New Padding(3)
        TabPage4.Size = New Size(382, 438)
        TabPage4.TabIndex = 3
        TabPage4.Text = "Breve Durata / Istantanei"
        TabPage4.UseVisualStyleBackColor = True
        ' 
        ' MyTextQ4
        ' 
        MyTextQ4.Align = 1
        MyTextQ4.BordoStyle = 1
        MyTextQ4.ColoreSfondo = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        MyTextQ4.ColoreTesto = Color.Blue
        MyTextQ4.Enabled = False
        MyTextQ4.ForeColor = SystemColors.Control
        MyTextQ4.HeightMyT = 20F
        MyTextQ4.Location = New Point(301, 154)
        MyTextQ4.Multilinea = False
        MyTextQ4.Name = "MyTextQ4"
        MyTextQ4.Ndecimali = 2
        MyTextQ4.ReadOnlyMyT = False
        MyTextQ4.Size = New Size(50, 20)
        MyTextQ4.TabIndex = 292
        MyTextQ4.Testo = "0,00"
        MyTextQ4.WidthMyT = 50F
        ' 
        ' MyTextQ3
        ' 
        MyTextQ3.Align = 1
        MyTextQ3.BordoStyle = 1
        MyTextQ3.ColoreSfondo = Color.FromArgb(CByte(128), CByte(255), CByte(255))
        MyTextQ3.ColoreTesto = Color.Blue
        MyTextQ3.Enabled = False
        MyTextQ3.ForeColor = SystemColors.Control
        MyTextQ3.HeightMyT = 20F
        MyTextQ3.Location = New Point(301, 67)
        MyTextQ3.Multilinea = False
        MyTextQ3.Name = "MyTextQ3"
        MyTextQ3.Ndecimali = 2
        MyTextQ3.ReadOnlyMyT = False
        MyTextQ3.Size = New Size(50, 20)
        MyTextQ3.TabIndex = 291
        MyTextQ3.Testo = "0,00"
        MyTextQ3.WidthMyT = 50F
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.BackColor = Color.Transparent
        Label15.Enabled = False
        Label15.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label15.ForeColor = Color.Blue
        Label15.Location = New Point(269, 167)
        Label15.Name = "Label15"
        Label15.Size = New Size(18, 12)
        Label15.TabIndex = 242
        Label15.Text = "k,4"
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.BackColor = Color.Transparent
        Label16.Enabled = False
        Label16.ForeColor = Color.Blue
        Label16.Location = New Point(140, 158)
        Label16.Name = "Label16"
        Label16.Size = New Size(157, 13)
        Label16.TabIndex = 241
        Label16.Text = "Carico Vento ( kN/m² )    Q      ="
        ' 
        ' TxtCarVento
        ' 
        TxtCarVento.BackColor = SystemColors.Control
        TxtCarVento.BorderStyle = BorderStyle.FixedSingle
        TxtCarVento.Enabled = False
        TxtCarVento.Location = New Point(79, 128)
        TxtCarVento.Name = "TxtCarVento"
        TxtCarVento.Size = New Size(272, 20)
        TxtCarVento.TabIndex = 240
        ' 
        ' CheckBox20
        ' 
        CheckBox20.AutoSize = True
        CheckBox20.Enabled = False
        CheckBox20.Location = New Point(8, 129)
        CheckBox20.Name = "CheckBox20"
        CheckBox20.Size = New Size(76, 17)
        CheckBox20.TabIndex = 239
        CheckBox20.Text = "Vento P  ="
        CheckBox20.UseVisualStyleBackColor = True
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.BackColor = Color.Transparent
        Label13.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label13.ForeColor = Color.Blue
        Label13.Location = New Point(271, 80)
        Label13.Name = "Label13"
        Label13.Size = New Size(18, 12)
        Label13.TabIndex = 236
        Label13.Text = "k,3"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.BackColor = Color.Transparent
        Label14.ForeColor = Color.Blue
        Label14.Location = New Point(139, 71)
        Label14.Name = "Label14"
        Label14.Size = New Size(158, 13)
        Label14.TabIndex = 235
        Label14.Text = "Carico Neve ( kN/m² )     Q      ="
        ' 
        ' TxtCarNeve
        ' 
        TxtCarNeve.BackColor = SystemColors.Control
        TxtCarNeve.BorderStyle = BorderStyle.FixedSingle
        TxtCarNeve.Enabled = False
        TxtCarNeve.Location = New Point(79, 41)
        TxtCarNeve.Name = "TxtCarNeve"
        TxtCarNeve.Size = New Size(272, 20)
        TxtCarNeve.TabIndex = 234
        ' 
        ' CheckBox19
        ' 
        CheckBox19.AutoSize = True
        CheckBox19.Location = New Point(8, 42)
        CheckBox19.Name = "CheckBox19"
        CheckBox19.Size = New Size(75, 17)
        CheckBox19.TabIndex = 233
        CheckBox19.Text = "Neve qs ="
        CheckBox19.UseVisualStyleBackColor = True
        ' 
        ' Label12
        ' 
        Label12.BackColor = Color.Transparent
        Label12.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label12.ForeColor = SystemColors.ControlDarkDark
        Label12.Location = New Point(8, 219)
        Label12.Name = "Label12"
        Label12.Size = New Size(317, 17)
        Label12.TabIndex = 232
        Label12.Text = "Vedi § 4.4.4 e Tab. 4.4.I - DM.17/01/2018"
        ' 
        ' PicVento
        ' 
        PicVento.BackgroundImage = My.Resources.Resources.Vento1
        PicVento.BackgroundImageLayout = ImageLayout.Stretch
        PicVento.BorderStyle = BorderStyle.FixedSingle
        PicVento.Enabled = False
        PicVento.Location = New Point(354, 128)
        PicVento.Name = "PicVento"
        PicVento.Size = New Size(22, 20)
        PicVento.TabIndex = 261
        PicVento.TabStop = False
        ' 
        ' PicNeve
        ' 
        PicNeve.BackColor = SystemColors.Control
        PicNeve.BackgroundImage = My.Resources.Resources.Neve
        PicNeve.BackgroundImageLayout = ImageLayout.Stretch
        PicNeve.BorderStyle = BorderStyle.FixedSingle
        PicNeve.Enabled = False
        PicNeve.Location = New Point(354, 41)
        PicNeve.Name = "PicNeve"
        PicNeve.Size = New Size(22, 20)
        PicNeve.TabIndex = 260
        PicNeve.TabStop = False
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(334, 12)
        Label5.Name = "Label5"
        Label5.Size = New Size(43, 13)
        Label5.TabIndex = 173
        Label5.Text = "kN/m²  "
        Label5.UseWaitCursor = True
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.BackColor = Color.Transparent
        Label6.ForeColor = Color.Blue
        Label6.Location = New Point(83, 408)
        Label6.Name = "Label6"
        Label6.Size = New Size(240, 13)
        Label6.TabIndex = 172
        Label6.Text = "Carico Permanente non Strutturale (kN/m²)  G    ="
        Label6.UseWaitCursor = True
        ' 
        ' ImageList1
        ' 
        ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), ImageListStreamer)
        ImageList1.TransparentColor = Color.Transparent
        ImageList1.Images.SetKeyName(0, "Neve.png")
        ImageList1.Images.SetKeyName(1, "Vento.png")
        ImageList1.Images.SetKeyName(2, "Rosso.png")
        ImageList1.Images.SetKeyName(3, "Giallo.png")
        ImageList1.Images.SetKeyName(4, "Verde.png")
        ImageList1.Images.SetKeyName(5, "vuoto.png")
        ' 
        ' Label17
        ' 
        Label17.Anchor = AnchorStyles.Right
        Label17.AutoSize = True
        Label17.BackColor = Color.Transparent
        Label17.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label17.ForeColor = Color.Blue
        Label17.Location = New Point(142, 505)
        Label17.Name = "Label17"
        Label17.Size = New Size(256, 15)
        Label17.TabIndex = 173
        Label17.Text = "Sovraccarico  Q = G +Q  +Q  +Q   = 0,00 kN/m²"
        Label17.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Panel1
        ' 
        Panel1.BorderStyle = BorderStyle.FixedSingle
        Panel1.Controls.Add(ToolStrip2)
        Panel1.Controls.Add(ToolStrip4)
        Panel1.Location = New Point(10, 527)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(381, 28)
        Panel1.TabIndex = 174
        ' 
        ' ToolStrip2
        ' 
        ToolStrip2.BackColor = SystemColors.Control
        ToolStrip2.Dock = DockStyle.Right
        ToolStrip2.GripStyle = ToolStripGripStyle.Hidden
        ToolStrip2.Items.AddRange(New ToolStripItem() {TSsave, ToolStripSeparator1, TSclose})
        ToolStrip2.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
        ToolStrip2.Location = New Point(210, 0)
        ToolStrip2.Margin = New Padding(0, 0, 3, 0)
        ToolStrip2.Name = "ToolStrip2"
        ToolStrip2.Size = New Size(169, 26)
        ToolStrip2.TabIndex = 22
        ToolStrip2.Text = "ToolStrip2"
        ' 
        ' ToolStripSeparator1
        ' 
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New Size(6, 26)
        ' 
        ' TSsave
        ' 
        TSsave.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        TSsave.Image = My.Resources.Resources.Salva
        TSsave.ImageTransparentColor = Color.Magenta
        TSsave.Name = "TSsave"
        TSsave.Size = New Size(69, 23)
        TSsave.Text = "Registra"
        ' 
        ' TSclose
        ' 
        TSclose.AutoSize = False
        TSclose.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        TSclose.Image = My.Resources.Resources.Chiudi
        TSclose.ImageTransparentColor = Color.Magenta
        TSclose.Name = "TSclose"
        TSclose.Size = New Size(60, 23)
        TSclose.Text = "Esci"
        ' 
        ' ToolStrip4
        ' 
        ToolStrip4.BackColor = SystemColors.Control
        ToolStrip4.Dock = DockStyle.Left
        ToolStrip4.GripStyle = ToolStripGripStyle.Hidden
        ToolStrip4.Items.AddRange(New ToolStripItem() {TScarNorm})
        ToolStrip4.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
        ToolStrip4.Location = New Point(0, 0)
        ToolStrip4.Name = "ToolStrip4"
        ToolStrip4.Size = New Size(26, 26)
        ToolStrip4.TabIndex = 21
        ToolStrip4.Text = "ToolStrip4"
        ' 
        ' TScarNorm
        ' 
        TScarNorm.DisplayStyle = ToolStripItemDisplayStyle.Image
        TScarNorm.Image = My.Resources.Resources.Annulla
        TScarNorm.ImageTransparentColor = Color.Magenta
        TScarNorm.Name = "TScarNorm"
        TScarNorm.Size = New Size(23, 23)
        TScarNorm.Text = "Carichi da Normativa"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.BackColor = Color.Transparent
        Label22.Font = New Font("Microsoft Sans Serif", 6F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label22.ForeColor = Color.Blue
        Label22.Location = New Point(248, 517)
        Label22.Name = "Label22"
        Label22.Size = New Size(79, 9)
        Label22.TabIndex = 178
        Label22.Text = "  2       k1       k2       k3"
        Label22.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' auxTextBox
        ' 
        auxTextBox.Location = New Point(10, 500)
        auxTextBox.Name = "auxTextBox"
        auxTextBox.Size = New Size(18, 20)
        auxTextBox.TabIndex = 179
        auxTextBox.Visible = False
        ' 
        ' FrmAnalisi
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(402, 560)
        Controls.Add(auxTextBox)
        Controls.Add(Label22)
        Controls.Add(Label17)
        Controls.Add(Panel1)
        Controls.Add(TabControl1)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "FrmAnalisi"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Analisi dei Carichi"
        TabControl1.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        TabPage1.PerformLayout()
        TabPage2.ResumeLayout(False)
        TabPage2.PerformLayout()
        TabPage3.ResumeLayout(False)
        TabPage3.PerformLayout()
        TabPage4.ResumeLayout(False)
        TabPage4.PerformLayout()
        CType(PicVento, ComponentModel.ISupportInitialize).EndInit()
        CType(PicNeve, ComponentModel.ISupportInitialize).EndInit()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        ToolStrip2.ResumeLayout(False)
        ToolStrip2.PerformLayout()
        ToolStrip4.ResumeLayout(False)
        ToolStrip4.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
