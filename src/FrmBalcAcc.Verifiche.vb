' Runs the strength checks for a steel balcony beam and writes them as formatted report text.
' VerificaBalcAcc drives the sequence: loads, then design moment and shear with their resistances,
' then deflection, then the ultimate-limit-state (SLU) and serviceability (SLE) text in
' RichTextVerifica. The computed values MeY, TagY, AvAnima, VcRdY and McRdY are shared form
' fields, so the writers show whatever the last calculation stored and rely on the DatiCalcAcc
' flag to know a calculation has run. CreaRelBalcAcc builds the report in FrmRel from sections
' chosen by the stamp flags, pasting drawings through the clipboard.
Imports System.Drawing.Drawing2D

Partial Public Class FrmBalcAcc
    Inherits Form

#Region "Variabili"

#End Region

#Region "Verifiche Sezione"
    ''' <summary>
    ''' Computes the cantilever demands and the section's shear and bending resistances into the
    ''' shared fields read by the report writers.
    ''' </summary>
    Public Sub CalcolaSollecitazioniResistenze()
        Dim PIGRECO As Double = 4 * Math.Atan(1)
        Dim tmp As Single
        Dim Lavoro As Single
        Dim L As Single
        Dim A As Single
        Dim Wx As Single
        Dim fy As Single

        ' The section inputs are rescaled by powers of 100 so they combine with the kN and metre
        ' values the report prints.
        L = intProf / 100
        A = AreaProf / 100 / 100
        Wx = Wy / 100 / 100 / 100
        fy = fyk * 1000

        ' sollecitazioni
        Lavoro = QtSLU * L

        ' Cantilever demands from the line load over length Lprof. With Lavoro = 2.5 and Lprof =
        ' 1.5, MeY = 2.5·2.25/2 = 2.8125 and TagY = 3.75.
        MeY = Lavoro * Lprof ^ 2 / 2
        TagY = Lavoro * Lprof


        AvAnima = 0
        ' The shear area depends on the trimmed first three characters of the profile category.
        ' Any category not listed uses the full area A.
        Select Case Trim(Mid(CategProf, 1, 3))
            Case "IPN", "IPE", "HE", "U", "2U"
                ' Both flanges are removed. With A = 0.00164, Bprof = 100 and spesAli = 5.7, Av =
                ' 0.00164 − 0.00114 = 0.0005.
                AvAnima = A - 2 * Bprof * spesAli / 1000 / 1000
            Case "LU", "LV"
                AvAnima = A - Bprof * spesAli / 1000 / 1000
            Case "T", "2LU", "2LV"
                AvAnima = 0.9 * (A - Bprof * spesAli / 1000 / 1000)
            Case "PCC"
                AvAnima = 2 * A / PIGRECO
            Case "PCQ", "PCR"
                AvAnima = A * Hprof / (Bprof + Hprof)
            Case Else
                AvAnima = A
        End Select

        ' Shear resistance Av·fy/(√3·γM). It is also the divisor in the bending reduction below,
        ' so a zero AvAnima makes that ratio undefined.
        VcRdY = AvAnima * fy / (Math.Sqrt(3) * GammaM)

        ' Bending strength is reduced only when shear exceeds half the shear resistance.
        If TagY <= 0.5 * VcRdY Then
            McRdY = Wx * fy / GammaM
        Else
            ' The interaction factor ρ = (2V/Vc − 1)². For V/Vc = 0.75, ρ = 0.25; at V = Vc it
            ' reaches 1.
            tmp = (2 * TagY / VcRdY - 1) ^ 2
            McRdY = (Wx - tmp * AvAnima ^ 2 / 4 / (spesAnima / 1000)) * fy / GammaM
            ' The reduced value is capped at the unreduced Wx·fy/γM.
            If McRdY > Wx * fy / GammaM Then McRdY = Wx * fy / GammaM
        End If
    End Sub
#End Region

