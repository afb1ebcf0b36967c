' Handles the toolbar commands of the steel balcony form and keeps its pictures and dialogs in
' step with the shared load data. DisegnaBalcone repaints whichever tab is showing, and the
' Legenda and combo handlers call it or recompute loads only while FrmBalcAccAttivo is True.
' Before each modal dialog opens, the handlers set FrmAcc to this form and pass the caller tag
' "FrmAcc". After the coefficient and load dialogs close, ControllaStatoProgetto runs.
' RiempTextAnalisiValProg copies the module-level load arrays (PNS, VLD, Q1, Q21, Q22, Q3) into
' FrmAnalisi's controls so the dialog opens showing the current project values.
Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

    'Carichi Permanenti non strutturali
    'Variabili civile di livello 2
    'Variabili civile di livello 3
    'Variabili civile di livello 4
    'Neve: 1=zona Coperta/0=zona non coperta


    Public Sub DisegnaBalcone()
        'disegna l'acciaio sul PicDrawParrtic
        If FrmBalcAccAttivo = True Then
            ' Only tabs 0 and 2 are redrawn, and each gets a new bitmap the size of its picture
            ' box. Any other tab draws nothing. An exception in drawing, such as a zero-sized box
            ' making New Bitmap throw, is swallowed and the earlier picture stays.
            If TabControl1.SelectedIndex = 0 Then
                Try
                    Dim bmp As Bitmap = New Bitmap(PicDrawPartic.Width, PicDrawPartic.Height)
                    Dim g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    ' The old image is disposed only after the new bitmap replaces it, so the box
                    ' never points at a disposed image.
                    Dim vecchiaImmagine As Image = PicDrawPartic.Image
                    PicDrawPartic.Image = bmp

                    'disegna la sezione in X e Y
                    DisegnaSezioneXX(PicDrawPartic, 0, 0, PicDrawPartic.Width, 0.5 * PicDrawPartic.Height, g)
                    DisegnaSezioneYY(PicDrawPartic, 0, 0.5 * PicDrawPartic.Height, PicDrawPartic.Width, 0.5 * PicDrawPartic.Height, g)
                    ' Image and BackgroundImage hold the same bitmap. When only this code sets
                    ' them, disposing the old Image on the next call frees what both properties
                    ' held.
                    PicDrawPartic.BackgroundImage = bmp
                    ' Only the Graphics object is released here; the bitmap stays alive because
                    ' the picture box uses it.
                    g.Dispose()
                    If vecchiaImmagine IsNot Nothing Then vecchiaImmagine.Dispose()
                Catch
                End Try
            End If

            If TabControl1.SelectedIndex = 2 Then
                Try
                    Dim bmp As Bitmap = New Bitmap(PicDrawDiagrammi.Width, PicDrawDiagrammi.Height)
                    Dim g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim vecchiaImmagine As Image = PicDrawDiagrammi.Image
                    PicDrawDiagrammi.Image = bmp
                    ' The caller tag "FrmAcc" lets the shared diagram routine know which form's
                    ' data to draw.
                    DisegnaDiagrammi(PicDrawDiagrammi, 0, 0, PicDrawDiagrammi.Width, PicDrawDiagrammi.Height, g, "FrmAcc")
                    PicDrawDiagrammi.BackgroundImage = bmp
                    g.Dispose()
                    If vecchiaImmagine IsNot Nothing Then vecchiaImmagine.Dispose()
                Catch
                End Try
            End If
        End If
    End Sub

    Private Sub TSprofili_Click(sender As Object, e As EventArgs) Handles TSprofili.Click
        ' The dialog is placed next to whichever left panel of the main window is visible. Panel2
        ' is used when shown, otherwise Panel1.
        Dim LarghezzaPannelloSinistro As Single = If(MdiFrmAvvio.Panel2.Visible, MdiFrmAvvio.Panel2.Width, MdiFrmAvvio.Panel1.Width)
        With FrmProfili
            .FrmChiamante = "FrmAcc"
            ' The dialog sits to the right of the main window's left panel plus this form's
            ' Panel10. For example, 200 + 100 + 150 puts its left edge at 450.
            .Left = LarghezzaPannelloSinistro + Left + Panel10.Width
            .Top = Top + Panel2.Top + 55
            .Height = Panel2.Height - 15
            ' FrmAcc must be set before ShowDialog so the profile dialog can reach this form
            ' through the shared reference.
            FrmAcc = Me
            FrmProfili.ShowDialog()
        End With
    End Sub

    Private Sub TSVerifica_Click(sender As Object, e As EventArgs) Handles TSverifica.Click
        'controllo dei dati inseriti
        If ControllaDatiBalcAcc() = False Then Exit Sub

        'controllo se Carichi=Check disabilita la verifica
        If TreeView1.Nodes("Carichi").ImageIndex = 2 Then GoTo SezioneDiCalcolo
        ' This point is reached only when the Carichi node's image index is not 2. The user hears
        ' a beep and is asked to confirm; answering No aborts, while index 2 jumps straight to the
        ' calculation.
        Beep()
        If MsgBox("Attenzione!" & vbNewLine & TreeView1.Nodes("Carichi").Text & vbNewLine & "Procedere comunque con la Verifica?",
                  vbYesNo + vbQuestion, "Esegui Verifica") = vbNo Then Exit Sub

