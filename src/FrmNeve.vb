''' <summary>
''' Computes the ground snow load qsk and the roof load qs from the chosen zone, the altitude and
''' the exposure, thermal and shape coefficients, and writes the formula lines and rounded values
''' into the form as the inputs change. On save the inputs are checked in order, the values are
''' recomputed and, depending on FrmChiamante, copied into FrmAcc or FrmCA. FrmAnalisi receives the
''' roof load in every case before the form closes.
''' </summary>
Public Class FrmNeve
    ''' <summary>
    ''' Only "FrmAcc" and "FrmCA" are matched; any other value still sends the load to FrmAnalisi
    ''' but updates neither form.
    ''' </summary>
    Public FrmChiamante As String
    ''' <summary>
    ''' While False, changes to the zone or the inputs neither recompute nor show TSsave, so the
    ''' fields can be filled without marking the form as modified.
    ''' </summary>
    Public FrmNeveAttivo As Boolean
    ''' <summary>
    ''' These hold the results of the last complete Calcola_qs; a call that exits early keeps the
    ''' old values.
    ''' </summary>
    Private qsk, qs As Single

    ''' <summary>
    ''' Carico neve al suolo qsk secondo NTC 2018 3.4.2 dalla zona e dall'altitudine as; oltre 1500 m
    ''' si assume il valore minimo, quello di 1500 m. Carico sulla copertura qs = µ·qsk·CE·Ct.
    ''' </summary>
    Public Sub Calcola_qs()
        ' q0 stays 0 when no zone is selected, and the test below treats that like a missing
        ' number.
        Dim q0, a0, ar As Single
        If RadioButton1.Checked Then
            q0 = 1.5 : a0 = 1.39 : ar = 728
        ElseIf RadioButton2.Checked Then
            q0 = 1.5 : a0 = 1.35 : ar = 602
        ElseIf RadioButton3.Checked Then
            q0 = 1.0 : a0 = 0.85 : ar = 481
        ElseIf RadioButton4.Checked Then
            q0 = 0.6 : a0 = 0.51 : ar = 481
        End If
        If q0 = 0 Or Not (IsNumeric(MyText1.Testo) And IsNumeric(MyText2.Testo) And IsNumeric(MyText3.Testo) And IsNumeric(MyText4.Testo)) Then
            MyText5.Testo = "" : MyText6.Testo = "" : TextBox1.Text = "" : TextBox2.Text = ""
            Exit Sub
        End If
        Dim h As Single = CSng(MyText1.Testo)
        If h <= 200 Then
            qsk = q0
            TextBox1.Text = "qsk = " & Format(q0, "0.00") & " kN/m²  (as <= 200 m)"
        Else
            Dim hc As Single = Math.Min(h, 1500)
            ' For zone 1 at 1000 m: (1000/728)² = 1.887, so qsk = 1.39·2.887 = 4.01 kN/m². Any
            ' altitude above 1500 is computed as 1500.
            qsk = a0 * (1 + (hc / ar) ^ 2)
            TextBox1.Text = "qsk = " & Format(a0, "0.00") & "·[1+(" & Format(hc, "0") & "/" & ar & ")²] = " & Format(qsk, "0.00") & " kN/m²"
            If h > 1500 Then TextBox1.Text &= "  (as > 1500 m: minimo per 1500 m)"
        End If
        ' Continuing the example with µ = 0.8 and CE = Ct = 1: qs = 0.8·4.01 = 3.21 kN/m².
        qs = CSng(MyText4.Testo) * qsk * CSng(MyText2.Testo) * CSng(MyText3.Testo)
        TextBox2.Text = "qs = µ·qsk·CE·Ct = " & Format(CSng(MyText4.Testo), "0.00") & "·" & Format(qsk, "0.00") & "·" &
                        Format(CSng(MyText2.Testo), "0.00") & "·" & Format(CSng(MyText3.Testo), "0.00") & " = " & Format(qs, "0.00") & " kN/m²"
        MyText5.Testo = FormatNumber(qsk, 2)
        MyText6.Testo = FormatNumber(qs, 2)
    End Sub

    Private Sub Dati_Changed(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged,
            MyText1.TestoChanged, MyText2.TestoChanged, MyText3.TestoChanged, MyText4.TestoChanged
        If FrmNeveAttivo Then
            Calcola_qs()
            TSsave.Visible = True
        End If
    End Sub

    Private Sub TSsave_Click(sender As Object, e As EventArgs) Handles TSsave.Click
        Dim ErrMsg As String = "Impossibile Procedere" & vbNewLine & vbNewLine
        Dim zona As Integer
        If RadioButton1.Checked Then zona = 1
        If RadioButton2.Checked Then zona = 2
        If RadioButton3.Checked Then zona = 3
        If RadioButton4.Checked Then zona = 4
        If zona = 0 Then
            ErrMsg &= "Selezionare la Zona"
        ElseIf Not IsNumeric(MyText1.Testo) Then
            ErrMsg &= "Inserire Altitudine con formato numerico corretto"
        ElseIf Not IsNumeric(MyText2.Testo) Then
            ErrMsg &= "Inserire Coefficiente di esposizione con formato numerico corretto"
        ElseIf Not IsNumeric(MyText3.Testo) Then
            ErrMsg &= "Inserire Coefficiente termico con formato numerico corretto"
        ElseIf Not IsNumeric(MyText4.Testo) Then
            ErrMsg &= "Inserire Coefficiente di forma con formato numerico corretto"
        Else
            ErrMsg = ""
        End If
        If ErrMsg <> "" Then
            MsgBox(ErrMsg, MsgBoxStyle.Critical, "Carico Neve")
            Exit Sub
        End If
        ' Recomputed here so qsk and qs match the inputs just checked, even if FrmNeveAttivo kept
        ' the change handler from running.
        Calcola_qs()
        If FrmChiamante = "FrmAcc" Then
            FrmAcc.Zona = zona
            FrmAcc.Hslm = MyText1.Testo
            FrmAcc.Ce = MyText2.Testo
            FrmAcc.Ct = MyText3.Testo
            FrmAcc.miu = MyText4.Testo
            FrmAcc.strQsk = TextBox1.Text
            FrmAcc.Qsk = qsk
            FrmAcc.strQs = TextBox2.Text
            FrmAcc.Q3 = qs
        End If
        If FrmChiamante = "FrmCA" Then
            FrmCA.Zona = zona
            FrmCA.Hslm = MyText1.Testo
            FrmCA.Ce = MyText2.Testo
            FrmCA.Ct = MyText3.Testo
            FrmCA.miu = MyText4.Testo
            FrmCA.strQsk = TextBox1.Text
            FrmCA.Qsk = qsk
            FrmCA.strQs = TextBox2.Text
            FrmCA.Q3 = qs
        End If
        FrmAnalisi.TxtCarNeve.Text = TextBox2.Text
        FrmAnalisi.MyTextQ3.Testo = FormatNumber(qs, 2)
        TSsave.Visible = False
        Close()
    End Sub

    Private Sub TSclose_Click(sender As Object, e As EventArgs) Handles TSclose.Click
        Close()
    End Sub

    Private Sub FrmNeve_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'la prossima apertura riparte dalle impostazioni iniziali
        Dispose()
    End Sub

End Class
