''' <summary>
''' A Windows Forms dialog for editing partial safety factors, per-category combination coefficients
''' and serviceability coefficients. On save, it writes them into the public fields of whichever
''' calling form frmChiamante names ("FrmAcc" or "FrmCA"), then makes that form recalculate. The
''' visibility of TSsave works as the unsaved-changes flag: edit handlers set it, AggiornaCoefSic
''' clears it, and FormClosing reads it to decide whether to prompt. FrmCoefSicAccAttivo is set by
''' Activated and cleared by Deactivate. It gates the TextChanged handlers, so text filled in while
''' the form is not active does not count as an edit. frmChiamante must be set before saving, or no
''' values are written.
''' </summary>
Public Class FrmCoefSic
    Dim FrmCoefSicAccAttivo As Boolean
    Dim strSql As String
    Dim MsgErr As String

    Public frmChiamante As String
    ''' <summary>
    ''' Each TextChanged handler shows the save button only while FrmCoefSicAccAttivo is true. Text
    ''' assigned while the form is not active, such as values loaded before it is shown, therefore
    ''' leaves the form looking unmodified.
    ''' </summary>
    Private Sub TxtCoefAz1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtCoefAz1.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TxtCoefAz2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtCoefAz2.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TxtCoefAz3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtCoefAz3.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub


    Private Sub TxtKt_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtKt.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TxtK1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtK1.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TxtK2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtK2.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TxtK3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtK3.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TxtK4_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtK4.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TSclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On every activation, this selects the grid row whose "Categoria" cell equals LblSelCat.Text
    ''' and makes its second cell current. An empty label means there is nothing to select.
    ''' </summary>
    Private Sub FrmCoefSicAcc_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        FrmCoefSicAccAttivo = True
        Dim IRigaSel As Int32
        If LblSelCat.Text = "" Then
            Exit Sub
        End If
        For IRigaSel = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(IRigaSel).Cells("Categoria").Value = LblSelCat.Text Then
                DataGridView1.CurrentCell = DataGridView1.Rows(IRigaSel).Cells(1)
                DataGridView1.Rows(IRigaSel).Selected = True
                ' The label is cleared only after a match, so later activations do not move the
                ' selection again. If no row matches, the label keeps its text and the search
                ' repeats on the next activation.
                LblSelCat.Text = ""
                Exit Sub
            End If
        Next IRigaSel
    End Sub

    ''' <summary>
    ''' AggiornaCoefSic hides TSsave before Me.Close runs, so FormClosing does not ask about unsaved
    ''' changes after an explicit save.
    ''' </summary>
    Private Sub TSsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSsave.Click
        ' Control.Update only repaints the grid; the pending cell edit is committed by EndEdit
        ' inside AggiornaCoefSic.
        DataGridView1.Update()
        AggiornaCoefSic()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies every value on the form into the caller chosen by frmChiamante, then invalidates that
    ''' caller's previous check result and recalculates its loads. With any other caller name, the
    ''' only effect is hiding the save button.
    ''' </summary>
    Private Sub AggiornaCoefSic()
        Dim i As Int32
        If frmChiamante = "FrmAcc" Then
            ' Each array is reset to a single element at index 0. Grid row i is then stored at
            ' index i + 1, so the arrays are 1-based; with 12 grid rows the upper bound becomes 12
            ' and index 0 stays unused.
            ReDim FrmAcc.Categ(0)
            ReDim FrmAcc.X0i(0)
            ReDim FrmAcc.X1i(0)
            ReDim FrmAcc.X2i(0)
            'Coefficienti di Sicurezza
            FrmAcc.GammaM = 1.05
            FrmAcc.GammaG1 = 0
            FrmAcc.GammaG2 = 0
            FrmAcc.GammaQ = 0
            ' The text is converted implicitly on assignment. The KeyPress handlers turn "." into
            ' ",", so values are typed with a comma, as in the defaults set by TSCoefNorm_Click.
            If IsNumeric(TxtGammaM.Text) Then FrmAcc.GammaM = TxtGammaM.Text
            If IsNumeric(TxtCoefAz1.Text) Then FrmAcc.GammaG1 = TxtCoefAz1.Text
            If IsNumeric(TxtCoefAz2.Text) Then FrmAcc.GammaG2 = TxtCoefAz2.Text
            If IsNumeric(TxtCoefAz3.Text) Then FrmAcc.GammaQ = TxtCoefAz3.Text

            ' Commits a cell still being edited, so its value is read below instead of the value
            ' it had before the edit.
            DataGridView1.EndEdit()
            'Coefficienti di Combinazione
            For i = 0 To DataGridView1.Rows.Count - 1
                ReDim Preserve FrmAcc.Categ(i + 1)
                ReDim Preserve FrmAcc.X0i(i + 1)
                ReDim Preserve FrmAcc.X1i(i + 1)
                ReDim Preserve FrmAcc.X2i(i + 1)
                FrmAcc.Categ(i + 1) = DataGridView1.Rows(i).Cells(0).Value
                ' A non-numeric or empty cell is skipped, so that entry keeps the default of the
                ' newly added array element, while Categ still receives the cell's value.
                If IsNumeric(DataGridView1.Rows(i).Cells(1).Value) Then FrmAcc.X0i(i + 1) = DataGridView1.Rows(i).Cells(1).Value
                If IsNumeric(DataGridView1.Rows(i).Cells(2).Value) Then FrmAcc.X1i(i + 1) = DataGridView1.Rows(i).Cells(2).Value
                If IsNumeric(DataGridView1.Rows(i).Cells(3).Value) Then FrmAcc.X2i(i + 1) = DataGridView1.Rows(i).Cells(3).Value
            Next i

            ' The previous check result is marked as stale before the loads are recalculated from
            ' the new coefficients. CalcolaCarichi runs before RiempiTextDaAnalisiCarichi, so the
            ' text is filled from freshly computed loads.
            FrmAcc.TSsave.Visible = True
            FrmAcc.DatiCalcAcc = False
            FrmAcc.RichTextVerifica.Text = "Verifica non Eseguita"
            FrmAcc.CalcolaCarichi()
            FrmAcc.RiempiTextDaAnalisiCarichi()

        End If
        If frmChiamante = "FrmCA" Then
            ' Same copy as in the FrmAcc branch, plus the serviceability coefficients and
            ' crack-width limits that only this caller receives.
            ReDim FrmCA.Categ(0)
            ReDim FrmCA.X0i(0)
            ReDim FrmCA.X1i(0)
            ReDim FrmCA.X2i(0)
            'Coefficienti di Sicurezza
            FrmCA.GammaM = 1.05
            FrmCA.GammaG1 = 0
            FrmCA.GammaG2 = 0
            FrmCA.GammaQ = 0
            If IsNumeric(TxtGammaM.Text) Then FrmCA.GammaM = TxtGammaM.Text
            If IsNumeric(TxtCoefAz1.Text) Then FrmCA.GammaG1 = TxtCoefAz1.Text
            If IsNumeric(TxtCoefAz2.Text) Then FrmCA.GammaG2 = TxtCoefAz2.Text
            If IsNumeric(TxtCoefAz3.Text) Then FrmCA.GammaQ = TxtCoefAz3.Text

            DataGridView1.EndEdit()
            'Coefficienti di Combinazione
            For i = 0 To DataGridView1.Rows.Count - 1
                ReDim Preserve FrmCA.Categ(i + 1)
                ReDim Preserve FrmCA.X0i(i + 1)
                ReDim Preserve FrmCA.X1i(i + 1)
                ReDim Preserve FrmCA.X2i(i + 1)
                FrmCA.Categ(i + 1) = DataGridView1.Rows(i).Cells(0).Value
                If IsNumeric(DataGridView1.Rows(i).Cells(1).Value) Then FrmCA.X0i(i + 1) = DataGridView1.Rows(i).Cells(1).Value
                If IsNumeric(DataGridView1.Rows(i).Cells(2).Value) Then FrmCA.X1i(i + 1) = DataGridView1.Rows(i).Cells(2).Value
                If IsNumeric(DataGridView1.Rows(i).Cells(3).Value) Then FrmCA.X2i(i + 1) = DataGridView1.Rows(i).Cells(3).Value
            Next i
            'Coefficienti SLE
            FrmCA.kT = 0.6
            FrmCA.k1 = 0.8
            FrmCA.k2 = 1.0
            FrmCA.k3 = 3.4
            FrmCA.k4 = 0.425
            ' The environment condition is copied without any check, even when the combo box text
            ' is empty.
            FrmCA.CondizAmb = ComboBox1.Text
            If IsNumeric(TxtKt.Text) Then FrmCA.kT = TxtKt.Text
            If IsNumeric(TxtK1.Text) Then FrmCA.k1 = TxtK1.Text
            If IsNumeric(TxtK2.Text) Then FrmCA.k2 = TxtK2.Text
            If IsNumeric(TxtK3.Text) Then FrmCA.k3 = TxtK3.Text
            If IsNumeric(TxtK4.Text) Then FrmCA.k4 = TxtK4.Text

            ' The crack-width limits have no default here. A non-numeric entry leaves the caller's
            ' previous WlimFreq or WlimQuasiP unchanged.
            If IsNumeric(TxtWlimFreq.Text) Then FrmCA.WlimFreq = TxtWlimFreq.Text
            If IsNumeric(TxtWlimQuasiP.Text) Then FrmCA.WlimQuasiP = TxtWlimQuasiP.Text

            FrmCA.TSsaveCA.Visible = True
            FrmCA.DatiCalcCA = False
            FrmCA.RichTextVerifica.Text = "Verifica non Eseguita"
            FrmCA.CalcolaCarichi()
            FrmCA.RiempiTextDaAnalisiCarichi()
        End If
        ' Clearing the flag marks the form as saved; both TSsave_Click and FormClosing depend on
        ' this.
        TSsave.Visible = False
        ' After the save flag is cleared, the caller's state is reset again and it re-evaluates
        ' its project status through ControllaStatoProgetto.
        If frmChiamante = "FrmAcc" Then
            FrmAcc.DatiCalcAcc = False
            FrmAcc.RichTextVerifica.Text = "Verifica non Eseguita"
            FrmAcc.ControllaStatoProgetto()
        End If
        If frmChiamante = "FrmCA" Then
            FrmCA.DatiCalcCA = False
            FrmCA.RichTextVerifica.Text = "Verifica non Eseguita"
            FrmCA.ControllaStatoProgetto()
        End If


    End Sub

    Private Sub FrmCoefSicAcc_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        FrmCoefSicAccAttivo = False
    End Sub

    ''' <summary>
    ''' After a Yes/No confirmation, this overwrites the safety factors and the first twelve grid
    ''' rows with the program's standard values. The serviceability coefficients and crack-width
    ''' limits are not touched.
    ''' </summary>
    Private Sub TSCoefNorm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSCoefNorm.Click
        Dim ris As String
        Dim MsgStr1 As String
        Dim Titolo As String
        MsgStr1 = "Attenzione!" & vbCrLf
        Titolo = "Coefficienti Normativi = D.M. 17/01/2018"
        ris = MsgBox(MsgStr1 & "Il comando, cancella tutti i Valori inseriti per i coefficienti su indicati, ed impone agli stessi i valori " & _
                    "previsti dal programma in funzione di quanto indicato dalla normativa vigente (D.M. 17/01/2018) alla data di creazione " & _
                    "del programma stesso." & vbCrLf & vbCrLf & _
                    "Confermi inizializzazione Coefficienti?" & vbCrLf, vbYesNo + vbCritical, Titolo)

        If ris = vbYes Then

            '**** Inizializzo Coefficienti alla Normativa
            TxtGammaM.Text = "1,05"
            TxtCoefAz1.Text = "1,3"
            TxtCoefAz2.Text = "1,5"
            TxtCoefAz3.Text = "1,5"
            DataGridView1.Update()
            ' Rows are addressed by fixed index 0 to 11, so the grid must already contain at least
            ' twelve rows, or the row access throws. Row order must match the category order used
            ' by SelezCateg.
            With DataGridView1.Rows(0)
                .Cells(0).Value = "Cat. A - Ambienti ad uso residenziale . . . . . . . . . ."
                .Cells(1).Value = "0,70"
                .Cells(2).Value = "0,50"
                .Cells(3).Value = "0,30"
            End With
            With DataGridView1.Rows(1)
                .Cells(0).Value = "Cat. B - Uffici . . . . . . . . . . . . . . . . . . . . . . . . . . . ."
                .Cells(1).Value = "0,70"
                .Cells(2).Value = "0,50"
                .Cells(3).Value = "0,30"
            End With
            With DataGridView1.Rows(2)
                .Cells(0).Value = "Cat. C - Ambienti suscettibili di affollamento . . . . ."
                .Cells(1).Value = "0,70"
                .Cells(2).Value = "0,70"
                .Cells(3).Value = "0,60"
            End With
            With DataGridView1.Rows(3)
                .Cells(0).Value = "Cat. D - Ambienti ad uso commerciale . . . . . . . . ."
                .Cells(1).Value = "0,70"
                .Cells(2).Value = "0,70"
                .Cells(3).Value = "0,60"
            End With
            With DataGridView1.Rows(4)
                .Cells(0).Value = "Cat. E - Biblioteche, archivi, magaz., amb. industr."
                .Cells(1).Value = "1,00"
                .Cells(2).Value = "0,90"
                .Cells(3).Value = "0,90"
            End With
            With DataGridView1.Rows(5)
                .Cells(0).Value = "Cat. F - Rimesse e parcheggi (autov. P<30kN)"
                .Cells(1).Value = "0,70"
                .Cells(2).Value = "0,60"
                .Cells(3).Value = "0,60"
            End With
            With DataGridView1.Rows(6)
                .Cells(0).Value = "Cat. G - Rimesse e parcheggi (autov. P>30kN)"
                .Cells(1).Value = "0,70"
                .Cells(2).Value = "0,50"
                .Cells(3).Value = "0,30"
            End With
            With DataGridView1.Rows(7)
                .Cells(0).Value = "Cat. H - Coperture accessibili sola manutenzione."
                .Cells(1).Value = "0,00"
                .Cells(2).Value = "0,00"
                .Cells(3).Value = "0,00"
            End With
            With DataGridView1.Rows(8)
                .Cells(0).Value = "Cat. I - Coperture praticabili . . . . . . . . . . . . . . . ."
                .Cells(1).Value = "0,00"
                .Cells(2).Value = "0,00"
                .Cells(3).Value = "0,00"
            End With
            With DataGridView1.Rows(9)
                .Cells(0).Value = "Cat. K - Coperture usi speciali (impianti, eliporti) . ."
                .Cells(1).Value = "0,00"
                .Cells(2).Value = "0,00"
                .Cells(3).Value = "0,00"
            End With
            With DataGridView1.Rows(10)
                .Cells(0).Value = "Neve       (a quota <= 1000 m. slm) . . . . . . . . . . ."
                .Cells(1).Value = "0,60"
                .Cells(2).Value = "0,50"
                .Cells(3).Value = "0,00"
            End With
            With DataGridView1.Rows(11)
                .Cells(0).Value = "Neve       (a quota >  1000 m. slm). . . . . . . . . . . ."
                .Cells(1).Value = "0,60"
                .Cells(2).Value = "0,50"
                .Cells(3).Value = "0,00"
            End With
            ' Nothing is saved yet; showing the button leaves the values pending until the user
            ' saves or confirms on close.
            TSsave.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Each coefficient box replaces a typed "." with ",", so the decimal separator matches the one
    ''' used in the default values.
    ''' </summary>
    Private Sub TxtCoefAz1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCoefAz1.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    Private Sub TxtCoefAz2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCoefAz2.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub


    Private Sub TxtCoefAz3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCoefAz3.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    Private Sub Txtkt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKt.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    Private Sub Txtk1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtK1.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    Private Sub Txtk2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtK2.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    Private Sub Txtk3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtK3.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    Private Sub Txtk4_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtK4.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
    End Sub

    ''' <summary>
    ''' Prompts only when TSsave is visible, meaning there are unsaved edits.
    ''' </summary>
    Private Sub FrmCoefSicAcc_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If TSsave.Visible Then
            Dim ris As String
            ' The two style values add up to the Yes/No/Cancel button set (1 + 2 = 3). The answer
            ' is therefore compared with vbYes and vbCancel, and No lets the form close without
            ' saving.
            ris = MsgBox("Attenzione!" & vbCrLf & "Le modifiche apportate ai Coefficienti non sono state salvate." & vbCrLf & vbCrLf & _
                         "Si desidera Salvare prima di uscire ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Chiudi Coefficienti di Sicurezza")
            ' Yes saves and then cancels the close only if the save button is still shown
            ' afterwards. Cancel keeps the form open with its edits.
            If ris = vbYes Then
                AggiornaCoefSic()
                If TSsave.Visible Then
                    e.Cancel = True
                    Exit Sub
                End If
            ElseIf ris = vbCancel Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' For the FrmAcc caller only, this makes FrmAcc.ComboBox2 select the same index as the clicked
    ''' grid row, so row order and combo order must match. The combo is refilled before being set,
    ''' and only when the index differs: clicking row 3 while the combo is at 3 does nothing.
    ''' </summary>
    Private Sub SelezCateg()
        Dim RigaSel As Int32
        RigaSel = DataGridView1.CurrentCell.RowIndex
        If frmChiamante = "FrmAcc" Then
            If FrmAcc.ComboBox2.SelectedIndex <> RigaSel Then
                FrmAcc.RiempiCatEdif()
                FrmAcc.ComboBox2.SelectedIndex = RigaSel
            End If
        End If

    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        SelezCateg()
    End Sub
    Private WithEvents TxtVal As DataGridViewTextBoxEditingControl

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The key handler is attached only to the editing control of columns with index above 0.
        RemoveHandler e.Control.KeyPress, AddressOf TxtVal_KeyPress
        If DataGridView1.CurrentCell.ColumnIndex > 0 Then
            AddHandler e.Control.KeyPress, AddressOf TxtVal_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Keys typed in a coefficient cell mark the form as modified even while it is inactive,
    ''' because this handler does not check FrmCoefSicAccAttivo.
    ''' </summary>
    Private Sub TxtVal_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVal.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
        TSsave.Visible = True

    End Sub

    Private Sub TxtGammaM_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtGammaM.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    ''' <summary>
    ''' Unlike the other coefficient boxes, GammaM also shows the save button on any key press, not
    ''' only through TextChanged.
    ''' </summary>
    Private Sub TxtGammaM_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtGammaM.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
        TSsave.Visible = True
    End Sub


    Private Sub TxtWlim_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtWlimFreq.TextChanged, TxtWlimQuasiP.TextChanged
        If FrmCoefSicAccAttivo Then TSsave.Visible = True
    End Sub

    Private Sub FrmCoefSic_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Shared by both crack-width boxes: swaps "." for "," and marks the form as modified on every
    ''' key press.
    ''' </summary>
    Private Sub TxtWlim_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtWlimFreq.KeyPress, TxtWlimQuasiP.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
        TSsave.Visible = True
    End Sub
End Class