SezioneDiCalcolo:
        ' The calculation runs only after the data check passes and the loads are either marked
        ' complete or confirmed by the user.
        VerificaBalcAcc()

    End Sub
    Private Sub TSRelaz_Click(sender As Object, e As EventArgs) Handles TSRelaz.Click
        FrmAcc = Me
        FrmRel.FrmChiamante = "FrmAcc"
        FrmRel.Text = "Relazione di Calcolo " & Me.Text
        FrmRel.ShowDialog()
    End Sub

    Private Sub Legenda_Click(sender As Object, e As EventArgs) Handles Legenda.Click
        ' The legend choice is saved to the settings first, so the redraw that follows shows or
        ' hides the legend at once.
        My.Settings.FrmDisplay_Legenda = Legenda.Checked
        DisegnaBalcone()
    End Sub

    Private Sub TSclose_Click(sender As Object, e As EventArgs) Handles TSclose.Click
        Close()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' The flag stops this handler from recomputing loads while the form is still being filled.
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            ' Changing the building category invalidates any earlier verification, so the result
            ' flag and its text are reset. CategEdif must be set before CalcolaCarichi runs, and
            ' the text boxes are refilled from the new loads afterwards.
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            CategEdif = ComboBox2.Text
            CalcolaCarichi()
            RiempiTextDaAnalisiCarichi()
        End If
    End Sub

    Private Sub TSCoefSic_Click(sender As Object, e As EventArgs) Handles TScoefSic.Click
        FrmAcc = Me
        With FrmCoefSic
            .frmChiamante = "FrmAcc"
            .TxtGammaM.Text = GammaM
            .TxtCoefAz1.Text = GammaG1
            .TxtCoefAz2.Text = GammaG2
            .TxtCoefAz3.Text = GammaQ
            ' The category arrays are read from index 1, leaving index 0 unused. If UBound(Categ)
            ' is 5, the loop runs i = 0 to 4 and adds rows for elements 1 through 5.
            For i As Integer = 0 To UBound(Categ) - 1
                .DataGridView1.Rows.Add(New Object() {Categ(i + 1), X0i(i + 1), X1i(i + 1), X2i(i + 1)})
            Next

            .LblSelCat.Text = ComboBox2.Text
            ' The save button is hidden inside the dialog when it is opened from this form.
            .TSsave.Visible = False

            .ShowDialog()
            ' Disposing the default instance makes the next access create a fresh form, so the
            ' rows added above do not pile onto an earlier grid.
            .Dispose()
        End With
        ' The project state is checked again because the dialog may have changed the coefficients.
        ControllaStatoProgetto()
    End Sub

    Private Sub TSCarichi_Click(sender As Object, e As EventArgs) Handles TScarichi.Click
        FrmAcc = Me
        FrmAnalisi.FrmChiamante = "FrmAcc"

        ' The standard values are filled first; the project values loaded next overwrite the
        ' fields the project has set.
        RiempTextAnalisiValnorm()

        'riempi il text Analisi dei Carichi con i dati preesistenti
        RiempTextAnalisiValProg()

        FrmAnalisi.ShowDialog()
        FrmAnalisi.Dispose()

        ControllaStatoProgetto()

    End Sub

    ''' <summary>
    ''' Pushes the current load arrays into FrmAnalisi. Only entries greater than zero are written,
    ''' so zero entries keep whatever the dialog already shows.
    ''' </summary>
    Private Sub RiempTextAnalisiValProg()
        Dim mtTxt As MyText
        Dim rdBtn As RadioButton

        With FrmAnalisi
            '---------------------------------------
            'carica i Permanenti Strutturali
            '---------------------------------------
            'PERMANENTI NON STUTTURALI
            '-------------------------
            For i As Integer = 1 To 13
                ' Entry i is paired with the controls named CheckBox{i} and MyText{i}. Trim is
                ' needed because Str puts a leading space before positive numbers: Str(7) gives "
                ' 7", and the name becomes "CheckBox7".
                If PNS(i) > 0 Then
                    For Each chkBox As CheckBox In .TabPage1.Controls.OfType(Of CheckBox)()
                        If chkBox.Name = "CheckBox" & Trim(Str(i)) Then
                            chkBox.Checked = True
                            ' Entries 10 to 13 keep their descriptions in separate editable
                            ' controls. Entries 1 to 9 write the description into the checkbox
                            ' caption.
                            Select Case i
                                Case 10    'ComboBox1.Text
                                    .ComboBox1.Text = descrPNS(i)
                                Case 11    'TxtPNS1.Text
                                    .TxtPNS1.Text = descrPNS(i)
                                Case 12
                                    .TxtPNS2.Text = descrPNS(i)
                                Case 13
                                    .TxtPNS3.Text = descrPNS(i)
                                Case Else
                                    chkBox.Text = descrPNS(i)
                            End Select
                            Exit For
                        End If
                    Next
                    For Each mtTxt In .TabPage1.Controls.OfType(Of MyText)()
                        If mtTxt.Name = "MyText" & Trim(Str(i)) Then
                            ' The value is shown with two decimals, for example 1.5 becomes
                            ' "1.50".
                            mtTxt.Testo = FormatNumber(PNS(i), 2)
                            Exit For
                        End If
                    Next

                End If
            Next

            'PERMANENTI STRUTTURALI
            '-------------------------
            .MyTextG2.Testo = FormatNumber(G2, 2)

            ' VARIABILI CIVILE LIVELLO 2
            '---------------------------
            For i As Integer = 1 To 5
                ' Entries 1 to 5 map in order to CheckBox14–18, TxtVLD1–5 and MyText14–18, which
                ' are passed together to CaricaVLD.
                If VLD(i) > 0 Then
                    Select Case i
                        Case 1
                            .CaricaVLD(.CheckBox14, .TxtVLD1, descrVLD(i), .MyText14, VLD(i))
                        Case 2
                            .CaricaVLD(.CheckBox15, .TxtVLD2, descrVLD(i), .MyText15, VLD(i))
                        Case 3
                            .CaricaVLD(.CheckBox16, .TxtVLD3, descrVLD(i), .MyText16, VLD(i))
                        Case 4
                            .CaricaVLD(.CheckBox17, .TxtVLD4, descrVLD(i), .MyText17, VLD(i))
                        Case 5
                            .CaricaVLD(.CheckBox18, .TxtVLD5, descrVLD(i), .MyText18, VLD(i))
                    End Select
                End If
            Next

            'VARIABILI CIVILE LIVELLO 3
            '---------------------------
            .MyTextQ1.Testo = FormatNumber(Q1, 2)


            ' VARIABILI CIVILE LIVELLO 4
            '---------------------------
            If descrVMD <> "" Then

                ' Q21 and Q22 are read once into locals before the radio-button loop.
                Dim Q21loc As Single = Q21
                Dim Q22loc As Single = Q22

                For Each rdBtn In FrmAnalisi.TabPage3.Controls.OfType(Of RadioButton)()
                    ' A button matches by its caption. The "Altro" button also matches any
                    ' description that begins with "Altro", so a custom entry is recognised.
                    If rdBtn.Text = descrVMD Or (rdBtn.Text = "Altro" And Mid(descrVMD, 1, 5) = "Altro") Then
                        rdBtn.Checked = True
                        ' RadioButtonN fills MyText(18+N) and MyText(37+N). For example,
                        ' RadioButton4 fills MyText22 and MyText41.
                        Select Case rdBtn.Name
                            Case "RadioButton1"
                                .MyText19.Testo = FormatNumber(Q21loc, 2)
                                .MyText38.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton2"
                                .MyText20.Testo = FormatNumber(Q21loc, 2)
                                .MyText39.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton3"
                                .MyText21.Testo = FormatNumber(Q21loc, 2)
                                .MyText40.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton4"
                                .MyText22.Testo = FormatNumber(Q21loc, 2)
                                .MyText41.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton5"
                                .MyText23.Testo = FormatNumber(Q21loc, 2)
                                .MyText42.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton6"
                                .MyText24.Testo = FormatNumber(Q21loc, 2)
                                .MyText43.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton7"
                                .MyText25.Testo = FormatNumber(Q21loc, 2)
                                .MyText44.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton8"
                                .MyText26.Testo = FormatNumber(Q21loc, 2)
                                .MyText45.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton9"
                                .MyText27.Testo = FormatNumber(Q21loc, 2)
                                .MyText46.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton10"
                                .MyText28.Testo = FormatNumber(Q21loc, 2)
                                .MyText47.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton11"
                                .MyText29.Testo = FormatNumber(Q21loc, 2)
                                .MyText48.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton12"
                                .MyText30.Testo = FormatNumber(Q21loc, 2)
                                .MyText49.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton13"
                                .MyText31.Testo = FormatNumber(Q21loc, 2)
                                .MyText50.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton14"
                                .MyText32.Testo = FormatNumber(Q21loc, 2)
                                .MyText51.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton15"
                                .MyText33.Testo = FormatNumber(Q21loc, 2)
                                .MyText52.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton16"
                                .MyText34.Testo = FormatNumber(Q21loc, 2)
                                .MyText53.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton17"
                                .MyText35.Testo = FormatNumber(Q21loc, 2)
                                .MyText54.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton18"
                                .MyText36.Testo = FormatNumber(Q21loc, 2)
                                .MyText55.Testo = FormatNumber(Q22loc, 2)
                            Case "RadioButton19"
                                ' Mid is 1-based, so starting at 7 skips the five letters of
                                ' "Altro" plus one separator. For example, "Altro Deposito"
                                ' becomes "Deposito".
                                .TxtVMD1.Text = Mid(descrVMD, 7)
                                .MyText37.Testo = FormatNumber(Q21loc, 2)
                                .MyText56.Testo = FormatNumber(Q22loc, 2)
                        End Select
                    End If
                Next
            End If

            ' NEVE    (qui il valore Qs viene caricato e ricalcolato)
            ' (la manovra Q1=Qs è già stata effettuata
            ' se necessario. Controllato dalla procedura CaricaCarichiAnaliticiDaOpenProj)
            '---------------------------------------------------------
            If CarNeve = 1 Then    'Attivato 
                ' Snow is loaded only when CarNeve is 1. Otherwise the snow box keeps its initial
                ' state, and strQs and Q3 are not shown.
                .CheckBox19.Checked = True
                .TxtCarNeve.Enabled = True
                .TxtCarNeve.BackColor = Color.White
                .TxtCarNeve.Text = strQs                'coefficiente di forma
                .MyTextQ3.Testo = FormatNumber(Q3, 2)    'valore di Q3
            End If

        End With

    End Sub


End Class
