<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmComando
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmComando))
        Me.lblComando = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PicComando = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LblIntervalloTimer = New System.Windows.Forms.Label()
        CType(Me.PicComando, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblComando
        '
        Me.lblComando.AutoSize = True
        Me.lblComando.BackColor = System.Drawing.Color.Transparent
        Me.lblComando.Location = New System.Drawing.Point(15, 6)
        Me.lblComando.Name = "lblComando"
        Me.lblComando.Size = New System.Drawing.Size(117, 13)
        Me.lblComando.TabIndex = 0
        Me.lblComando.Text = "Salva Progetto in corso"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 61)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(452, 18)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PicComando
        '
        Me.PicComando.BackColor = System.Drawing.Color.Transparent
        Me.PicComando.Image = My.Resources.Resources.lavori_in_corso_immagine_animata
        Me.PicComando.Location = New System.Drawing.Point(16, 22)
        Me.PicComando.Name = "PicComando"
        Me.PicComando.Size = New System.Drawing.Size(452, 32)
        Me.PicComando.TabIndex = 2
        Me.PicComando.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'LblIntervalloTimer
        '
        Me.LblIntervalloTimer.AutoSize = True
        Me.LblIntervalloTimer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblIntervalloTimer.Location = New System.Drawing.Point(429, 6)
        Me.LblIntervalloTimer.Name = "LblIntervalloTimer"
        Me.LblIntervalloTimer.Size = New System.Drawing.Size(39, 13)
        Me.LblIntervalloTimer.TabIndex = 3
        Me.LblIntervalloTimer.Text = "Label1"
        Me.LblIntervalloTimer.Visible = False
        '
        'FrmComando
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundImage = My.Resources.Resources.AcciaioMat
        Me.ClientSize = New System.Drawing.Size(487, 85)
        Me.Controls.Add(Me.LblIntervalloTimer)
        Me.Controls.Add(Me.PicComando)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblComando)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmComando"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comando"
        CType(Me.PicComando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblComando As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents PicComando As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents LblIntervalloTimer As Label
End Class
