' Edits a reinforced-concrete project through its toolbar buttons, each of which opens a modal
' dialog. Before showing a dialog, each handler loads it from the shared project values in
' ModFENRATRA. Most handlers also set FrmCA to this form first. After the dialog closes, the
' handler refreshes this form's labels or calls ControllaStatoProgetto. The closing handler uses
' the visibility of TSsaveCA as the unsaved-changes flag and asks whether to save before the form
' goes away.
Imports FENRATRA._2024.ModFENRATRA

Partial Public Class FrmBalcCA
    Inherits Form

    Private Sub FrmBalcCA_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Dim Risp As String
        ' The prompt appears only while unsaved changes exist. It is skipped when the MDI parent
        ' itself is closing.
        If TSsaveCA.Visible = True And e.CloseReason <> CloseReason.MdiFormClosing Then
            Beep()
            ' OkCancel (1) plus AbortRetryIgnore (2) adds up to 3, which is the Yes/No/Cancel
            ' button set, so the answer is Yes, No or Cancel. The result is held as text, and VB
            ' converts it back to a number for the comparisons below.
            Risp = MsgBox("Attenzione!" & vbCrLf _
                          & "Le modifiche apportate al Progetto:" & vbCrLf _
                          & NomeFileBalcCa & vbCrLf _
                          & "non sono state salvate." & vbCrLf _
                          & vbCrLf _
                          & "Si desidera Salvare il File/Progetto prima di uscire ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question,
                          "Chiudi Progetto")
            If Risp = vbYes Then
                SaveProg()
                ' If the save did not clear the unsaved state, TSsaveCA is still shown, so the
                ' close is cancelled rather than losing changes.
                If TSsaveCA.Visible = True Then e.Cancel = True : Exit Sub
            ElseIf Risp = vbCancel Then
                ' Cancel keeps the form open and puts -1 in the MDI parent's EventoFrmChild. A No
                ' answer falls through and the form closes without saving.
                e.Cancel = True
                MdiFrmAvvio.EventoFrmChild = -1
                Exit Sub
            End If
        End If
    End Sub

    Private Sub TSmateriali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSmateriali.Click
        ' Sets the shared FrmCA reference to this form before the materials dialog opens.
        FrmCA = Me

        With FrmMatCa
            .ComboBox1.Text = ClasseCls
            .MyText1.Testo = Rck
            .MyText2.Testo = Fck
            .MyText3.Testo = gammaC
            .MyText4.Testo = alfaCC
            .MyText5.Testo = Fcm
            .MyText6.Testo = Fctm
            .MyText7.Testo = Fctk05
            .MyText8.Testo = Fctk95
            .MyText9.Testo = Ec
            .MyText10.Testo = eps_c2
            .MyText11.Testo = eps_cu
            .MyText12.Testo = Fcd
            .MyText13.Testo = Fctd

            .ComboBox2.Text = ClasseAcciaio
            .MyText14.Testo = Fyk
            .MyText15.Testo = gammaS
            .MyText16.Testo = Es
            .MyText17.Testo = eps_yd
            .MyText18.Testo = eps_ud
            .MyText19.Testo = Fyd
            .TextBox1.Text = minDFer
            .TextBox2.Text = maxDFer
            .TextBox3.Text = minNFer
            ' CalcolaNferMax runs after TextBox1 to TextBox3 hold the minimum and maximum bar
            ' diameter and the minimum bar count, so it sees the project values.
            .CalcolaNferMax()
            .TextBox5.Text = minFRip
            .TextBox6.Text = maxFRip
            .TextBox7.Text = minPRip
            .TextBox8.Text = maxPRip
            .MyText20.Testo = Coprif
            .CheckBox1.Checked = controllaDuttilità
            ' The two proportion settings come from user settings rather than the project and are
            ' shown with two decimals.
            .MyText21.Testo = Format(My.Settings.pPropCA, "0.00")
            .MyText22.Testo = Format(My.Settings.pPropPign, "0.00")

            ' Hiding the dialog's own save button makes it start in the unchanged state.
            .TSsave.Visible = False
            .ShowDialog()
        End With

        ' The labels reread ClasseCls and ClasseAcciaio after the dialog closes, so they show any
        ' class chosen in it.
        Label6.Text = "Calcestruzzo Classe " & ClasseCls
        Label7.Text = "Acciaio Classe " & ClasseAcciaio
    End Sub

    Private Sub TSCoefSic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TScoefSic.Click
        FrmCA = Me
        With FrmCoefSic
            .frmChiamante = "FrmCA"
            .TxtGammaM.Text = GammaM
            .TxtCoefAz1.Text = GammaG1
            .TxtCoefAz2.Text = GammaG2
            .TxtCoefAz3.Text = GammaQ
            ' The category arrays are used from index 1, and slot 0 is skipped. For example, with
            ' UBound(Categ) = 5, the loop adds five rows taken from indices 1 to 5.
            For i As Integer = 0 To UBound(Categ) - 1
                .DataGridView1.Rows.Add(Categ(i + 1), X0i(i + 1), X1i(i + 1), X2i(i + 1))
            Next
            .LblSelCat.Text = ComboBox2.Text
            ' The exposure and crack-width fields are enabled and whitened for every call from
            ' this form before their values are filled in.
            .ComboBox1.Enabled = True : .TxtKt.Enabled = True : .TxtK1.Enabled = True : .TxtK2.Enabled = True : .TxtK3.Enabled = True : .TxtK4.Enabled = True : .TxtWlimFreq.Enabled = True : .TxtWlimQuasiP.Enabled = True
            .TxtKt.BackColor = Color.White : .TxtK1.BackColor = Color.White : .TxtK2.BackColor = Color.White : .TxtK3.BackColor = Color.White : .TxtK4.BackColor = Color.White : .TxtWlimFreq.BackColor = Color.White : .TxtWlimQuasiP.BackColor = Color.White
            .ComboBox1.Text = CondizAmb
            .TxtKt.Text = kT : .TxtK1.Text = k1 : .TxtK2.Text = k2 : .TxtK3.Text = k3 : .TxtK4.Text = k4 : .TxtWlimFreq.Text = WlimFreq : .TxtWlimQuasiP.Text = WlimQuasiP
            .TSsave.Visible = False
            .ShowDialog()
            ' Disposing the default instance means the next opening builds a fresh form. Without
            ' this, Rows.Add would stack the category rows on top of the old ones.
            .Dispose()
        End With
        ' Rechecks the project state, since the dialog may have changed the coefficients.
        ControllaStatoProgetto()
    End Sub

    Private Sub TSCarichi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TScarichi.Click
        FrmCA = Me

        FrmAnalisi.FrmChiamante = "FrmCA"
        ' The normative values are filled before the project values, which then tick and fill the
        ' load entries on top of them.
        Call RiempTextAnalisiValnorm()
        Call RiempTextAnalisiValProg()
        FrmAnalisi.ShowDialog()
        FrmAnalisi.Dispose()
        ControllaStatoProgetto()
    End Sub
    Private Sub RiempTextAnalisiValProg()
        With FrmAnalisi

            ' Only loads greater than zero are restored. A zero or negative PNS(i) leaves that
            ' checkbox and value box as the form built them.
            For i As Integer = 1 To 13
                'RIEMP NELLA TABPAGE 1
                If PNS(i) > 0 Then
                    For Each CheckBox As CheckBox In .TabPage1.Controls.OfType(Of CheckBox)
                        ' Str gives a positive number a leading space, so Trim is needed to build
                        ' names such as "CheckBox3".
                        If CheckBox.Name = "CheckBox" & Trim(Str(i)) Then
                            CheckBox.Checked = True
                            ' Entries 10 to 13 keep their description in a combo box or a
                            ' free-text box. The others show it as the checkbox caption.
                            If i = 10 Then
                                .ComboBox1.Text = descrPNS(i)
                            ElseIf i = 11 Then
                                .TxtPNS1.Text = descrPNS(i)
                            ElseIf i = 12 Then
                                .TxtPNS2.Text = descrPNS(i)
                            ElseIf i = 13 Then
                                .TxtPNS3.Text = descrPNS(i)
                            Else
                                CheckBox.Text = descrPNS(i)
                            End If
                            Exit For
                        End If
                    Next
                    For Each MyText As MyText In .TabPage1.Controls.OfType(Of MyText)
                        If MyText.Name = "MyText" & Trim(Str(i)) Then
                            MyText.Testo = (FormatNumber(PNS(i), 2))
                            Exit For
                        End If

                    Next
                End If
            Next
            ' G2 is written whether or not any single entry was restored.
            .MyTextG2.Testo = (FormatNumber(G2, 2))


            'RIEMP NELLA TAB PAGE 2
            For i As Integer = 1 To 5
                ' Each of the five VLD slots pairs with a fixed checkbox, description box and
                ' value box: slot 1 with CheckBox14, TxtVLD1 and MyText14, up to slot 5 with
                ' CheckBox18, TxtVLD5 and MyText18.
                If VLD(i) > 0 Then
                    If i = 1 Then
                        .CaricaVLD(.CheckBox14, .TxtVLD1, descrVLD(i), .MyText14, VLD(i))
                    ElseIf i = 2 Then
                        .CaricaVLD(.CheckBox15, .TxtVLD2, descrVLD(i), .MyText15, VLD(i))
                    ElseIf i = 3 Then
                        .CaricaVLD(.CheckBox16, .TxtVLD3, descrVLD(i), .MyText16, VLD(i))
                    ElseIf i = 4 Then
                        .CaricaVLD(.CheckBox17, .TxtVLD4, descrVLD(i), .MyText17, VLD(i))
                    ElseIf i = 5 Then
                        .CaricaVLD(.CheckBox18, .TxtVLD5, descrVLD(i), .MyText18, VLD(i))
                    End If
                End If
            Next
            .MyTextQ1.Testo = (FormatNumber(Q1, 2))


            'RIEMP NELLA TAB PAGE 3
            If descrVMD <> "" Then
                ' An empty descrVMD means no option was saved, so tab 3 is left untouched.
                Dim Q21Tp3 = Q21
                Dim Q22Tp3 = Q22
                For Each rdb As RadioButton In FrmAnalisi.TabPage3.Controls.OfType(Of RadioButton)
                    ' And binds tighter than Or. A button matches when its caption equals
                    ' descrVMD, or when it is the "Altro" button and descrVMD begins with "Altro".
                    If rdb.Text = descrVMD Or rdb.Text = "Altro" And Mid(descrVMD, 1, 5) = "Altro" Then
                        rdb.Checked = True
                        ' Button n (1 to 18) writes Q21 to MyText(18+n) and Q22 to MyText(37+n).
                        ' For example, RadioButton5 fills MyText23 and MyText42.
                        Select Case rdb.Name
                            Case "RadioButton1"
                                .MyText19.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText38.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton2"
                                .MyText20.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText39.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton3"
                                .MyText21.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText40.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton4"
                                .MyText22.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText41.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton5"
                                .MyText23.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText42.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton6"
                                .MyText24.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText43.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton7"
                                .MyText25.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText44.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton8"
                                .MyText26.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText45.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton9"
                                .MyText27.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText46.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton10"
                                .MyText28.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText47.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton11"
                                .MyText29.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText48.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton12"
                                .MyText30.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText49.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton13"
                                .MyText31.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText50.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton14"
                                .MyText32.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText51.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton15"
                                .MyText33.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText52.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton16"
                                .MyText34.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText53.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton17"
                                .MyText35.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText54.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton18"
                                .MyText36.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText55.Testo = (FormatNumber(Q22Tp3, 2))
                            Case "RadioButton19"
                                ' The custom description is taken from character 7 onward. For
                                ' example, "Altro carico" becomes "carico".
                                .TxtVMD1.Text = Mid(descrVMD, 7)
                                .MyText37.Testo = (FormatNumber(Q21Tp3, 2))
                                .MyText56.Testo = (FormatNumber(Q22Tp3, 2))
                        End Select
                    End If
                Next
            End If

            'RIEMP NELLA TAB PAGE 4
            If CarNeve = 1 Then
                .CheckBox19.Checked = True
                .TxtCarNeve.Enabled = True
                .TxtCarNeve.BackColor = Color.White
                .TxtCarNeve.Text = strQs
                .MyTextQ3.Testo = (FormatNumber(Q3, 2))
            End If

        End With

    End Sub

    Private Sub TsEntityDisplay_Click(sender As Object, e As EventArgs) Handles TsEntityDisplay.Click
        FrmDisplay.FrmChiamante = "FrmCA"
        ' Prepares the display dialog in "Apri" mode and labels its two entries before it is
        ' shown.
        FrmDisplay.ImpostaFrmDisplay("Apri")
        FrmDisplay.LblTav.Text = "Pignatte" : FrmDisplay.LblCls.Text = "Caldana"
        FrmDisplay.ShowDialog()
        ' Unchecks the toolbar button after the dialog closes, so it does not stay pressed.
        TsEntityDisplay.CheckState = CheckState.Unchecked
    End Sub

End Class