#Region "Verifiche Balcone"
    ''' <summary>
    ''' Runs a full check and shows it on the results tab.
    ''' </summary>
    Public Sub VerificaBalcAcc()
        TabControl1.SelectedIndex = 1

        ' The order matters. Loads must exist before the stresses are derived, and the stresses
        ' before the text that prints them.
        CalcolaCarichi()
        CalcolaSollecitazioniResistenze()
        Calcola_Freccia()

        TSsave.Visible = True
        ' The flag is set before writing because both writers return immediately while it is
        ' False.
        DatiCalcAcc = True

        RichTextVerifica.Clear()
        Scrivi_RisultatiVerificaSLU(RichTextVerifica, True)
        Scrivi_RisultatiVerificaSLE(RichTextVerifica, True)

        ControllaStatoProgetto()
    End Sub
#End Region

#Region "Risultati Verifiche SLU"
    ''' <summary>
    ''' Appends the SLU text. The shear formula label is picked by the same category rule that chose
    ''' AvAnima, so the printed formula matches the one used.
    ''' </summary>
    Public Sub Scrivi_RisultatiVerificaSLU(ByVal RichText As RichTextBox, ByVal scriviTitoli As Boolean)
        Dim t As Object

        ' Nothing is written until a calculation has stored results.
        If Not DatiCalcAcc Then Exit Sub
        With RichText
            .AppendText(vbCrLf)
            If scriviTitoli Then
                .AppendText("        ")
                .SelectionFont = FontA12B
                .AppendText("VERIFICHE S.L.U." + vbCrLf)
            End If
            .SelectionFont = FontC10R

            t = Format(QtSLU, "###0.00")
            .AppendText("        Carico totale:       Q  = " + t.padleft(8, " ") + " kN/mq" + vbCrLf)

            ' Repeats the spacing conversion so the printed line load equals Lavoro.
            t = Format(QtSLU * intProf / 100, "###0.00")
            .AppendText("        Carico su 1 profilo: q  = " + t.padleft(8, " ") + " kN/ml" + vbCrLf)
            .AppendText(vbCrLf)

            ' The bending block is skipped when the design moment is zero.
            If MeY <> 0 Then
                .AppendText("        ")
                .SelectionFont = FontC10S
                .AppendText("VERIFICA FLESSIONE" + vbCrLf)
                .SelectionFont = FontC10R
                Scrivi_SolTensMom(MeY, RichText)
                .AppendText(vbCrLf)
            End If

            .AppendText("        ")
            .SelectionFont = FontC10S
            .AppendText("VERIFICA TAGLIO" + vbCrLf)
            .SelectionFont = FontC10R

            t = Format(TagY, "###0.00")
            .AppendText("        Vy,d    = q·L           = " + t.padleft(8, " ") + " kN" + vbCrLf)
            t = Format(VcRdY, "###0.00")
            .AppendText("        Vy,c,Rd = Av·fyk/V3·gM  = " + t.padleft(8, " ") + " kN" + vbCrLf)

            t = Format(AvAnima, "###0.000000")
            ' This Select mirrors the one in CalcolaSollecitazioniResistenze. Both must change
            ' together or the label will disagree with the value.
            Select Case Trim(Mid(CategProf, 1, 3))
                Case "IPN", "IPE", "HE", "U", "2U"
                    .AppendText("        Av      = A-2·B·tf      = " + t.padleft(8, " ") + " mq" + vbCrLf)
                Case "LU", "LV"
                    .AppendText("        Av      = A-B·tf        = " + t.padleft(8, " ") + " mq" + vbCrLf)
                Case "T", "2LU", "2LV"
                    .AppendText("        Av      = 0.9·(A-B·tf)  = " + t.padleft(8, " ") + " mq" + vbCrLf)
                Case "PCC"
                    .AppendText("        Av      = 2·A/3.14      = " + t.padleft(8, " ") + " mq" + vbCrLf)
                Case "PCQ", "PCR"
                    .AppendText("        Av      = A·H/(B+H)     = " + t.padleft(8, " ") + " mq" + vbCrLf)
                Case Else
                    .AppendText("        Av      = A             = " + t.padleft(8, " ") + " mq" + vbCrLf)
            End Select
            ' A utilisation ratio above 1 is printed in blue as a failed check. The colour is
            ' reset to black afterwards so later text is unaffected.
            t = Format(TagY / VcRdY, "###0.0000")
            If t <= 1 Then
                .SelectionColor = Color.Black
                .AppendText("        Vy,d / Vy,c,Rd          = " + t.padleft(8, " ") + " < 1     - VERIFICA" + vbCrLf)
            Else
                .SelectionColor = Color.Blue
                .AppendText("        Vy,d / Vy,c,Rd          = " + t.padleft(8, " ") + " > 1     - NON VERIFICA" + vbCrLf)
            End If
            .SelectionColor = Color.Black
        End With
    End Sub
#End Region

#Region "Risultati Verifiche SLE"
    ''' <summary>
    ''' Appends the SLE section, which consists only of the deflection output from Scrivi_Freccia.
    ''' </summary>
    Public Sub Scrivi_RisultatiVerificaSLE(ByVal RichText As RichTextBox, ByVal scriviTitoli As Boolean)
        If Not DatiCalcAcc Then Exit Sub

        With RichText
            .AppendText(vbCrLf)
            If scriviTitoli Then
                .AppendText("        ")
                .SelectionFont = FontA12B
                .AppendText("VERIFICHE S.L.E." + vbCrLf)
            End If
            .SelectionFont = FontC10R

            Scrivi_Freccia(RichText)

        End With
    End Sub
