''' <summary>
''' Lets the user choose which paragraphs of a calculation report to include, and shows the rebuilt
''' report in RichTextBox1. Every checkbox change goes through SelezionaParagrafi, which copies the
''' eight choices into the shared stamp array and, when FrmChiamante is "FrmAcc", asks
''' FrmAcc.CreaRelBalcAcc to rebuild the text. The handler then searches for that paragraph's
''' heading. Sezione and Prospetto can be picked only while Geometria is checked, and Sollecitaz
''' only while SLU is. Label1 and Label2 set or clear every box under the SelCheckAll guard, so the
''' report is rebuilt once instead of once per box.
''' </summary>
Public Class FrmRel
    Public FrmChiamante As String
    ''' <summary>
    ''' True only while Label1 or Label2 changes several boxes at once, so each CheckedChanged event
    ''' returns without rebuilding the report.
    ''' </summary>
    Dim SelCheckAll As Boolean

    Private Sub FrmRelAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stays False unless the caller is "FrmAcc", so for any other caller the SLU and SLE
        ' paragraphs are cleared and locked.
        Dim DatiCalcAcc As Boolean
        If FrmChiamante = "FrmAcc" Then DatiCalcAcc = FrmAcc.DatiCalcAcc
        If DatiCalcAcc = False Then
            ' Both boxes are unchecked before being disabled, so their stamp flags are False
            ' before the first rebuild.
            CheckSLU.Checked = False : CheckSLU.Enabled = False
            CheckSLE.Checked = False : CheckSLE.Enabled = False
        Else
            CheckSLU.Enabled = True
            CheckSLE.Enabled = True
        End If
        ' Builds the first version of the report from the current checkbox states.
        SelezionaParagrafi()
    End Sub

    Sub SelezionaParagrafi()
        If SelCheckAll = True Then Exit Sub
        ' stamp indices 1 to 8 follow the order of the checkboxes below.
        stamp(1) = CheckPremessa.Checked
        stamp(2) = CheckGeometria.Checked
        stamp(3) = CheckCarichi.Checked
        stamp(4) = CheckSLU.Checked
        stamp(5) = CheckSLE.Checked
        stamp(6) = CheckSezione.Checked
        stamp(7) = CheckProspetto.Checked
        stamp(8) = CheckSollecitaz.Checked

        ' Called after all eight flags are stored, so the rebuild reads the current selection.
        If FrmChiamante = "FrmAcc" Then FrmAcc.CreaRelBalcAcc()

        ' If nothing was produced, for example with every box cleared, a prompt is shown instead
        ' of an empty box.
        If Len(RichTextBox1.Text) <= 0 Then
            RichTextBox1.Text = "Selezionare Paragrafi da Inserire nella Relazione"
        End If
    End Sub

    Private Sub TSclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSclose.Click
        Me.Close()
    End Sub

    Private Sub CheckPremessa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPremessa.CheckedChanged
        SelezionaParagrafi()
        If CheckPremessa.Checked = True Then
            ' After the rebuild, Find selects the first "Premessa" in the new text, so the user
            ' lands on that paragraph.
            RichTextBox1.SelectionStart = 0
            RichTextBox1.Find("Premessa")
        End If
    End Sub

    Private Sub CheckGeometria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckGeometria.CheckedChanged
        ' Gray marks the child boxes as unavailable. The light blue set in the Else branch is
        ' their normal checked color.
        If CheckGeometria.Checked = False Then
            CheckSezione.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
            CheckProspetto.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Else
            CheckSezione.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
            CheckProspetto.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        End If
        ' The children are enabled or disabled but never unchecked here.
        CheckSezione.Enabled = CheckGeometria.Checked
        CheckProspetto.Enabled = CheckGeometria.Checked

        SelezionaParagrafi()
        If CheckGeometria.Checked = True Then
            RichTextBox1.SelectionStart = 0
            RichTextBox1.Find("Caratteristiche Geometriche")
        End If
    End Sub

    Private Sub CheckCarichi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckCarichi.CheckedChanged
        SelezionaParagrafi()
        If CheckCarichi.Checked = True Then
            RichTextBox1.SelectionStart = 0
            RichTextBox1.Find("Analisi dei Carichi")
        End If
    End Sub

    Private Sub CheckSLU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSLU.CheckedChanged
        If CheckSLU.Checked = False Then
            CheckSollecitaz.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Else
            CheckSollecitaz.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        End If
        ' Sollecitaz depends on SLU in the same way that Sezione and Prospetto depend on
        ' Geometria.
        CheckSollecitaz.Enabled = CheckSLU.Checked

        SelezionaParagrafi()
        If CheckSLU.Checked = True Then
            RichTextBox1.SelectionStart = 0
            RichTextBox1.Find("Verifiche s.l.u.")
        End If
    End Sub

    Private Sub CheckSLE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSLE.CheckedChanged
        SelezionaParagrafi()
        If CheckSLE.Checked = True Then
            RichTextBox1.SelectionStart = 0
            RichTextBox1.Find("Verifiche s.l.e.")
        End If
    End Sub

    Private Sub TSsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSsave.Click
        Dim sPath As String = NomeProgetto
        ' Drops the extension to suggest a name. "Progetto.bal" becomes "Progetto", and "a.b.dat"
        ' becomes "a.b" because InStrRev finds the last dot. Names of four characters or fewer are
        ' used unchanged.
        If Len(NomeProgetto) > 4 Then
            If InStrRev(NomeProgetto, ".") > 0 Then sPath = Mid(NomeProgetto, 1, InStrRev(NomeProgetto, ".") - 1)
        End If
        SaveFileDialog1.Filter = "Documento Word (*.DOC)|*.DOC|Rich Text Format (*.RTF)|*.RTF|Tutti i file (*.*)|*.*"
        SaveFileDialog1.Title = "Crea File / Relazione di Calcolo"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.FileName = sPath
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                sPath = SaveFileDialog1.FileName
                ' Writes Rich Text whichever filter or extension the user picked, including .DOC.
                RichTextBox1.SaveFile(sPath, System.Windows.Forms.RichTextBoxStreamType.RichText)

                ' Opens the saved file with the program associated with its extension.
                Process.Start(sPath)
            Catch
                MsgBox("Errore nel Salvataggio del File:" & ControlChars.NewLine & sPath & _
                       ControlChars.NewLine & ControlChars.NewLine & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Salva File")
            End Try
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        SelCheckAll = True
        CheckPremessa.Checked = True
        CheckGeometria.Checked = True
        ' By this point, checking Geometria has already run its handler, which enables these
        ' boxes.
        If CheckSezione.Enabled = True Then CheckSezione.Checked = CheckGeometria.Checked
        If CheckProspetto.Enabled = True Then CheckProspetto.Checked = CheckGeometria.Checked
        CheckCarichi.Checked = True
        ' SLU and SLE are checked only if enabled, that is, only when calculation data exists.
        ' Sollecitaz then follows SLU.
        If CheckSLU.Enabled = True Then CheckSLU.Checked = True
        If CheckSollecitaz.Enabled = True Then CheckSollecitaz.Checked = CheckSLU.Checked
        If CheckSLE.Enabled = True Then CheckSLE.Checked = True
        SelCheckAll = False
        ' SelCheckAll is cleared first, otherwise this single rebuild would also exit early.
        SelezionaParagrafi()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        SelCheckAll = True
        ' Clears all eight boxes with rebuilds suppressed, then rebuilds the report once.
        CheckPremessa.Checked = False
        CheckSezione.Checked = False
        CheckProspetto.Checked = False
        CheckGeometria.Checked = False
        CheckCarichi.Checked = False
        CheckSollecitaz.Checked = False
        CheckSLU.Checked = False
        CheckSLE.Checked = False
        SelCheckAll = False
        SelezionaParagrafi()
    End Sub

    Private Sub CheckSezione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSezione.CheckedChanged
        SelezionaParagrafi()
    End Sub

    Private Sub CheckProspetto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckProspetto.CheckedChanged
        SelezionaParagrafi()
    End Sub

    Private Sub CheckSollecitaz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSollecitaz.CheckedChanged
        SelezionaParagrafi()
    End Sub

    Private Sub FrmRel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Escape closes the form, the same as the TSclose button.
        If e.KeyChar = Chr(Keys.Escape) Then Me.Close()
    End Sub

End Class
