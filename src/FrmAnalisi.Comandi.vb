' Holds the command handlers of the load-analysis dialog, which reads from and writes back to
' whichever calling form is named in FrmChiamante ("FrmAcc" or "FrmCA"). The snow picture
' pre-fills FrmNeve from the caller and shows it modally. The reset command reloads the default
' values, and save copies every load group into the caller's fields and arrays, then asks the
' caller to recompute and redraw. The visibility of TSsave acts as the unsaved-changes flag. The
' TextChanged handlers raise that flag only after FrmAttivo has been set by the Activated event.
Partial Public Class FrmAnalisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the three Q text fields calls CalcolaQt on every edit, so an edit to any of them
    ''' recomputes the value.
    ''' </summary>
    Private Sub MyTextQ21_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQ21.TestoChanged
        CalcolaQt()
    End Sub

    Private Sub MyTextQ3_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQ3.TestoChanged
        CalcolaQt()
    End Sub

    Private Sub MyTextQ4_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQ4.TestoChanged
        CalcolaQt()
    End Sub

    ''' <summary>
    ''' Copies the caller's snow inputs into FrmNeve, then shows it modally. Zones 1 to 4 select the
    ''' matching radio button, and any other zone leaves the radio buttons as they were. The numeric
    ''' fields are formatted with two decimals, so 1.5 becomes 1.50, using the current locale's
    ''' separator.
    ''' </summary>
    Private Sub PicNeve_Click(sender As Object, e As EventArgs) Handles PicNeve.Click
        ' FrmNeve is given the same caller name this form received.
        FrmNeve.FrmChiamante = FrmChiamante
        If FrmChiamante = "FrmAcc" Then
            Select Case FrmAcc.Zona
                Case Is = 1
                    FrmNeve.RadioButton1.Checked = True
                Case Is = 2
                    FrmNeve.RadioButton2.Checked = True
                Case Is = 3
                    FrmNeve.RadioButton3.Checked = True
                Case Is = 4
                    FrmNeve.RadioButton4.Checked = True
            End Select
            FrmNeve.MyText1.Testo = FormatNumber(FrmAcc.Hslm, 2)
            FrmNeve.MyText2.Testo = FormatNumber(FrmAcc.Ce, 2)
            FrmNeve.MyText3.Testo = FormatNumber(FrmAcc.Ct, 2)
            FrmNeve.MyText4.Testo = FormatNumber(FrmAcc.miu, 2)
            ' The inputs are filled first, then FrmNeveAttivo is set, and only then is Calcola_qs
            ' run, so the computation sees the filled fields.
            FrmNeve.FrmNeveAttivo = True
            FrmNeve.Calcola_qs()
            ' When the caller already holds a stored result string, the stored strings and values
            ' overwrite what Calcola_qs just produced. FrmNeve's save button is then hidden, so
            ' the dialog opens showing no pending change.
            If FrmAcc.strQsk <> "" Then
                FrmNeve.TextBox1.Text = FrmAcc.strQsk
                FrmNeve.MyText5.Testo = FormatNumber(FrmAcc.Qsk, 2)
                FrmNeve.TextBox2.Text = FrmAcc.strQs
                FrmNeve.MyText6.Testo = FormatNumber(FrmAcc.Q3, 2)
                FrmNeve.TSsave.Visible = False
            End If
        End If

        ' Mirrors the FrmAcc branch but reads from FrmCA. FrmChiamante can equal only one name, so
        ' at most one of the two branches runs. With any other name, only FrmChiamante is passed
        ' on.
        If FrmChiamante = "FrmCA" Then
            Select Case FrmCA.Zona
                Case Is = 1
                    FrmNeve.RadioButton1.Checked = True
                Case Is = 2
                    FrmNeve.RadioButton2.Checked = True
                Case Is = 3
                    FrmNeve.RadioButton3.Checked = True
                Case Is = 4
                    FrmNeve.RadioButton4.Checked = True
            End Select
            FrmNeve.MyText1.Testo = FormatNumber(FrmCA.Hslm, 2)
            FrmNeve.MyText2.Testo = FormatNumber(FrmCA.Ce, 2)
            FrmNeve.MyText3.Testo = FormatNumber(FrmCA.Ct, 2)
            FrmNeve.MyText4.Testo = FormatNumber(FrmCA.miu, 2)
            FrmNeve.FrmNeveAttivo = True
            FrmNeve.Calcola_qs()
            If FrmCA.strQsk <> "" Then
                FrmNeve.TextBox1.Text = FrmCA.strQsk
                FrmNeve.MyText5.Testo = FormatNumber(FrmCA.Qsk, 2)
                FrmNeve.TextBox2.Text = FrmCA.strQs
                FrmNeve.MyText6.Testo = FormatNumber(FrmCA.Q3, 2)
                FrmNeve.TSsave.Visible = False
            End If
        End If
        ' ShowDialog blocks here until FrmNeve closes.
        FrmNeve.ShowDialog()
    End Sub

    Private Sub PicVento_Click(sender As Object, e As EventArgs) Handles PicVento.Click
        MsgBox("Modulo non Attivo", MsgBoxStyle.Critical, "Carico da Vento")
    End Sub

    ''' <summary>
    ''' Asks for confirmation before replacing every entered load with the program's default values.
    ''' Nothing changes unless the user answers Yes.
    ''' </summary>
    Private Sub TScarNorm_Click(sender As Object, e As EventArgs) Handles TScarNorm.Click
        Dim msg As String, stl As MsgBoxStyle, ttl As String, response As String
        msg = "Attenzione!" & vbNewLine
        msg = msg & "Il comando, cancella tutti i Valori inseriti per i carichi su indicati, ed impone agli stessi i valori previsti dal programma in funzione di quanto indicato dalla normativa vigente (D.M. 17/01/2018) alla data di creazione del programma stesso." & vbNewLine & vbNewLine &
            "Confermi inizializzazione Carichi?" & vbNewLine
        stl = vbYesNo + vbCritical : ttl = "Carichi Normativa = D.M. 17/01/2018"
        response = MsgBox(msg, stl, ttl)
        If response = vbYes Then
            ' The save button is hidden before the fill and shown after it. The reset therefore
            ' always ends as an unsaved change, whatever the TextChanged handlers did during the
            ' fill.
            TSsave.Visible = False
            RiempTextAnalisiValnorm()
            TSsave.Visible = True
            ' G2 and Q1 are recomputed only after the fields have been refilled.
            CalcolaG2()
            CalcolaQ1()
        End If
    End Sub


    ''' <summary>
    ''' Writes every value into the caller before closing. Closing the form without this command
    ''' leaves the caller untouched.
    ''' </summary>
    Private Sub TSsave_Click(sender As Object, e As EventArgs) Handles TSsave.Click
        AggiornaAnalisi()
        Me.Close()
    End Sub


    Private Sub FrmAnalisi_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The TextChanged handlers check this flag, so text set before the first activation does
        ' not show the save button.
        FrmAttivo = True
    End Sub
    ''' <summary>
    ''' Copies the dialog into the caller in a fixed order: PNS rows 1 to 13, G2, VLD rows 1 to 5,
    ''' Q1, the checked VMD row, and the snow flag. It finishes with the caller's refresh. Rows 10
    ''' to 13 take their description from the combo box and free-text boxes instead of the checkbox
    ''' label.
    ''' </summary>
    Private Sub AggiornaAnalisi()
        'stato PNS
        AggiornaPNS(1, CheckBox1.Checked, CheckBox1.Text, MyText1.Testo)
        AggiornaPNS(2, CheckBox2.Checked, CheckBox2.Text, MyText2.Testo)
        AggiornaPNS(3, CheckBox3.Checked, CheckBox3.Text, MyText3.Testo)
        AggiornaPNS(4, CheckBox4.Checked, CheckBox4.Text, MyText4.Testo)
        AggiornaPNS(5, CheckBox5.Checked, CheckBox5.Text, MyText5.Testo)
        AggiornaPNS(6, CheckBox6.Checked, CheckBox6.Text, MyText6.Testo)
        AggiornaPNS(7, CheckBox7.Checked, CheckBox7.Text, MyText7.Testo)
        AggiornaPNS(8, CheckBox8.Checked, CheckBox8.Text, MyText8.Testo)
        AggiornaPNS(9, CheckBox9.Checked, CheckBox9.Text, MyText9.Testo)
        AggiornaPNS(10, CheckBox10.Checked, ComboBox1.Text, MyText10.Testo)
        AggiornaPNS(11, CheckBox11.Checked, TxtPNS1.Text, MyText11.Testo)
        AggiornaPNS(12, CheckBox12.Checked, TxtPNS2.Text, MyText12.Testo)
        AggiornaPNS(13, CheckBox13.Checked, TxtPNS3.Text, MyText13.Testo)
        'valore G2
        If FrmChiamante = "FrmAcc" Then
            ' A non-numeric G2 is stored as 0 instead of raising an error. PNS, VLD and VMD
            ' values, by contrast, go straight through CSng.
            If IsNumeric(MyTextG2.Testo) Then
                FrmAcc.G2 = CSng(MyTextG2.Testo)
            Else
                FrmAcc.G2 = 0
            End If
        End If
        If FrmChiamante = "FrmCA" Then
            If IsNumeric(MyTextG2.Testo) Then
                FrmCA.G2 = CSng(MyTextG2.Testo)
            Else
                FrmCA.G2 = 0
            End If
        End If

        'stato VLD
        AggiornaVLD(1, CheckBox14.Checked, TxtVLD1.Text, MyText14.Testo)
        AggiornaVLD(2, CheckBox15.Checked, TxtVLD2.Text, MyText15.Testo)
        AggiornaVLD(3, CheckBox16.Checked, TxtVLD3.Text, MyText16.Testo)
        AggiornaVLD(4, CheckBox17.Checked, TxtVLD4.Text, MyText17.Testo)
        AggiornaVLD(5, CheckBox18.Checked, TxtVLD5.Text, MyText18.Testo)
        'valore Q1
        If FrmChiamante = "FrmAcc" Then
            ' Q1 follows the same rule as G2: text that is not numeric becomes 0.
            If IsNumeric(MyTextQ1.Testo) Then
                FrmAcc.Q1 = CSng(MyTextQ1.Testo)
            Else
                FrmAcc.Q1 = 0
            End If
        End If
        If FrmChiamante = "FrmCA" Then
            If IsNumeric(MyTextQ1.Testo) Then
                FrmCA.Q1 = CSng(MyTextQ1.Testo)
            Else
                FrmCA.Q1 = 0
            End If
        End If

        'stato VMD
        Dim RadioButtonVMD As RadioButton
        ' Only radio buttons placed directly on TabPage3 are scanned. Row n maps to MyText(18+n)
        ' and MyText(37+n); for example, RadioButton5 writes MyText23 and MyText42. Row 19 takes
        ' its description from TxtVMD1. If no button is checked, the caller's VMD values stay as
        ' they were.
        For Each RadioButtonVMD In TabPage3.Controls.OfType(Of RadioButton)()
            If RadioButtonVMD.Checked Then
                Select Case RadioButtonVMD.Name
                    Case Is = "RadioButton1"
                        AggiornaVMD(RadioButtonVMD.Text, MyText19.Testo, MyText38.Testo)
                    Case Is = "RadioButton2"
                        AggiornaVMD(RadioButtonVMD.Text, MyText20.Testo, MyText39.Testo)
                    Case Is = "RadioButton3"
                        AggiornaVMD(RadioButtonVMD.Text, MyText21.Testo, MyText40.Testo)
                    Case Is = "RadioButton4"
                        AggiornaVMD(RadioButtonVMD.Text, MyText22.Testo, MyText41.Testo)
                    Case Is = "RadioButton5"
                        AggiornaVMD(RadioButtonVMD.Text, MyText23.Testo, MyText42.Testo)
                    Case Is = "RadioButton6"
                        AggiornaVMD(RadioButtonVMD.Text, MyText24.Testo, MyText43.Testo)
                    Case Is = "RadioButton7"
                        AggiornaVMD(RadioButtonVMD.Text, MyText25.Testo, MyText44.Testo)
                    Case Is = "RadioButton8"
                        AggiornaVMD(RadioButtonVMD.Text, MyText26.Testo, MyText45.Testo)
                    Case Is = "RadioButton9"
                        AggiornaVMD(RadioButtonVMD.Text, MyText27.Testo, MyText46.Testo)
                    Case Is = "RadioButton10"
                        AggiornaVMD(RadioButtonVMD.Text, MyText28.Testo, MyText47.Testo)
                    Case Is = "RadioButton11"
                        AggiornaVMD(RadioButtonVMD.Text, MyText29.Testo, MyText48.Testo)
                    Case Is = "RadioButton12"
                        AggiornaVMD(RadioButtonVMD.Text, MyText30.Testo, MyText49.Testo)
                    Case Is = "RadioButton13"
                        AggiornaVMD(RadioButtonVMD.Text, MyText31.Testo, MyText50.Testo)
                    Case Is = "RadioButton14"
                        AggiornaVMD(RadioButtonVMD.Text, MyText32.Testo, MyText51.Testo)
                    Case Is = "RadioButton15"
                        AggiornaVMD(RadioButtonVMD.Text, MyText33.Testo, MyText52.Testo)
                    Case Is = "RadioButton16"
                        AggiornaVMD(RadioButtonVMD.Text, MyText34.Testo, MyText53.Testo)
                    Case Is = "RadioButton17"
                        AggiornaVMD(RadioButtonVMD.Text, MyText35.Testo, MyText54.Testo)
                    Case Is = "RadioButton18"
                        AggiornaVMD(RadioButtonVMD.Text, MyText36.Testo, MyText55.Testo)
                    Case Is = "RadioButton19"
                        AggiornaVMD(TxtVMD1.Text, MyText37.Testo, MyText56.Testo)
                End Select
            End If
        Next
        ' Unchecking CheckBox19 clears both the snow flag and Q3. Checking it keeps whatever Q3
        ' the caller already holds.
        If FrmChiamante = "FrmAcc" Then
            If CheckBox19.Checked Then
                FrmAcc.CarNeve = 1
            Else
                FrmAcc.CarNeve = 0
                FrmAcc.Q3 = 0
            End If
        End If
        If FrmChiamante = "FrmCA" Then
            If CheckBox19.Checked Then
                FrmCA.CarNeve = 1
            Else
                FrmCA.CarNeve = 0
                FrmCA.Q3 = 0
            End If
        End If
        ' After the values are written, the caller's save button is shown and its calculation flag
        ' is cleared. Its verification text is reset, and then loads are computed, fields
        ' refilled, project state checked and the drawing redone, in that order.
        If FrmChiamante = "FrmAcc" Then
            FrmAcc.TSsave.Visible = True
            FrmAcc.DatiCalcAcc = False
            FrmAcc.RichTextVerifica.Text = "Verifica non Eseguita"
            FrmAcc.CalcolaCarichi()
            FrmAcc.RiempiTextDaAnalisiCarichi()
            FrmAcc.ControllaStatoProgetto()
            FrmAcc.DisegnaBalcone()
        End If

        If FrmChiamante = "FrmCA" Then
            FrmCA.TSsaveCA.Visible = True
            FrmCA.DatiCalcCA = False
            FrmCA.RichTextVerifica.Text = "Verifica non Eseguita"
            FrmCA.CalcolaCarichi()
            FrmCA.RiempiTextDaAnalisiCarichi()
            FrmCA.ControllaStatoProgetto()
            FrmCA.DisegnaBalcone()
        End If
        ' Once the values are stored in the caller, nothing is pending here, so the save button is
        ' hidden.
        TSsave.Visible = False
    End Sub
    ''' <summary>
    ''' Writes row k of the caller's descrPNS and PNS arrays. An unchecked row is cleared to an
    ''' empty description and 0, so a value deselected in the dialog does not survive in the caller.
    ''' The value is converted with CSng only when the row is checked, so non-numeric text in an
    ''' unchecked row is ignored.
    ''' </summary>
    Private Sub AggiornaPNS(k As Integer, selez As Boolean, descr As String, val As String)
        If FrmChiamante = "FrmAcc" Then
            If selez = True Then
                FrmAcc.descrPNS(k) = descr
                FrmAcc.PNS(k) = CSng(val)
            Else
                FrmAcc.descrPNS(k) = ""
                FrmAcc.PNS(k) = 0
            End If
        End If
        If FrmChiamante = "FrmCA" Then
            If selez = True Then
                FrmCA.descrPNS(k) = descr
                FrmCA.PNS(k) = CSng(val)
            Else
                FrmCA.descrPNS(k) = ""
                FrmCA.PNS(k) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rule as AggiornaPNS, applied to the caller's descrVLD and VLD arrays. Here k runs from
    ''' 1 to 5.
    ''' </summary>
    Private Sub AggiornaVLD(k As Integer, selez As Boolean, descr As String, val As String)
        If FrmChiamante = "FrmAcc" Then
            If selez = True Then
                FrmAcc.descrVLD(k) = descr
                FrmAcc.VLD(k) = CSng(val)
            Else
                FrmAcc.descrVLD(k) = ""
                FrmAcc.VLD(k) = 0
            End If
        End If
        If FrmChiamante = "FrmCA" Then
            If selez = True Then
                FrmCA.descrVLD(k) = descr
                FrmCA.VLD(k) = CSng(val)
            Else
                FrmCA.descrVLD(k) = ""
                FrmCA.VLD(k) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' VMD has a single slot, with no checkbox. Each call overwrites descrVMD, Q21 and Q22, and
    ''' always converts both values with CSng.
    ''' </summary>
    Private Sub AggiornaVMD(descr As String, val1 As String, val2 As String)
        If FrmChiamante = "FrmAcc" Then
            FrmAcc.descrVMD = descr
            FrmAcc.Q21 = CSng(val1)
            FrmAcc.Q22 = CSng(val2)
        End If
        If FrmChiamante = "FrmCA" Then
            FrmCA.descrVMD = descr
            FrmCA.Q21 = CSng(val1)
            FrmCA.Q22 = CSng(val2)
        End If
    End Sub

    ''' <summary>
    ''' Shows the save button once the form has been activated. Each TextChanged handler below
    ''' follows the same rule.
    ''' </summary>
    Private Sub TxtCarNeve_TextChanged(sender As Object, e As EventArgs) Handles TxtCarNeve.TextChanged
        If FrmAttivo Then TSsave.Visible = True
    End Sub


    Private Sub TxtVMD1_TextChanged(sender As Object, e As EventArgs) Handles TxtVMD1.TextChanged
        If FrmAttivo Then TSsave.Visible = True
    End Sub

    Private Sub TxtVLD1_TextChanged(sender As Object, e As EventArgs) Handles TxtVLD1.TextChanged
        If FrmAttivo Then TSsave.Visible = True
    End Sub
    Private Sub TxtVLD2_TextChanged(sender As Object, e As EventArgs) Handles TxtVLD2.TextChanged
        If FrmAttivo Then TSsave.Visible = True
    End Sub
    Private Sub TxtVLD3_TextChanged(sender As Object, e As EventArgs) Handles TxtVLD3.TextChanged
        If FrmAttivo Then TSsave.Visible = True
    End Sub
    Private Sub TxtVLD4_TextChanged(sender As Object, e As EventArgs) Handles TxtVLD4.TextChanged
        If FrmAttivo Then TSsave.Visible = True
    End Sub
    Private Sub TxtVLD5_TextChanged(sender As Object, e As EventArgs) Handles TxtVLD5.TextChanged
        If FrmAttivo Then TSsave.Visible = True
    End Sub

End Class
