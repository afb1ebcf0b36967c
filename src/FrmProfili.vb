''' <summary>
''' Shows the profile table in an editable grid and lets the user pick one profile. On load it fills
''' the table, sizes the columns and, when opened from FrmAcc, preselects the row whose third column
''' equals FrmAcc.SiglaProf. Choosing a profile with the Seleziona button, or by double-clicking
''' while no cell is being edited, copies that row's fields into FrmAcc's text boxes and closes the
''' form. FrmChiamante must be set before the form loads, because both the preselection and the copy
''' check it.
''' </summary>
Public Class FrmProfili
    ''' <summary>
    ''' True between CellBeginEdit and CellEndEdit, so a double-click inside a cell being edited
    ''' does not pick a profile.
    ''' </summary>
    Private CelEnter As Boolean
    ''' <summary>
    ''' Only the value "FrmAcc" turns on preselection and the copy into FrmAcc.
    ''' </summary>
    Public FrmChiamante As String

    Private Sub FrmProfili_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fill has to come first, because the column setup and the row search below need
        ' loaded data.
        Me.ProfiliTableAdapter.Fill(Me.SezioniSimDataSet.Profili)
        ' Under Mono the grid opens a new row on the still empty list: it is dropped and the first
        ' profile becomes the current one.
        ProfiliBindingSource.CancelEdit()
        ProfiliBindingSource.MoveFirst()
        ProfiliDataGridView.Dock = DockStyle.Fill
        'Imposto le Width delle Colonne
        ProfiliDataGridView.Columns(0).Width = 50
        ProfiliDataGridView.Columns(1).Width = 150
        For I As Integer = 2 To ProfiliDataGridView.ColumnCount - 1
            ProfiliDataGridView.Columns(I).Width = 50
        Next
        'Seleziono il Profilo Corrispondente allo Standard selezionato su FrmAcc
        If FrmChiamante = "FrmAcc" Then
            ' An empty SiglaProf skips the search. Convert.ToString turns a null cell into an
            ' empty string, so null cells never match.
            If FrmAcc.SiglaProf <> "" Then
                For Each riga In ProfiliDataGridView.Rows
                    If Convert.ToString(riga.Cells(2).Value).Equals(FrmAcc.SiglaProf) Then
                        riga.Selected = True
                        ' Setting CurrentCell moves the binding position to the match, which the
                        ' navigator's position box then shows. Exit Sub stops at the first match.
                        ProfiliDataGridView.CurrentCell = riga.cells(0)
                        Exit Sub
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub FrmProfili_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub SelezionaProfilo()
        'Mi assicuro che l'indice sia Integer e che rientri nei limiti
        Dim I As Double = Val(BindingNavigatorPositionItem.Text) - 1
        If I < 0 Or I > SezioniSimDataSet.Profili.Count - 1 Then
            Beep()
            Exit Sub
        End If
        If FrmChiamante = "FrmAcc" Then
            ' The binding source may be sorted differently from the table, so the row is mapped
            ' back to its table index through DataRowView.Row.
            RiempiTextFrmAcc(SezioniSimDataSet.Profili.Rows.IndexOf(CType(ProfiliBindingSource(CInt(I)), DataRowView).Row))
        End If
        Me.Close()
    End Sub
    Private Sub FrmProfili_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases the table adapter when the form closes.
        ProfiliTableAdapter.Dispose()
    End Sub
    Public Sub RiempiTextFrmAcc(ByVal k As Integer)
        'Eseguo solo se sono nei limiti
        If k < 0 Or k > SezioniSimDataSet.Profili.Count - 1 Then Exit Sub
        ' Each column is read by name, so the table must contain every column named below.
        Dim riga As DataRow = SezioniSimDataSet.Profili.Rows(k)
        With FrmAcc
            .MyText23.Testo = CStr(riga.Item("Sigla"))
            .MyText13.Testo = CStr(riga.Item("Categoria"))
            .MyText12.Testo = CStr(riga.Item("Altezza"))
            .MyText11.Testo = CStr(riga.Item("Base"))
            .MyText10.Testo = CStr(riga.Item("SpesAnima"))
            .MyText14.Testo = CStr(riga.Item("SpesAli"))
            .MyText15.Testo = CStr(riga.Item("Area"))
            .MyText16.Testo = CStr(riga.Item("Massa"))
            .MyText17.Testo = CStr(riga.Item("InerziaY"))
            .MyText18.Testo = CStr(riga.Item("ModResY"))
            .MyText19.Testo = CStr(riga.Item("roY"))
            .MyText20.Testo = CStr(riga.Item("InerziaZ"))
            .MyText21.Testo = CStr(riga.Item("ModResZ"))
            .MyText22.Testo = CStr(riga.Item("roZ"))
        End With
    End Sub

    Private Sub ProfiliBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfiliBindingNavigatorSaveItem.Click
        ' Validate commits any pending cell edit, and EndEdit commits it to the data row before
        ' UpdateAll writes all changes back through the adapters.
        Me.Validate()
        Me.ProfiliBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.SezioniSimDataSet)

    End Sub

    Private Sub ProfiliDataGridView_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles ProfiliDataGridView.CellEndEdit
        ' Clearing the flag lets a double-click select again once editing ends.
        CelEnter = False
        lblInfo.Text = ""
    End Sub

    Private Sub ProfiliDataGridView_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles ProfiliDataGridView.CellBeginEdit
        Me.CelEnter = True
        lblInfo.Text = ""
        'Messaggi di Help
        Select Case ProfiliDataGridView.Columns(e.ColumnIndex).HeaderText
            Case "Altezza"
                lblInfo.Text = "Altezza: h (mm)"
            Case "Base"
                lblInfo.Text = "Base: b (mm)"
            Case "SpesAnima"
                lblInfo.Text = "Spessore Anima: tw (mm)"
            Case "SpesAli"
                lblInfo.Text = "Spessore Ali: tf (mm)"
            Case "Area"
                lblInfo.Text = "Area: A (mm²)"
            Case "Massa"
                lblInfo.Text = "PesoSpecifico: M (daN/m)"
            Case "InerziaY"
                lblInfo.Text = "Momento di Inerzia Y: Iy (cm4)"
            Case "InerziaZ"
                lblInfo.Text = "Momento di Inerzia Z: Iz (cm4)"
            Case "ModResY"
                lblInfo.Text = "Modulo  di Resistenza Y: Wy (cm3)"
            Case "ModResZ"
                lblInfo.Text = "Modulo  di Resistenza Z: Wz (cm3)"
            Case "roY"
                lblInfo.Text = "Raggio di Inerzia Y: iy (cm)"
            Case "roZ"
                lblInfo.Text = "Raggio di Inerzia Z: iz (cm)"
            Case Else
                lblInfo.Text = ProfiliDataGridView.Columns(e.ColumnIndex).HeaderText
        End Select
    End Sub
    Private Sub ProfiliDataGridView_DoubleClick(sender As Object, e As EventArgs) Handles ProfiliDataGridView.DoubleClick
        ' Double-clicking while a cell is in edit only edits and never selects.
        If CelEnter = False Then
            Seleziona_Click(sender, e)
        End If
    End Sub

    Private Sub Seleziona_Click(sender As Object, e As EventArgs) Handles Seleziona.Click
        SelezionaProfilo()
    End Sub

    Private Sub Esci_Click(sender As Object, e As EventArgs) Handles Esci.Click
        Me.Close()
    End Sub
End Class
