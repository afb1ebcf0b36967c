Imports System.Data.OleDb

Namespace SezioniSimDataSetTableAdapters

    '''<summary>
    '''Adattatore di una tabella del catalogo profili: SELECT, INSERT, UPDATE e DELETE sulla chiave,
    '''la prima colonna.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public MustInherit Class TabellaTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built on first use of Adapter, so constructing a subclass opens no connection.
        ''' </summary>
        Private _adapter As OleDbDataAdapter
        Private ReadOnly _tabella As String
        ''' <summary>
        ''' The first name is the key used by UPDATE and DELETE.
        ''' </summary>
        Private ReadOnly _colonne() As String

        ''' <summary>
        ''' colonne must hold at least one name, since InitAdapter reads colonne(0). The order given
        ''' here is the order of the ? parameters.
        ''' </summary>
        Protected Sub New(ByVal tabella As String, ByVal ParamArray colonne() As String)
            _tabella = tabella
            _colonne = colonne
        End Sub

        Public Property ClearBeforeFill() As Boolean = True

        Friend ReadOnly Property Adapter() As OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Private Sub InitAdapter()
            ' One connection serves all four commands; DbDataAdapter opens and closes it around
            ' Fill and Update when it finds it closed.
            Dim cnn As New OleDbConnection(My.Settings.SezioniSimConnectionString)
            Dim chiave As String = _colonne(0)
            ' For DatiDefProfili this gives "ID_Dati = ?, TipoDato = ?, NomeDato = ?".
            Dim assegna As String = String.Join(" = ?, ", _colonne) & " = ?"
            Me._adapter = New OleDbDataAdapter()
            Me._adapter.SelectCommand = New OleDbCommand("SELECT " & String.Join(", ", _colonne) & " FROM " & _tabella, cnn)
            Me._adapter.InsertCommand = Comando("INSERT INTO " & _tabella & " (" & String.Join(", ", _colonne) & ") VALUES (" & _
                                                String.Join(", ", Array.ConvertAll(_colonne, Function(c) "?")) & ")", cnn, _colonne, Nothing)
            ' The SET list includes the key itself, and the WHERE uses the row's original key
            ' value, so a row whose key was edited is still found. The parameters are all the
            ' columns in order, followed by Original_key.
            Me._adapter.UpdateCommand = Comando("UPDATE " & _tabella & " SET " & assegna & " WHERE " & chiave & " = ?", cnn, _colonne, chiave)
            ' DELETE carries only the original key parameter, the one value a deleted row still
            ' has.
            Me._adapter.DeleteCommand = Comando("DELETE FROM " & _tabella & " WHERE " & chiave & " = ?", cnn, New String() {}, chiave)
        End Sub

        Private Shared Function Comando(ByVal sql As String, ByVal cnn As OleDbConnection, ByVal colonne() As String, ByVal chiave As String) As OleDbCommand
            Dim cmd As New OleDbCommand(sql, cnn)
            For Each c As String In colonne
                ' SourceColumn lets the adapter fill each parameter from the row column of the
                ' same name, using the Current version unless set otherwise.
                cmd.Parameters.Add(New OleDbParameter(c, OleDbType.Variant, 0, c))
            Next
            If chiave IsNot Nothing Then
                cmd.Parameters.Add(New OleDbParameter("Original_" & chiave, OleDbType.Variant, 0, chiave) With {.SourceVersion = DataRowVersion.Original})
            End If
            Return cmd
        End Function

        Public Overridable Function Fill(ByVal dataTable As DataTable) As Integer
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            'Le righe lette si aggiungono una per volta, così chi è legato alla tabella le vede
            Dim letti As New DataTable
            Dim n As Integer = Me.Adapter.Fill(letti)
            For Each riga As DataRow In letti.Rows
                Dim nuova As DataRow = dataTable.NewRow()
                For Each col As DataColumn In letti.Columns
                    ' Columns are matched by name, so each column read must exist in dataTable or
                    ' the indexer throws. Extra columns in dataTable stay at their defaults.
                    nuova(col.ColumnName) = riga(col)
                Next
                dataTable.Rows.Add(nuova)
            Next
            ' Marks the copied rows Unchanged so a later Update does not insert them again. With
            ' ClearBeforeFill False it also accepts any edits already pending in the table.
            dataTable.AcceptChanges()
            Return n
        End Function

        Public Overridable Function Update(ByVal dataTable As DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overridable Function Update(ByVal dataRows() As DataRow) As Integer
            ' An empty selection returns 0 without building the adapter or opening a connection.
            If dataRows.Length = 0 Then Return 0
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class

    Partial Public Class ProfiliTableAdapter
        Inherits TabellaTableAdapter

        Public Sub New()
            ' Numero comes first, so it is the key for updates and deletes.
            MyBase.New("Profili", "Numero", "Categoria", "Sigla", "Altezza", "Base", "SpesAnima", "SpesAli", "Area", "Massa", _
                       "InerziaY", "ModResY", "roY", "InerziaZ", "ModResZ", "roZ")
        End Sub
    End Class

    Partial Public Class DatiDefProfiliTableAdapter
        Inherits TabellaTableAdapter

        Public Sub New()
            MyBase.New("DatiDefProfili", "ID_Dati", "TipoDato", "NomeDato")
        End Sub
    End Class

    '''<summary>
    '''Scrive nel catalogo le modifiche di SezioniSimDataSet, tabella per tabella, nell'ordine UpdateOrder.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder() As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate() As Boolean
        Public Property ProfiliTableAdapter() As ProfiliTableAdapter
        Public Property DatiDefProfiliTableAdapter() As DatiDefProfiliTableAdapter

        Public Overridable Function UpdateAll(ByVal dataSet As SezioniSimDataSet) As Integer
            ' The default order runs all inserts, then updates, then deletes; UpdateInsertDelete
            ' swaps the first two.
            Dim stati() As DataViewRowState = {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
            If Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete Then
                stati = {DataViewRowState.ModifiedCurrent, DataViewRowState.Added, DataViewRowState.Deleted}
            End If
            Dim result As Integer = 0
            For Each stato As DataViewRowState In stati
                ' Within each state DatiDefProfili is written before Profili, and a table whose
                ' adapter is Nothing is skipped.
                If (Not (Me.DatiDefProfiliTableAdapter) Is Nothing) Then
                    result += Me.DatiDefProfiliTableAdapter.Update(dataSet.DatiDefProfili.Select("", "", stato))
                End If
                If (Not (Me.ProfiliTableAdapter) Is Nothing) Then
                    result += Me.ProfiliTableAdapter.Update(dataSet.Profili.Select("", "", stato))
                End If
            Next
            ' The sum of rows affected over every table and state.
            Return result
        End Function
    End Class
End Namespace
