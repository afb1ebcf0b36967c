<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRel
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRel))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TSsave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSclose = New System.Windows.Forms.ToolStripButton()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.CheckPremessa = New System.Windows.Forms.CheckBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CheckGeometria = New System.Windows.Forms.CheckBox()
        Me.CheckCarichi = New System.Windows.Forms.CheckBox()
        Me.CheckSLU = New System.Windows.Forms.CheckBox()
        Me.CheckSLE = New System.Windows.Forms.CheckBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.CheckSollecitaz = New System.Windows.Forms.CheckBox()
        Me.CheckSezione = New System.Windows.Forms.CheckBox()
        Me.CheckProspetto = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 636)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(906, 32)
        Me.Panel2.TabIndex = 175
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSsave, Me.ToolStripSeparator2, Me.TSclose})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(736, 0)
        Me.ToolStrip2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(168, 30)
        Me.ToolStrip2.TabIndex = 22
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'TSsave
        '
        Me.TSsave.AutoSize = False
        Me.TSsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSsave.Image = My.Resources.Resources.Word
        Me.TSsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSsave.Name = "TSsave"
        Me.TSsave.Size = New System.Drawing.Size(90, 22)
        Me.TSsave.Text = "Salva su File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        '
        'TSclose
        '
        Me.TSclose.AutoSize = False
        Me.TSclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSclose.Image = My.Resources.Resources.Chiudi
        Me.TSclose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSclose.Name = "TSclose"
        Me.TSclose.Size = New System.Drawing.Size(60, 22)
        Me.TSclose.Text = "Esci"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.AutoWordSelection = True
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.DetectUrls = False
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(165, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ShowSelectionMargin = True
        Me.RichTextBox1.Size = New System.Drawing.Size(735, 624)
        Me.RichTextBox1.TabIndex = 176
        Me.RichTextBox1.Text = "Selezionare Paragrafi da Inserire nella Relazione"
        '
        'CheckPremessa
        '
        Me.CheckPremessa.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckPremessa.BackColor = System.Drawing.SystemColors.Control
        Me.CheckPremessa.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckPremessa.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckPremessa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckPremessa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckPremessa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckPremessa.ImageIndex = 0
        Me.CheckPremessa.ImageList = Me.ImageList1
        Me.CheckPremessa.Location = New System.Drawing.Point(6, 12)
        Me.CheckPremessa.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckPremessa.Name = "CheckPremessa"
        Me.CheckPremessa.Size = New System.Drawing.Size(151, 25)
        Me.CheckPremessa.TabIndex = 24
        Me.CheckPremessa.Text = "Premessa"
        Me.CheckPremessa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckPremessa.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Legenda.png")
        Me.ImageList1.Images.SetKeyName(1, "IconaFENRATRA.ico")
        Me.ImageList1.Images.SetKeyName(2, "Carichi.png")
        Me.ImageList1.Images.SetKeyName(3, "calcola.png")
        Me.ImageList1.Images.SetKeyName(4, "CAD.png")
        '
        'CheckGeometria
        '
        Me.CheckGeometria.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckGeometria.BackColor = System.Drawing.SystemColors.Control
        Me.CheckGeometria.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckGeometria.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckGeometria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckGeometria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckGeometria.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckGeometria.ImageIndex = 1
        Me.CheckGeometria.ImageList = Me.ImageList1
        Me.CheckGeometria.Location = New System.Drawing.Point(6, 37)
        Me.CheckGeometria.Name = "CheckGeometria"
        Me.CheckGeometria.Size = New System.Drawing.Size(151, 25)
        Me.CheckGeometria.TabIndex = 25
        Me.CheckGeometria.Text = "Geometria"
        Me.CheckGeometria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckGeometria.UseVisualStyleBackColor = False
        '
        'CheckCarichi
        '
        Me.CheckCarichi.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckCarichi.BackColor = System.Drawing.SystemColors.Control
        Me.CheckCarichi.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckCarichi.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckCarichi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckCarichi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCarichi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckCarichi.ImageIndex = 2
        Me.CheckCarichi.ImageList = Me.ImageList1
        Me.CheckCarichi.Location = New System.Drawing.Point(6, 112)
        Me.CheckCarichi.Name = "CheckCarichi"
        Me.CheckCarichi.Size = New System.Drawing.Size(151, 25)
        Me.CheckCarichi.TabIndex = 26
        Me.CheckCarichi.Text = "Carichi"
        Me.CheckCarichi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckCarichi.UseVisualStyleBackColor = False
        '
        'CheckSLU
        '
        Me.CheckSLU.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckSLU.BackColor = System.Drawing.SystemColors.Control
        Me.CheckSLU.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckSLU.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckSLU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckSLU.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSLU.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckSLU.ImageIndex = 3
        Me.CheckSLU.ImageList = Me.ImageList1
        Me.CheckSLU.Location = New System.Drawing.Point(6, 137)
        Me.CheckSLU.Name = "CheckSLU"
        Me.CheckSLU.Size = New System.Drawing.Size(151, 25)
        Me.CheckSLU.TabIndex = 27
        Me.CheckSLU.Text = "Verifiche SLU"
        Me.CheckSLU.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckSLU.UseVisualStyleBackColor = False
        '
        'CheckSLE
        '
        Me.CheckSLE.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckSLE.BackColor = System.Drawing.SystemColors.Control
        Me.CheckSLE.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckSLE.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckSLE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckSLE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSLE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckSLE.ImageIndex = 3
        Me.CheckSLE.ImageList = Me.ImageList1
        Me.CheckSLE.Location = New System.Drawing.Point(6, 187)
        Me.CheckSLE.Name = "CheckSLE"
        Me.CheckSLE.Size = New System.Drawing.Size(151, 25)
        Me.CheckSLE.TabIndex = 28
        Me.CheckSLE.Text = "Verifiche SLE"
        Me.CheckSLE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckSLE.UseVisualStyleBackColor = False
        '
        'CheckSollecitaz
        '
        Me.CheckSollecitaz.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckSollecitaz.BackColor = System.Drawing.SystemColors.Control
        Me.CheckSollecitaz.Enabled = False
        Me.CheckSollecitaz.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckSollecitaz.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckSollecitaz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckSollecitaz.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSollecitaz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckSollecitaz.ImageIndex = 4
        Me.CheckSollecitaz.ImageList = Me.ImageList1
        Me.CheckSollecitaz.Location = New System.Drawing.Point(6, 162)
        Me.CheckSollecitaz.Name = "CheckSollecitaz"
        Me.CheckSollecitaz.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.CheckSollecitaz.Size = New System.Drawing.Size(151, 25)
        Me.CheckSollecitaz.TabIndex = 177
        Me.CheckSollecitaz.Text = "Diagrammi Sollecitaz."
        Me.CheckSollecitaz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckSollecitaz.UseVisualStyleBackColor = False
        '
        'CheckSezione
        '
        Me.CheckSezione.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckSezione.BackColor = System.Drawing.SystemColors.Control
        Me.CheckSezione.Enabled = False
        Me.CheckSezione.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckSezione.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckSezione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckSezione.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSezione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckSezione.ImageIndex = 4
        Me.CheckSezione.ImageList = Me.ImageList1
        Me.CheckSezione.Location = New System.Drawing.Point(6, 62)
        Me.CheckSezione.Name = "CheckSezione"
        Me.CheckSezione.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.CheckSezione.Size = New System.Drawing.Size(151, 25)
        Me.CheckSezione.TabIndex = 178
        Me.CheckSezione.Text = "Particolare Sezione"
        Me.CheckSezione.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckSezione.UseVisualStyleBackColor = False
        '
        'CheckProspetto
        '
        Me.CheckProspetto.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckProspetto.BackColor = System.Drawing.SystemColors.Control
        Me.CheckProspetto.Enabled = False
        Me.CheckProspetto.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.CheckProspetto.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckProspetto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckProspetto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckProspetto.ImageIndex = 4
        Me.CheckProspetto.ImageList = Me.ImageList1
        Me.CheckProspetto.Location = New System.Drawing.Point(6, 87)
        Me.CheckProspetto.Name = "CheckProspetto"
        Me.CheckProspetto.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.CheckProspetto.Size = New System.Drawing.Size(151, 25)
        Me.CheckProspetto.TabIndex = 179
        Me.CheckProspetto.Text = "Particolare Prospetto"
        Me.CheckProspetto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckProspetto.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(26, 597)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "+  Seleziona Tutto"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(26, 614)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 181
        Me.Label2.Text = "-   Deseleziona Tutto"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmRel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(906, 668)
        Me.Controls.Add(Me.CheckSollecitaz)
        Me.Controls.Add(Me.CheckSezione)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckProspetto)
        Me.Controls.Add(Me.CheckSLE)
        Me.Controls.Add(Me.CheckSLU)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.CheckCarichi)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.CheckGeometria)
        Me.Controls.Add(Me.CheckPremessa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FrmRel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relazione di Calcolo"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSsave As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSclose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckSLU As System.Windows.Forms.CheckBox
    Friend WithEvents CheckCarichi As System.Windows.Forms.CheckBox
    Friend WithEvents CheckGeometria As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPremessa As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSLE As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CheckSollecitaz As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSezione As System.Windows.Forms.CheckBox
    Friend WithEvents CheckProspetto As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
