' Keeps a steel balcony project window in step with what the user types. Most numeric boxes have a
' TestoChanged handler that copies the text into a shared field (non-numeric text becomes 0),
' shows the save button, drops the previous verification and calls ControllaStatoProgetto; where
' the value matters, it also redraws and recalculates loads. ControllaStatoProgetto counts the
' filled fields and writes status text and icon indexes on the tree nodes DatiBalcone, Carichi and
' Verifica. FrmBalcAccAttivo gates the handlers: Load keeps it False while filling the boxes,
' Activated sets it and Deactivate clears it. Load, FormClosing and Closed read the project, ask
' about unsaved changes and update the parent window's list of open projects.
Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads only shared fields and writes only node text and icons, so any handler can call it
    ''' again after changing a value. Each check adds 1 to NCampi when a field is above zero or
    ''' non-empty. Icon index 0, 1 and 2 mean missing, partial and complete, and the Carichi and
    ''' Verifica nodes use the same indexes.
    ''' </summary>
    Sub ControllaStatoProgetto()
        'verifichiamo che la Scheda sia stata riempita correttamente
        ' calcolandosi Ncampi che servono a capire la scheda a che punto è
        'x distinguere che è completa si mette in VCamp il num di contr richiesti
        Dim VCamp As Integer

        ' VCamp must equal the highest NCampi the checks below can reach. That is 20 without the
        ' slab and 23 with the three slab checks. Adding or removing a check means changing both
        ' numbers, or the node never reaches "Completi".
        If presTav = False Then
            VCamp = 20
        Else
            VCamp = 23
        End If
        'fine calcolo dei campi necessari

        Dim NCampi As Integer = 0
        'cntrolliamo i campi Dati Geo
        If Lprof > 0 Then NCampi = NCampi + 1
        If intProf > 0 Then NCampi = NCampi + 1
        ' The three slab values are counted only when presTav is set, so a slab thickness left
        ' over from before does not count once the slab is turned off.
        If presTav = True Then
            If hTav > 0 Then NCampi = NCampi + 1
            If pSpTav > 0 Then NCampi = NCampi + 1
            If pSpCls > 0 Then NCampi = NCampi + 1
        End If
        'controllo i campi Materiali
        If Mat <> "" Then NCampi = NCampi + 1
        If fyk > 0 Then NCampi = NCampi + 1
        If ftk > 0 Then NCampi = NCampi + 1
        If Model > 0 Then NCampi = NCampi + 1
        If SiglaProf <> "" Then NCampi = NCampi + 1
        'Controllo i Dati delle sezioni e getto cls
        If Hprof > 0 Then NCampi = NCampi + 1
        If Bprof > 0 Then NCampi = NCampi + 1
        If spesAnima > 0 Then NCampi = NCampi + 1
        If spesAli > 0 Then NCampi = NCampi + 1
        If AreaProf > 0 Then NCampi = NCampi + 1
        If pspProf > 0 Then NCampi = NCampi + 1
        If Iy > 0 Then NCampi = NCampi + 1
        If Wy > 0 Then NCampi = NCampi + 1
        If roy > 0 Then NCampi = NCampi + 1
        If Iz > 0 Then NCampi = NCampi + 1
        If Wz > 0 Then NCampi = NCampi + 1
        If roz > 0 Then NCampi = NCampi + 1
        'dettaglio edifici circostanti
        If CategEdif <> "" Then NCampi = NCampi + 1
        'se i campi sono completi o in corso di inserimento lo dico al nodo
        Dim NomeNodo As TreeNode

        NomeNodo = TreeView1.Nodes("DatiBalcone")
        With NomeNodo
            ' Case 0 is tested first, so an empty form shows "Non Inseriti" and not "In Fase di
            ' Inserimento", even though 0 is also below VCamp.
            Select Case NCampi

                Case 0
                    .Text = "[Dati Balcone]: Non Inseriti"
                    .ImageIndex = 0
                    .SelectedImageIndex = 0
                ' Example: presTav True with only Lprof and hTav filled gives NCampi = 2, which is
                ' below 23, so the node shows "In Fase di Inserimento" with icon 1.
                Case Is < VCamp
                    .Text = "[Dati Balcone]: In Fase di Inserimento"
                    .ImageIndex = 1
                    .SelectedImageIndex = 1
                Case Is = VCamp
                    .Text = "[Dati Balcone]: Completi"
                    .ImageIndex = 2
                    .SelectedImageIndex = 2
            End Select
        End With

        'analoga cosa per i carichi
        strSql = ""
        ' strSql is reused here as a scratch string for a checklist of the four load values, where
        ' [x] marks a non-zero value, e.g. "[x]PNS; [ ]VLD; [x]VMD; [ ]BD. ".
        If G2 <> 0 Then
            strSql = strSql & "[x]PNS; "
        Else
            strSql = strSql & "[ ]PNS; "
        End If
        If Q1 <> 0 Then
            strSql = strSql & "[x]VLD; "
        Else
            strSql = strSql & "[ ]VLD; "
        End If
        If Q21 <> 0 Then
            strSql = strSql & "[x]VMD; "
        Else
            strSql = strSql & "[ ]VMD; "
        End If
        If Q3 <> 0 Then
            strSql = strSql & "[x]BD. "
        Else
            strSql = strSql & "[ ]BD. "
        End If
        ' The status depends only on G2 and Q21; Q1 and Q3 appear in the checklist but never
        ' change the icon. Example: G2 = 2.5 and Q21 = 0 gives "Inseriti/Incompleti" with icon 1.
        If (G2 = 0) And (Q21 = 0) Then
            TreeView1.Nodes("Carichi").Text = "[Carichi]: Non Inseriti " & strSql
            TreeView1.Nodes("Carichi").ImageIndex = 0
            TreeView1.Nodes("Carichi").SelectedImageIndex = 0
        ElseIf (G2 = 0) Or (Q21 = 0) Then
            TreeView1.Nodes("Carichi").Text = "[Carichi]: Inseriti/Incompleti " & strSql
            TreeView1.Nodes("Carichi").ImageIndex = 1
            TreeView1.Nodes("Carichi").SelectedImageIndex = 1
        Else
            TreeView1.Nodes("Carichi").Text = "[Carichi]: Completi " & strSql
            TreeView1.Nodes("Carichi").ImageIndex = 2
            TreeView1.Nodes("Carichi").SelectedImageIndex = 2
        End If
        ' Every input handler sets DatiCalcAcc to False, so any edit after a calculation puts this
        ' node back to "Non Eseguita" until the results are produced again.
        If DatiCalcAcc = False Then
            TreeView1.Nodes("Verifica").Text = "[Verifica]: Non Eseguita"
            TreeView1.Nodes("Verifica").ImageIndex = 0
            TreeView1.Nodes("Verifica").SelectedImageIndex = 0
        Else
            strSql = "[Momento "
            ' Each check passes when demand divided by resistance is at most 1. Example: MeY = 30
            ' and McRdY = 40 gives 0.75, so the result is OK; MeY = 45 gives 1.125, so the result
            ' is KO.
            If (MeY / McRdY <= 1) Then
                strSql = strSql & " OK ]  "
            Else
                strSql = strSql & " KO ]  "
            End If
            strSql = strSql & "[Taglio "
            If (TagY / VcRdY <= 1) Then
                strSql = strSql & " OK ]"
            Else
                strSql = strSql & " KO ]"
            End If
            ' The icon is chosen by searching the built text for "KO", so one failed check out of
            ' the two is enough for icon 1.
            If InStr(strSql, "KO") > 0 Then
                TreeView1.Nodes("Verifica").ImageIndex = 1
                TreeView1.Nodes("Verifica").SelectedImageIndex = 1
            Else
                TreeView1.Nodes("Verifica").ImageIndex = 2
                TreeView1.Nodes("Verifica").SelectedImageIndex = 2
            End If
            TreeView1.Nodes("Verifica").Text = "[Verifica]: SLU " & strSql
        End If

    End Sub

    'posto e misura dell'immagine prima dell'ingrandimento
    Private RettangoloPic As Rectangle

    ''' <summary>
    ''' Shows the image at natural size while the button is held: the current bounds are saved, then
    ''' the box fills its container with the image centred.
    ''' </summary>
    Private Sub PictureBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseDown
        ' RettangoloPic is shared with PictureBox1; each press stores the bounds that the release
        ' on the same box puts back.
        RettangoloPic = PictureBox4.Bounds
        PictureBox4.Dock = DockStyle.Fill
        PictureBox4.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub PictureBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp
        'sotto Mono Dock = None rimette solo i valori di Bounds, non la finestra: la si ridimensiona da quelli pieni
        PictureBox4.Bounds = PictureBox4.Bounds
        PictureBox4.Dock = DockStyle.None
        ' Puts back the size and place saved on MouseDown and returns to Zoom layout, so the image
        ' fits the small box again.
        PictureBox4.Bounds = RettangoloPic
        PictureBox4.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    ''' <summary>
    ''' The same pattern repeats in every guarded input handler: show the save button, set
    ''' DatiCalcAcc to False, put the placeholder text in the verification box, store the value and
    ''' refresh the status tree.
    ''' </summary>
    Private Sub MyText1_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText1.TestoChanged
        ' Load sets FrmBalcAccAttivo to False while RiempiText fills the boxes, so those
        ' programmatic changes neither mark the project as modified nor trigger redraws.
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            ' Non-numeric or empty text stores 0, which ControllaStatoProgetto then counts as a
            ' missing field.
            If IsNumeric(MyText1.Testo) Then
                Lprof = MyText1.Testo
            Else
                Lprof = 0
            End If
            ' The status tree is refreshed before drawing, so the node text matches the new value
            ' even if drawing fails.
            ControllaStatoProgetto()
            DisegnaBalcone()
        End If
    End Sub

    ''' <summary>
    ''' The profile spacing changes the loads, so this handler also runs CalcolaCarichi and then
    ''' RiempiTextDaAnalisiCarichi to show the new load values in the boxes.
    ''' </summary>
    Private Sub MyText2_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText2.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText2.Testo) Then
                intProf = MyText2.Testo
            Else
                intProf = 0
            End If
            ControllaStatoProgetto()
            DisegnaBalcone()
            CalcolaCarichi()
            RiempiTextDaAnalisiCarichi()
        End If
    End Sub

    Private Sub MyText3_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText3.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText3.Testo) Then
                hTav = MyText3.Testo
            Else
                hTav = 0
            End If
            ControllaStatoProgetto()
            DisegnaBalcone()
            CalcolaCarichi()
            RiempiTextDaAnalisiCarichi()
        End If
    End Sub

    Private Sub MyText4_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText4.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText4.Testo) Then
                pSpTav = MyText4.Testo
            Else
                pSpTav = 0
            End If
            ControllaStatoProgetto()
            DisegnaBalcone()
            CalcolaCarichi()
            RiempiTextDaAnalisiCarichi()
        End If
    End Sub

    Private Sub MyText5_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText5.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText5.Testo) Then
                pSpCls = MyText5.Testo
            Else
                pSpCls = 0
            End If
            ControllaStatoProgetto()
            DisegnaBalcone()
            CalcolaCarichi()
            RiempiTextDaAnalisiCarichi()
        End If
    End Sub

    Private Sub MyText6_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText6.TestoChanged
        ' Runs without the FrmBalcAccAttivo guard, so it also fires while Load fills the boxes and
        ' does not mark the project as modified.
        descrMat = MyText6.Testo
        ControllaStatoProgetto()
    End Sub

    Private Sub MyText7_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText7.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText7.Testo) Then
                fyk = MyText7.Testo
            Else
                fyk = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText8_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText8.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText8.Testo) Then
                ftk = MyText8.Testo
            Else
                ftk = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText9_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText9.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText9.Testo) Then
                Model = MyText9.Testo
            Else
                Model = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText10_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText10.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText10.Testo) Then
                spesAnima = MyText10.Testo
            Else
                spesAnima = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText11_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText11.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText11.Testo) Then
                Bprof = MyText11.Testo
            Else
                Bprof = 0
            End If
            ControllaStatoProgetto()
            DisegnaBalcone()
        End If
    End Sub
    Private Sub MyText12_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText12.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText12.Testo) Then
                Hprof = MyText12.Testo
            Else
                Hprof = 0
            End If
            ControllaStatoProgetto()
            DisegnaBalcone()
        End If
    End Sub

    Private Sub MyText13_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText13.TestoChanged
        ControllaStatoProgetto()
        CategProf = MyText13.Testo
    End Sub

    Private Sub MyText14_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText14.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText14.Testo) Then
                spesAli = MyText14.Testo
            Else
                spesAli = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText15_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText15.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText15.Testo) Then
                AreaProf = MyText15.Testo
            Else
                AreaProf = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText16_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText16.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText16.Testo) Then
                pspProf = MyText16.Testo
            Else
                pspProf = 0
            End If
            ' The profile self-weight feeds the loads, so here the loads are recalculated and both
            ' result writers are called on RichTextVerifica, just after it was set to the
            ' placeholder text.
            ControllaStatoProgetto()
            CalcolaCarichi()
            Scrivi_RisultatiVerificaSLU(RichTextVerifica, True)
            Scrivi_RisultatiVerificaSLE(RichTextVerifica, True)
            RiempiTextDaAnalisiCarichi()
        End If
    End Sub

    Private Sub MyText17_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText17.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText17.Testo) Then
                Iy = MyText17.Testo
            Else
                Iy = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText18_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText18.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText18.Testo) Then
                Wy = MyText18.Testo
            Else
                Wy = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub
    Private Sub MyText19_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText19.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText19.Testo) Then
                roy = MyText19.Testo
            Else
                roy = 0
            End If
            ControllaStatoProgetto()
        End If
    End Sub

    Private Sub MyText20_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText20.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText20.Testo) Then
                Iz = MyText20.Testo
            Else
                Iz = 0
            End If
        End If
    End Sub

    Private Sub MyText21_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText21.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText21.Testo) Then
                Wz = MyText21.Testo
            Else
                Wz = 0
            End If

        End If
    End Sub

    Private Sub MyText22_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText22.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            If IsNumeric(MyText22.Testo) Then
                roz = MyText22.Testo
            Else
                roz = 0
            End If

        End If
    End Sub
    Private Sub MyText23_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyText23.TestoChanged
        If FrmBalcAccAttivo = True Then
            TSsave.Visible = True
            DatiCalcAcc = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            SiglaProf = MyText23.Testo
            ControllaStatoProgetto()
            DisegnaBalcone()
        End If
    End Sub

    Private Sub TxtScalaDis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtScalaDis.KeyPress
        ' Turns a typed point into a comma, so the decimal mark entered from the keyboard in the
        ' scale boxes is always a comma; pasted text is not affected.
        If e.KeyChar = "." Then
            e.KeyChar = (",")
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        StampaPartic()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        StampaDiagrammi()
    End Sub

    Private Sub TxtScalaX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtScalaX.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = (",")
        End If
    End Sub
    Private Sub TxtScalaM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtScalaM.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = (",")
        End If
    End Sub
    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
    Private Sub TxtScalaT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtScalaT.KeyPress
        If e.KeyChar = "." Then
            e.KeyChar = (",")
        End If
    End Sub
    Private Sub MyTextG1_TestoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyTextG1.TestoChanged
        ' Whatever is typed is replaced by the formatted value of G1, so this box always shows the
        ' stored value rather than user input; the load boxes below work the same way.
        MyTextG1.Testo = FormatNumber(G1, MyTextG1.Ndecimali)
    End Sub
    ' permette di visualizzare immagini a grandezza naturale
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Same zoom-on-press behaviour as PictureBox4; BringToFront also keeps the filled box
        ' above its sibling controls while it is held.
        RettangoloPic = PictureBox1.Bounds
        PictureBox1.BringToFront()
        PictureBox1.Dock = DockStyle.Fill
        PictureBox1.BackgroundImageLayout = ImageLayout.Center

    End Sub

    ''' <summary>
    ''' Restores the bounds saved on press and returns to Zoom layout, as in the PictureBox4
    ''' handler.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        PictureBox1.Bounds = PictureBox1.Bounds
        PictureBox1.Dock = DockStyle.None
        PictureBox1.Bounds = RettangoloPic
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    Private Sub MyTextG2_TestoChanged(sender As Object, e As EventArgs) Handles MyTextG2.TestoChanged
        MyTextG2.Testo = FormatNumber(G2, MyTextG1.Ndecimali)
    End Sub
    Private Sub MyTextQ1_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQ1.TestoChanged
        MyTextQ1.Testo = FormatNumber(Q1, MyTextG1.Ndecimali)
    End Sub

    Private Sub MyTextQ2_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQ2.TestoChanged
        MyTextQ2.Testo = FormatNumber(Q21, MyTextQ2.Ndecimali)
    End Sub

    Private Sub MyTextQ3_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQ3.TestoChanged
        MyTextQ3.Testo = FormatNumber(Q3, MyTextQ3.Ndecimali)
    End Sub
    Private Sub MyTextQt_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQt.TestoChanged
        ' Shows the sum of the five load values; e.g. 2 + 1.5 + 2 + 4 + 0.5 gives 10.
        MyTextQt.Testo = FormatNumber((G1 + G2 + Q1 + Q21 + Q3), MyTextQt.Ndecimali)
    End Sub

    Private Sub MyTextQtSLU_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQtSLU.TestoChanged
        MyTextQtSLU.Testo = FormatNumber(QtSLU, MyTextQtSLU.Ndecimali)
    End Sub

    Private Sub MyTextQtSLE_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQtSLE.TestoChanged
        MyTextQtSLE.Testo = FormatNumber(QtSLE, MyTextQtSLE.Ndecimali)
    End Sub


    ''' <summary>
    ''' Order matters: the connection is tested, the data is read and put in the boxes with the
    ''' handlers switched off, then the handlers are switched on, the drawing and status are
    ''' refreshed, and finally the save button is hidden so that loading never counts as an unsaved
    ''' change.
    ''' </summary>
    Private Sub FrmBalcAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        NomeProgetto = NomeFileBalcAcc 'variabile globale
        Me.Tag = NomeFileBalcAcc 'proprietà del Form utile alla gestione dei menu
        ' MsgErr is passed to ApriConnessione and is shown in the failure message box below.
        MsgErr = "1Apertura"
        If ApriConnessione(MsgErr) Then
            MdiParent = MdiFrmAvvio
            ' Set to False before RiempiText so that filling the boxes does not run the input
            ' handlers.
            FrmBalcAccAttivo = False 'anche il form si chiama così
            cnn.Close()

            ' The connection has just been closed, so the only role of ApriConnessione above is to
            ' confirm that the project can be opened before it is read.
            LeggiBalcAcc()
            RiempiText()
            RichTextVerifica.Clear()
            Scrivi_RisultatiVerificaSLU(RichTextVerifica, True)
            Scrivi_RisultatiVerificaSLE(RichTextVerifica, True)

            Me.Text = "Balcone in Acciaio : """ & NomeFileBalcAcc & """"
            TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Quote.Checked = My.Settings.FrmDisplay_DisQuote
            Legenda.Checked = My.Settings.FrmDisplay_Legenda
            TxtScalaDis.Text = My.Settings.ScalaStampaPartic
            TxtScalaX.Text = My.Settings.ScalaX
            TxtScalaM.Text = My.Settings.ScalaM
            TxtScalaT.Text = My.Settings.ScalaT
            RapFMax = My.Settings.RapFMax

            ' From here on, edits in the boxes are handled; the drawing and status refresh below
            ' run with the flag already set.
            FrmBalcAccAttivo = True
            DisegnaBalcone()
            ControllaStatoProgetto()

            ' Hidden last, because the refresh calls above may run handlers that show it.
            TSsave.Visible = False
        Else
            MsgBox("Impossibile Aprire il File/Progetto" & vbCrLf & NomeFileBalcAcc & vbCrLf & MsgErr, MsgBoxStyle.Critical, "Apri File/Progetto")
            ' Clears the file name before closing, so a failed open leaves no project name behind.
            NomeFileBalcAcc = ""
            Me.Close()
            Exit Sub
        End If
        ' Both zoomable images get the zoom cursor, showing that holding the mouse button enlarges
        ' them.
        PictureBox1.Cursor = New Cursor(IcoZoom.Handle)
        PictureBox4.Cursor = New Cursor(IcoZoom.Handle)

        ' Panel5 takes the same place as Panel3 because TabControl1_SelectedIndexChanged shows
        ' only one of the two at a time.
        Panel5.Left = Panel3.Left
        Panel5.Top = Panel3.Top
    End Sub


    ''' <summary>
    ''' Several child windows share the global project name and flag, so each activation points them
    ''' back at this window's project and selects it in the parent's list.
    ''' </summary>
    Private Sub FrmBalcAcc_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.BringToFront()

        NomeProgetto = NomeFileBalcAcc 'variabile globale
        FrmBalcAccAttivo = True 'aggiorno la variabile globale
        MdiFrmAvvio.ListBoxProgAttivi.SelectedItem = NomeFileBalcAcc

        ImpostaControlli(Me, True)

    End Sub

    ''' <summary>
    ''' While another window is active, the flag is False, so this form's guarded input handlers do
    ''' nothing.
    ''' </summary>
    Private Sub FrmBalcAcc_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        FrmBalcAccAttivo = False
        ImpostaControlli(Me, False)
    End Sub

    Private Sub FrmBalcAcc_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        DisegnaBalcone()
    End Sub

    ''' <summary>
    ''' The unsaved-changes question is skipped when the close comes from the parent window closing.
    ''' </summary>
    Private Sub FrmBalcAcc_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'controllo la presenza di modifiche non salvate
        If TSsave.Visible = True And e.CloseReason <> CloseReason.MdiFormClosing Then
            Beep()
            Dim risp As String
            risp = MsgBox("Attenzione!" & vbCrLf _
                    & "Le modifiche apportate al Progetto:" & vbCrLf _
                    & NomeFileBalcAcc & vbCrLf _
                    & "non sono state salvate." & vbCrLf & vbCrLf & "Si desidera Salvare il File/Progetto prima di uscire ?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "Chiudi Progetto")
            ' After SaveProg, a save button that is still visible is taken to mean the save did
            ' not complete, so the close is cancelled and the changes are kept.
            If risp = vbYes Then
                SaveProg()
                If TSsave.Visible = True Then
                    e.Cancel = True
                    Exit Sub
                End If

            ElseIf risp = vbCancel Then
                ' EventoFrmChild is set to -1 when the user cancels the close.
                e.Cancel = True
                MdiFrmAvvio.EventoFrmChild = -1
                Exit Sub
            End If
        End If
    End Sub

    Private Sub FrmBalcAcc_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        If cnn.State = ConnectionState.Open Then cnn.Close()
        ' Counts down the open windows of this kind, never going below zero.
        ntFrmAcc = ntFrmAcc - 1
        If ntFrmAcc < 0 Then ntFrmAcc = 0
        MdiFrmAvvio.ListBoxProgAttivi.Items.Remove(NomeFileBalcAcc)
        ' The list is resized to three rows more than its item count; e.g. 2 items with ItemHeight
        ' 13 gives 65.
        MdiFrmAvvio.ListBoxProgAttivi.Height = (MdiFrmAvvio.ListBoxProgAttivi.Items.Count + 3) * MdiFrmAvvio.ListBoxProgAttivi.ItemHeight
        MdiFrmAvvio.ImpostaMenu()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If FrmBalcAccAttivo = True Then
            DisegnaBalcone()
        End If
        ' Tabs 0 and 2 show the toolbar with Panel3 or Panel5 in turn; every other tab hides all
        ' three.
        If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then

            ToolStrip1.Visible = True
            If TabControl1.SelectedIndex = 0 Then
                Panel3.Visible = True
                Panel5.Visible = False
            End If
            If TabControl1.SelectedIndex = 2 Then
                Panel3.Visible = False
                Panel5.Visible = True
            End If
        Else
            ToolStrip1.Visible = False
            Panel3.Visible = False
            Panel5.Visible = False
        End If
    End Sub

    Private Sub Quote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Quote.Click
        ' The checkbox state is saved to the settings before redrawing, and Load reads it back the
        ' next time a project is opened.
        My.Settings.FrmDisplay_DisQuote = Quote.Checked
        DisegnaBalcone()
    End Sub

    Private Sub EntityDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntityDisplay.Click
        FrmDisplay.FrmChiamante = "FrmAcc"
        FrmDisplay.ImpostaFrmDisplay("Apri")
        FrmDisplay.ShowDialog()
        ' The button is unchecked after the modal dialog closes, so it behaves like a push button
        ' rather than a toggle.
        EntityDisplay.CheckState = CheckState.Unchecked
    End Sub
End Class
