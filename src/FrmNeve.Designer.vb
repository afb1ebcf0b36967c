<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNeve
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TSsave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSclose = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MyText1 = New FENRATRA._2024.MyText()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MyText2 = New FENRATRA._2024.MyText()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyText3 = New FENRATRA._2024.MyText()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MyText4 = New FENRATRA._2024.MyText()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MyText5 = New FENRATRA._2024.MyText()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MyText6 = New FENRATRA._2024.MyText()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSsave, Me.ToolStripSeparator1, Me.TSclose})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(760, 25)
        Me.ToolStrip2.TabIndex = 0
        '
        'TSsave
        '
        Me.TSsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSsave.Image = My.Resources.Resources.Salva
        Me.TSsave.Name = "TSsave"
        Me.TSsave.Text = "Registra"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'TSclose
        '
        Me.TSclose.Image = My.Resources.Resources.Chiudi
        Me.TSclose.Name = "TSclose"
        Me.TSclose.Text = "Chiudi"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 110)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zona"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "Zona I - Alpina"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(10, 43)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "Zona I - Mediterranea"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(10, 66)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Text = "Zona II"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(10, 89)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Text = "Zona III"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Mappa_Carico_Neve_al_Suolo
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(460, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(288, 320)
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Altitudine sul livello del mare as (m)"
        '
        'MyText1
        '
        Me.MyText1.Align = 1
        Me.MyText1.BordoStyle = 1
        Me.MyText1.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText1.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText1.HeightMyT = 20.0!
        Me.MyText1.Location = New System.Drawing.Point(230, 141)
        Me.MyText1.Multilinea = False
        Me.MyText1.Name = "MyText1"
        Me.MyText1.Ndecimali = 2
        Me.MyText1.ReadOnlyMyT = False
        Me.MyText1.Size = New System.Drawing.Size(70, 20)
        Me.MyText1.Testo = ""
        Me.MyText1.WidthMyT = 70.0!
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Coefficiente di esposizione CE"
        '
        'MyText2
        '
        Me.MyText2.Align = 1
        Me.MyText2.BordoStyle = 1
        Me.MyText2.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText2.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText2.HeightMyT = 20.0!
        Me.MyText2.Location = New System.Drawing.Point(230, 167)
        Me.MyText2.Multilinea = False
        Me.MyText2.Name = "MyText2"
        Me.MyText2.Ndecimali = 2
        Me.MyText2.ReadOnlyMyT = False
        Me.MyText2.Size = New System.Drawing.Size(70, 20)
        Me.MyText2.Testo = ""
        Me.MyText2.WidthMyT = 70.0!
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Coefficiente termico Ct"
        '
        'MyText3
        '
        Me.MyText3.Align = 1
        Me.MyText3.BordoStyle = 1
        Me.MyText3.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText3.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText3.HeightMyT = 20.0!
        Me.MyText3.Location = New System.Drawing.Point(230, 193)
        Me.MyText3.Multilinea = False
        Me.MyText3.Name = "MyText3"
        Me.MyText3.Ndecimali = 2
        Me.MyText3.ReadOnlyMyT = False
        Me.MyText3.Size = New System.Drawing.Size(70, 20)
        Me.MyText3.Testo = ""
        Me.MyText3.WidthMyT = 70.0!
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Coefficiente di forma µ"
        '
        'MyText4
        '
        Me.MyText4.Align = 1
        Me.MyText4.BordoStyle = 1
        Me.MyText4.ColoreSfondo = System.Drawing.SystemColors.Window
        Me.MyText4.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText4.HeightMyT = 20.0!
        Me.MyText4.Location = New System.Drawing.Point(230, 219)
        Me.MyText4.Multilinea = False
        Me.MyText4.Name = "MyText4"
        Me.MyText4.Ndecimali = 2
        Me.MyText4.ReadOnlyMyT = False
        Me.MyText4.Size = New System.Drawing.Size(70, 20)
        Me.MyText4.Testo = ""
        Me.MyText4.WidthMyT = 70.0!
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 252)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Carico neve al suolo qsk (kN/m²)"
        '
        'MyText5
        '
        Me.MyText5.Align = 1
        Me.MyText5.BordoStyle = 1
        Me.MyText5.ColoreSfondo = System.Drawing.Color.LightGray
        Me.MyText5.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText5.HeightMyT = 20.0!
        Me.MyText5.Location = New System.Drawing.Point(230, 249)
        Me.MyText5.Multilinea = False
        Me.MyText5.Name = "MyText5"
        Me.MyText5.Ndecimali = 2
        Me.MyText5.ReadOnlyMyT = True
        Me.MyText5.Size = New System.Drawing.Size(70, 20)
        Me.MyText5.Testo = ""
        Me.MyText5.WidthMyT = 70.0!
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 272)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(430, 20)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 302)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Carico neve sulla copertura qs (kN/m²)"
        '
        'MyText6
        '
        Me.MyText6.Align = 1
        Me.MyText6.BordoStyle = 1
        Me.MyText6.ColoreSfondo = System.Drawing.Color.LightGray
        Me.MyText6.ColoreTesto = System.Drawing.SystemColors.WindowText
        Me.MyText6.HeightMyT = 20.0!
        Me.MyText6.Location = New System.Drawing.Point(230, 299)
        Me.MyText6.Multilinea = False
        Me.MyText6.Name = "MyText6"
        Me.MyText6.Ndecimali = 2
        Me.MyText6.ReadOnlyMyT = True
        Me.MyText6.Size = New System.Drawing.Size(70, 20)
        Me.MyText6.Testo = ""
        Me.MyText6.WidthMyT = 70.0!
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(12, 322)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(430, 20)
        '
        'FrmNeve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 356)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.MyText6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MyText5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MyText4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MyText3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MyText2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MyText1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNeve"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Carico Neve - NTC 2018 3.4"
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents TSsave As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TSclose As ToolStripButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents MyText1 As MyText
    Friend WithEvents Label2 As Label
    Friend WithEvents MyText2 As MyText
    Friend WithEvents Label3 As Label
    Friend WithEvents MyText3 As MyText
    Friend WithEvents Label4 As Label
    Friend WithEvents MyText4 As MyText
    Friend WithEvents Label5 As Label
    Friend WithEvents MyText5 As MyText
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents MyText6 As MyText
    Friend WithEvents TextBox2 As TextBox
End Class