#End Region

#Region "Primitive di Scrittura Verifiche SLU"
    ''' <summary>
    ''' Writes the bending check for moment Mv against the stored McRdY. The branch repeats the
    ''' shear threshold test used in the calculation, so the explanation of the reduced yield stress
    ''' appears exactly when the reduction was applied.
    ''' </summary>
    Public Sub Scrivi_SolTensMom(ByVal Mv As Single, ByVal RichText As RichTextBox)
        Dim t As String

        With RichText
            t = Format(Mv, "##0.00")
            .SelectionFont = FontC10R
            .AppendText("        My,d    = q·L²/2        = " + t.PadLeft(8, " "c) + " kNm" + vbCrLf)

            t = Format(McRdY, "##0.00")
            If TagY <= 0.5 * VcRdY Then
                .AppendText("        My,c,Rd = Wy·fyk/gM     = " + t.PadLeft(8, " "c) + " kNm" + vbCrLf)
            Else
                .AppendText("        Essendo Vy,ed =" + Format(TagY, "##0.00") + " > 0.50·Vy,c,Rd =" + Format(0.5 * VcRdY, "##0.00") + " kN" + vbCrLf)
                .AppendText("        la resistenza a flessione si determina assumendo la tensione di snervamento ridotta:" + vbCrLf)
                ' Recomputes ρ from the stored TagY and VcRdY for display. It equals the tmp used
                ' in the calculation.
                .AppendText("            fyk,rid = (1-ro)·fyk   dove ro = (2Vy,ed/Vy,c,Rd -1)² = " + Format((2 * TagY / VcRdY - 1) ^ 2, "##0.00") + vbCrLf)
                .AppendText("        Risulta:" + vbCrLf)
                .AppendText("        My,c,Rd                 = " + t.PadLeft(8, " "c) + " kNm" + vbCrLf)
            End If

            ' The ratio divides by McRdY, so CalcolaSollecitazioniResistenze must have run first.
            t = Format(Mv / McRdY, "##0.00")
            If Mv / McRdY <= 1 Then
                .SelectionColor = Color.Black
                .AppendText("        My,d / My,c,Rd          = " + t.PadLeft(8, " "c) + "  < 1    - VERIFICA" + vbCrLf)
            Else
                .SelectionColor = Color.Blue
                .AppendText("        My,d / My,c,Rd          = " + t.PadLeft(8, " "c) + "  > 1    - NON VERIFICA" + vbCrLf)
            End If
            .AppendText(vbCrLf)
            .SelectionColor = Color.Black

        End With
    End Sub
#End Region

#Region "Scrivi Relazione e Tavole"
    ''' <summary>
    ''' Rebuilds the report from scratch. Each stamp index switches a section on: 1 introduction, 2
    ''' geometry, 3 analysis, 4 SLU, 5 SLE. Indices 6–8 switch on drawings inside sections 2 and 4.
    ''' </summary>
    Public Sub CreaRelBalcAcc()
        FrmRel.RichTextBox1.Clear()
        FrmRel.RichTextBox1.Text = ""


        If stamp(1) Then
            CreaRel_PremessaBalcAcc()
        End If

        If stamp(2) Then  'Geometria
            CreaRel_GeomSolaioBalcAcc()

            ' The geometry drawings use a 1000×400 canvas, while the SLU diagrams later use
            ' 1000×800.
            PicTmp.Width = 1000
            PicTmp.Height = 400

            If stamp(6) Then
                ' Each drawing is rendered onto a fresh white bitmap. The bitmap is assigned to
                ' PicTmp so the same image can be placed on the clipboard.
                Dim bmp_out As New Drawing.Bitmap(PicTmp.Width, PicTmp.Height)
                Dim Img As Graphics = Graphics.FromImage(bmp_out)
                Img.Clear(Color.White)
                PicTmp.Image = bmp_out
                DisegnaSezioneXX(PicTmp, 0, 0, PicTmp.Width, PicTmp.Height, Img)
                Img.Dispose()

                ' The image reaches the RichTextBox by replacing the clipboard contents with it
                ' and pasting. It is centred, and alignment is reset to left for the text that
                ' follows.
                Clipboard.Clear()
                Clipboard.SetData(DataFormats.Bitmap, PicTmp.Image)
                FrmRel.RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
                FrmRel.RichTextBox1.Paste()
                FrmRel.RichTextBox1.AppendText(vbCrLf)
                FrmRel.RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            End If

            If stamp(7) Then
                Dim bmp_out As New Drawing.Bitmap(PicTmp.Width, PicTmp.Height)
                Dim Img As Graphics = Graphics.FromImage(bmp_out)
                Img.Clear(Color.White)
                PicTmp.Image = bmp_out
                DisegnaSezioneYY(PicTmp, 0, 0, PicTmp.Width, PicTmp.Height, Img)
                Img.Dispose()

                Clipboard.Clear()
                Clipboard.SetData(DataFormats.Bitmap, PicTmp.Image)
                FrmRel.RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
                FrmRel.RichTextBox1.Paste()
                FrmRel.RichTextBox1.AppendText(vbCrLf)
                FrmRel.RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            End If
        End If

        If stamp(3) Then  'Analisi
            CreaRel_AnalisiBalcAcc()
        End If

        If stamp(4) Then  'SLU
            CreaRel_VerSLUBalcAcc()

            PicTmp.Width = 1000
            PicTmp.Height = 800

            If stamp(8) Then
                Dim bmp_out As New Drawing.Bitmap(PicTmp.Width, PicTmp.Height)
                Dim Img As Graphics = Graphics.FromImage(bmp_out)
                Img.Clear(Color.White)
                ' Here the bitmap is attached to PicTmp after drawing rather than before. The
                ' clipboard still receives the drawn bitmap.
                DisegnaDiagrammi(PicTmp, 0, 0, PicTmp.Width, PicTmp.Height, Img, "FrmAcc")
                PicTmp.Image = bmp_out
                Img.Dispose()

                Clipboard.Clear()
                Clipboard.SetData(DataFormats.Bitmap, PicTmp.Image)
                FrmRel.RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
                FrmRel.RichTextBox1.Paste()
                FrmRel.RichTextBox1.AppendText(vbCrLf)
                FrmRel.RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
            End If
        End If

        If stamp(5) Then  'SLE
            CreaRel_VerSLEBalcAcc()
        End If



        ' Focuses the report and puts the caret at the end of the text.
        FrmRel.RichTextBox1.Select()
        FrmRel.RichTextBox1.SelectionStart = Len(FrmRel.RichTextBox1.Text)
    End Sub

    ''' <summary>
    ''' Appends the fixed introduction to the report, naming the standards applied and the static
    ''' scheme.
    ''' </summary>
    Public Sub CreaRel_PremessaBalcAcc()
        With My.Forms.FrmRel.RichTextBox1
            .AppendText(vbCrLf)
            .SelectionFont = FontC10R
            .AppendText("     ")
            .SelectionFont = FontA12B
            .AppendText("PREMESSA" + vbCrLf)
            .SelectionFont = FontC10R

            .AppendText(vbCrLf)

            .AppendText("       Il progetto e la verifica del balcone in Acciaio viene condotto nei riguardi" + vbCrLf)
            .AppendText("     degli stati limite di esercizio e degli stati limite  ultimi,  ipotizzando  un" + vbCrLf)
            .AppendText("     comportamento elastico lineare dei materiali, nel rispetto della normativa:" + vbCrLf)

            .SelectionFont = FontC10B
            .AppendText("     LEGGE N.64 - 02/02/1974" + vbCrLf)
            .SelectionFont = FontC10R
            .AppendText("     Provvedimenti per  le  costruzioni con particolari prescrizioni per le zone" + vbCrLf)
            .AppendText("     sismiche." + vbCrLf)

            .SelectionFont = FontC10B
            .AppendText("     D.M.  17/01/2018" + vbCrLf)
            .SelectionFont = FontC10R
            .AppendText("     Norme tecniche per le costruzioni." + vbCrLf)
            .AppendText(vbCrLf)
            .AppendText("       Lo schema statico adottato è quello della trave incastrata alle estremità." + vbCrLf)
            .AppendText(vbCrLf)
        End With
    End Sub

#End Region

End Class
