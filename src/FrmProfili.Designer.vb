<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProfili
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmProfili))
        Panel2 = New Panel()
        ProfiliDataGridView = New DataGridView()
        DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        ProfiliBindingSource = New BindingSource(components)
        SezioniSimDataSet = New SezioniSimDataSet()
        lblInfo = New Label()
        PictureBox5 = New PictureBox()
        ProfiliTableAdapter = New SezioniSimDataSetTableAdapters.ProfiliTableAdapter()
        TableAdapterManager = New SezioniSimDataSetTableAdapters.TableAdapterManager()
        ProfiliBindingNavigator = New BindingNavigator(components)
        BindingNavigatorAddNewItem = New ToolStripButton()
        BindingNavigatorCountItem = New ToolStripLabel()
        BindingNavigatorDeleteItem = New ToolStripButton()
        BindingNavigatorMoveFirstItem = New ToolStripButton()
        BindingNavigatorMovePreviousItem = New ToolStripButton()
        BindingNavigatorSeparator = New ToolStripSeparator()
        BindingNavigatorPositionItem = New ToolStripTextBox()
        BindingNavigatorSeparator1 = New ToolStripSeparator()
        BindingNavigatorMoveNextItem = New ToolStripButton()
        BindingNavigatorMoveLastItem = New ToolStripButton()
        BindingNavigatorSeparator2 = New ToolStripSeparator()
        ProfiliBindingNavigatorSaveItem = New ToolStripButton()
        Seleziona = New ToolStripButton()
        Esci = New ToolStripButton()
        Panel2.SuspendLayout()
        CType(ProfiliDataGridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(ProfiliBindingSource, ComponentModel.ISupportInitialize).BeginInit()
        CType(SezioniSimDataSet, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox5, ComponentModel.ISupportInitialize).BeginInit()
        CType(ProfiliBindingNavigator, ComponentModel.ISupportInitialize).BeginInit()
        ProfiliBindingNavigator.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel2
        ' 
        Panel2.BackColor = Color.Transparent
        Panel2.BorderStyle = BorderStyle.Fixed3D
        Panel2.Controls.Add(ProfiliDataGridView)
        Panel2.Controls.Add(lblInfo)
        Panel2.Controls.Add(PictureBox5)
        Panel2.Dock = DockStyle.Fill
        Panel2.Location = New Point(0, 25)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(904, 473)
        Panel2.TabIndex = 10
        ' 
        ' ProfiliDataGridView
        ' 
        ProfiliDataGridView.AutoGenerateColumns = False
        ProfiliDataGridView.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ProfiliDataGridView.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn1, DataGridViewTextBoxColumn2, DataGridViewTextBoxColumn3, DataGridViewTextBoxColumn4, DataGridViewTextBoxColumn5, DataGridViewTextBoxColumn6, DataGridViewTextBoxColumn7, DataGridViewTextBoxColumn8, DataGridViewTextBoxColumn9, DataGridViewTextBoxColumn10, DataGridViewTextBoxColumn11, DataGridViewTextBoxColumn12, DataGridViewTextBoxColumn13, DataGridViewTextBoxColumn14, DataGridViewTextBoxColumn15})
        ProfiliDataGridView.DataSource = ProfiliBindingSource
        ProfiliDataGridView.Dock = DockStyle.Fill
        ProfiliDataGridView.Location = New Point(0, 0)
        ProfiliDataGridView.Name = "ProfiliDataGridView"
        ProfiliDataGridView.Size = New Size(900, 447)
        ProfiliDataGridView.TabIndex = 2
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewTextBoxColumn1.DataPropertyName = "Numero"
        DataGridViewTextBoxColumn1.HeaderText = "Numero"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.DataPropertyName = "Categoria"
        DataGridViewTextBoxColumn2.HeaderText = "Categoria"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewTextBoxColumn3.DataPropertyName = "Sigla"
        DataGridViewTextBoxColumn3.HeaderText = "Sigla"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewTextBoxColumn4.DataPropertyName = "Altezza"
        DataGridViewTextBoxColumn4.HeaderText = "Altezza"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.DataPropertyName = "Base"
        DataGridViewTextBoxColumn5.HeaderText = "Base"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewTextBoxColumn6.DataPropertyName = "SpesAnima"
        DataGridViewTextBoxColumn6.HeaderText = "SpesAnima"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewTextBoxColumn7.DataPropertyName = "SpesAli"
        DataGridViewTextBoxColumn7.HeaderText = "SpesAli"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.DataPropertyName = "Area"
        DataGridViewTextBoxColumn8.HeaderText = "Area"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewTextBoxColumn9.DataPropertyName = "Massa"
        DataGridViewTextBoxColumn9.HeaderText = "Massa"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.DataPropertyName = "InerziaY"
        DataGridViewTextBoxColumn10.HeaderText = "InerziaY"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewTextBoxColumn11.DataPropertyName = "ModResY"
        DataGridViewTextBoxColumn11.HeaderText = "ModResY"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewTextBoxColumn12.DataPropertyName = "roY"
        DataGridViewTextBoxColumn12.HeaderText = "roY"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewTextBoxColumn13.DataPropertyName = "InerziaZ"
        DataGridViewTextBoxColumn13.HeaderText = "InerziaZ"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.DataPropertyName = "ModResZ"
        DataGridViewTextBoxColumn14.HeaderText = "ModResZ"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewTextBoxColumn15.DataPropertyName = "roZ"
        DataGridViewTextBoxColumn15.HeaderText = "roZ"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        ' 
        ' ProfiliBindingSource
        ' 
        ProfiliBindingSource.DataMember = "Profili"
        ProfiliBindingSource.DataSource = SezioniSimDataSet
        ' 
        ' SezioniSimDataSet
        ' 
        SezioniSimDataSet.DataSetName = "SezioniSimDataSet"
        SezioniSimDataSet.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        ' 
        ' lblInfo
        ' 
        lblInfo.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        lblInfo.AutoSize = True
        lblInfo.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        lblInfo.FlatStyle = FlatStyle.Flat
        lblInfo.ForeColor = Color.Black
        lblInfo.Location = New Point(0, 451)
        lblInfo.Name = "lblInfo"
        lblInfo.Size = New Size(10, 13)
        lblInfo.TabIndex = 1
        lblInfo.Text = "-"
        ' 
        ' PictureBox5
        ' 
        PictureBox5.BackColor = SystemColors.Highlight
        PictureBox5.Dock = DockStyle.Bottom
        PictureBox5.Image = My.Resources.Resources.BluSfumato
        PictureBox5.Location = New Point(0, 447)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New Size(900, 22)
        PictureBox5.TabIndex = 2
        PictureBox5.TabStop = False
        ' 
        ' ProfiliTableAdapter
        ' 
        ProfiliTableAdapter.ClearBeforeFill = True
        ' 
        ' TableAdapterManager
        ' 
        TableAdapterManager.BackupDataSetBeforeUpdate = False
        TableAdapterManager.DatiDefProfiliTableAdapter = Nothing
        TableAdapterManager.ProfiliTableAdapter = ProfiliTableAdapter
        TableAdapterManager.UpdateOrder = SezioniSimDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        ' 
        ' ProfiliBindingNavigator
        ' 
        ProfiliBindingNavigator.AddNewItem = BindingNavigatorAddNewItem
        ProfiliBindingNavigator.BindingSource = ProfiliBindingSource
        ProfiliBindingNavigator.CountItem = BindingNavigatorCountItem
        ProfiliBindingNavigator.DeleteItem = BindingNavigatorDeleteItem
        ProfiliBindingNavigator.Items.AddRange(New ToolStripItem() {BindingNavigatorMoveFirstItem, BindingNavigatorMovePreviousItem, BindingNavigatorSeparator, BindingNavigatorPositionItem, BindingNavigatorCountItem, BindingNavigatorSeparator1, BindingNavigatorMoveNextItem, BindingNavigatorMoveLastItem, BindingNavigatorSeparator2, BindingNavigatorAddNewItem, BindingNavigatorDeleteItem, ProfiliBindingNavigatorSaveItem, Seleziona, Esci})
        ProfiliBindingNavigator.Location = New Point(0, 0)
        ProfiliBindingNavigator.MoveFirstItem = BindingNavigatorMoveFirstItem
        ProfiliBindingNavigator.MoveLastItem = BindingNavigatorMoveLastItem
        ProfiliBindingNavigator.MoveNextItem = BindingNavigatorMoveNextItem
        ProfiliBindingNavigator.MovePreviousItem = BindingNavigatorMovePreviousItem
        ProfiliBindingNavigator.Name = "ProfiliBindingNavigator"
        ProfiliBindingNavigator.PositionItem = BindingNavigatorPositionItem
        ProfiliBindingNavigator.Size = New Size(904, 25)
        ProfiliBindingNavigator.TabIndex = 11
        ProfiliBindingNavigator.Text = "BindingNavigator1"
        ' 
        ' BindingNavigatorAddNewItem
        ' 
        BindingNavigatorAddNewItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), Image)
        BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorAddNewItem.Size = New Size(23, 22)
        BindingNavigatorAddNewItem.Text = "Aggiungi nuovo"
        ' 
        ' BindingNavigatorCountItem
        ' 
        BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        BindingNavigatorCountItem.Size = New Size(34, 22)
        BindingNavigatorCountItem.Text = "di {0}"
        BindingNavigatorCountItem.ToolTipText = "Numero totale di elementi"
        ' 
        ' BindingNavigatorDeleteItem
        ' 
        BindingNavigatorDeleteItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), Image)
        BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorDeleteItem.Size = New Size(23, 22)
        BindingNavigatorDeleteItem.Text = "Elimina"
        ' 
        ' BindingNavigatorMoveFirstItem
        ' 
        BindingNavigatorMoveFirstItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), Image)
        BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMoveFirstItem.Size = New Size(23, 22)
        BindingNavigatorMoveFirstItem.Text = "Sposta in prima posizione"
        ' 
        ' BindingNavigatorMovePreviousItem
        ' 
        BindingNavigatorMovePreviousItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), Image)
        BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMovePreviousItem.Size = New Size(23, 22)
        BindingNavigatorMovePreviousItem.Text = "Sposta indietro"
        ' 
        ' BindingNavigatorSeparator
        ' 
        BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        BindingNavigatorSeparator.Size = New Size(6, 25)
        ' 
        ' BindingNavigatorPositionItem
        ' 
        BindingNavigatorPositionItem.AccessibleName = "Posizione"
        BindingNavigatorPositionItem.AutoSize = False
        BindingNavigatorPositionItem.Font = New Font("Segoe UI", 9F)
        BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        BindingNavigatorPositionItem.Size = New Size(50, 23)
        BindingNavigatorPositionItem.Text = "0"
        BindingNavigatorPositionItem.ToolTipText = "Posizione corrente"
        ' 
        ' BindingNavigatorSeparator1
        ' 
        BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        BindingNavigatorSeparator1.Size = New Size(6, 25)
        ' 
        ' BindingNavigatorMoveNextItem
        ' 
        BindingNavigatorMoveNextItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), Image)
        BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMoveNextItem.Size = New Size(23, 22)
        BindingNavigatorMoveNextItem.Text = "Sposta avanti"
        ' 
        ' BindingNavigatorMoveLastItem
        ' 
        BindingNavigatorMoveLastItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), Image)
        BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        BindingNavigatorMoveLastItem.Size = New Size(23, 22)
        BindingNavigatorMoveLastItem.Text = "Sposta in ultima posizione"
        ' 
        ' BindingNavigatorSeparator2
        ' 
        BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        BindingNavigatorSeparator2.Size = New Size(6, 25)
        ' 
        ' ProfiliBindingNavigatorSaveItem
        ' 
        ProfiliBindingNavigatorSaveItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        ProfiliBindingNavigatorSaveItem.Image = CType(resources.GetObject("ProfiliBindingNavigatorSaveItem.Image"), Image)
        ProfiliBindingNavigatorSaveItem.Name = "ProfiliBindingNavigatorSaveItem"
        ProfiliBindingNavigatorSaveItem.Size = New Size(23, 22)
        ProfiliBindingNavigatorSaveItem.Text = "Salva dati"
        ' 
        ' Seleziona
        ' 
        Seleziona.Image = My.Resources.Resources.Apri2
        Seleziona.ImageTransparentColor = Color.Magenta
        Seleziona.Name = "Seleziona"
        Seleziona.Size = New Size(76, 22)
        Seleziona.Text = "Seleziona"
        Seleziona.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Esci
        ' 
        Esci.Image = My.Resources.Resources.Chiudi
        Esci.ImageTransparentColor = Color.Magenta
        Esci.Name = "Esci"
        Esci.Size = New Size(47, 22)
        Esci.Text = "Esci"
        Esci.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' FrmProfili
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(904, 498)
        Controls.Add(Panel2)
        Controls.Add(ProfiliBindingNavigator)
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        Name = "FrmProfili"
        StartPosition = FormStartPosition.Manual
        Text = "Database Profili"
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        CType(ProfiliDataGridView, ComponentModel.ISupportInitialize).EndInit()
        CType(ProfiliBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(SezioniSimDataSet, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox5, ComponentModel.ISupportInitialize).EndInit()
        CType(ProfiliBindingNavigator, ComponentModel.ISupportInitialize).EndInit()
        ProfiliBindingNavigator.ResumeLayout(False)
        ProfiliBindingNavigator.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblInfo As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents SpesAnimaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SpesAliDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SezioniSimDataSet As SezioniSimDataSet
    Friend WithEvents ProfiliBindingSource As BindingSource
    Friend WithEvents ProfiliTableAdapter As SezioniSimDataSetTableAdapters.ProfiliTableAdapter
    Friend WithEvents TableAdapterManager As SezioniSimDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ProfiliBindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents ProfiliBindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents ProfiliDataGridView As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents Seleziona As ToolStripButton
    Friend WithEvents Esci As ToolStripButton
End Class
