Imports System.Data.OleDb

Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the project's stored values into the form, computes loads, writes the project back to
    ''' its database file and enlarges a picture while the mouse button is held. RiempiText sets
    ''' geometry, slab type, reinforcement and category list, then hands the load fields to
    ''' RiempiTextDaAnalisiCarichi, which also shows the results of CalcolaCarichi. SalvaBalcCA
    ''' opens the shared connection cnn, sends each group of values through AggiornaTabella as one
    ''' UPDATE per table row, and moves a progress bar between groups. MouseDown stores a picture's
    ''' bounds in RettangoloPic so that MouseUp can put them back.
    ''' </summary>
    Private Sub RiempiText()
        MyText1.Testo = lBalc
        MyText2.Testo = hBalc
        MyText3.Testo = hPign
        MyText4.Testo = bPign
        MyText5.Testo = bTrav

        ' During Load, FrmBalcCaAttivo is still False here, so setting these buttons does not run
        ' the slab-type change handler or its confirmation.
        RadioButton1.Checked = SolettaPiena
        RadioButton2.Checked = Not SolettaPiena
        MyText3.ReadOnlyMyT = SolettaPiena
        MyText4.ReadOnlyMyT = SolettaPiena
        MyText5.ReadOnlyMyT = SolettaPiena
        If SolettaPiena = True Then
            PictureBox1.BackgroundImage = My.Resources.BalcCa1
            PictureBox2.BackgroundImage = My.Resources.Soletta1
            MyText3.ColoreSfondo = Color.LightGray
            MyText4.ColoreSfondo = Color.LightGray
            MyText5.ColoreSfondo = Color.LightGray
            Label3.ForeColor = Color.Gray
            Label4.ForeColor = Color.Gray
            Label5.ForeColor = Color.Gray
        Else
            PictureBox1.BackgroundImage = My.Resources.BalcCa2
            PictureBox2.BackgroundImage = My.Resources.Soletta2
            MyText3.ColoreSfondo = Color.White
            MyText4.ColoreSfondo = Color.White
            MyText5.ColoreSfondo = Color.White
            Label3.ForeColor = Color.Black
            Label4.ForeColor = Color.Black
            Label5.ForeColor = Color.Black
        End If
        CheckBox2.Checked = ArmForchettoni

        Label6.Text = "Calcestruzzo Classe " & ClasseCls
        Label7.Text = "Acciaio Classe " & ClasseAcciaio

        ComboBox2.Items.Clear()
        ' Categ is read from index 1, so element 0 never appears in the list; with only element 0
        ' the list stays empty.
        For indice As Integer = 1 To UBound(Categ)
            ComboBox2.Items.Add(Categ(indice))
        Next
        ' Setting Text may raise the combo box change handler, which also does nothing while the
        ' flag is False.
        ComboBox2.Text = CategEdif

        RiempiTextDaAnalisiCarichi()
        ImpostadecimaliText(Me)
    End Sub

    Public Sub RiempiTextDaAnalisiCarichi()
        ' Each value is rounded to the decimal count of its own field.
        MyTextG1.Testo = FormatNumber(G1, MyTextG1.Ndecimali)
        MyTextG2.Testo = FormatNumber(G2, MyTextG2.Ndecimali)
        MyTextQ1.Testo = FormatNumber(Q1, MyTextQ1.Ndecimali)
        MyTextQ2.Testo = FormatNumber(Q21, MyTextQ2.Ndecimali)
        MyTextQ3.Testo = FormatNumber(Q3, MyTextQ3.Ndecimali)
        ' The shown total adds the five characteristic loads and leaves out Q22, e.g. G1 3, G2
        ' 1.5, Q1 4, Q21 0.6, Q3 1 give 10.1.
        MyTextQt.Testo = FormatNumber(G1 + G2 + Q1 + Q21 + Q3, MyTextQt.Ndecimali)
        MyTextQtSLU.Testo = FormatNumber(QtSLU, MyTextQtSLU.Ndecimali)
        MyTextQtSLEFreq.Testo = FormatNumber(QtSLE_Freq, MyTextQtSLEFreq.Ndecimali)
        MyTextQtSLEquasiP.Testo = FormatNumber(QtSLE_QuasiP, MyTextQtSLEquasiP.Ndecimali)
    End Sub

    ''' <summary>
    ''' Peso proprio G1 (kN/m²) dalla soletta piena, o dalla caldana, dai travetti e dalle pignatte
    ''' per metro di larghezza; poi i carichi massimi delle combinazioni SLU, SLE frequente e quasi
    ''' permanente.
    ''' </summary>
    Sub CalcolaCarichi()
        ' interTrav is one rib plus one block, the repeating width of a ribbed slab; hCald is the
        ' topping above the blocks.
        interTrav = bTrav + bPign
        hCald = hBalc - hPign
        If SolettaPiena Then
            ' Heights are divided by 100 before use, e.g. pPropCA 25 and hBalc 20 give G1 = 5.
            G1 = My.Settings.pPropCA * hBalc / 100
        ElseIf interTrav <> 0 Then
            ' Concrete counts for the topping plus the rib share of the block height, and blocks
            ' for their own share, e.g. hBalc 24, hPign 20, bPign 40, bTrav 10 give interTrav 50,
            ' hCald 4 and G1 = 25 × (0.04 + 0.04) + pPropPign × 0.16.
            G1 = My.Settings.pPropCA * (hCald / 100 + hPign / 100 * bTrav / interTrav) + My.Settings.pPropPign * hPign / 100 * bPign / interTrav
        Else
            ' A zero spacing would divide by zero, so G1 is set to 0 instead.
            G1 = 0
        End If

        ' Qtot is read right after each Determ_ call, because the same array serves all three
        ' combination sets; starting from 0 means no combinations or only negative totals give 0.
        Determ_QtotSLU()
        QtSLU = 0
        For i As Integer = 1 To nCombinaz
            If QtSLU < Qtot(i) Then QtSLU = Qtot(i)
        Next
        Determ_QtotSLE_Freq()
        QtSLE_Freq = 0
        For i As Integer = 1 To nCombinaz
            If QtSLE_Freq < Qtot(i) Then QtSLE_Freq = Qtot(i)
        Next
        Determ_QtotSLE_QuasiP()
        QtSLE_QuasiP = 0
        For i As Integer = 1 To nCombinaz
            If QtSLE_QuasiP < Qtot(i) Then QtSLE_QuasiP = Qtot(i)
        Next

        ' Any load change makes the stored check results out of date.
        DatiCalcCA = False
        RichTextVerifica.Text = "Verifica non Eseguita"
    End Sub

    ''' <summary>
    ''' Scrive nel File/Progetto tutti i dati che LeggiBalcCA legge; False se non è riuscito.
    ''' </summary>
    Public Function SalvaBalcCA() As Boolean
        ' When the connection fails, the reason comes back in MsgErr and nothing is written.
        If Not ApriConnessione(MsgErr) Then
            MsgBox("Errore nella Registrazione dei dati sul File/Progetto" & vbCrLf & NomeFileBalcCa & vbCrLf & MsgErr, MsgBoxStyle.Critical, "Update File/Progetto")
            Return False
        End If
        Try
            With FrmComando
                .LblIntervalloTimer.Text = 1200
                .Show()
                .lblComando.Text = "Salvataggio Progetto " & NomeFileBalcCa & " ... in corso"
                .ProgressBar1.Maximum = 100
                .ProgressBar1.Value = 10
            End With
            ' DoEvents lets the progress window paint before the writes block the form.
            My.Application.DoEvents()

            ' Every project keeps a single row with ID 1; each name given here must match a column
            ' of the table.
            AggiornaTabella("BalconeCementoArmato", 1, "lBalc", lBalc, "hBalc", hBalc, "SolettaPiena", SolettaPiena, "hPign", hPign,
                "bPign", bPign, "bTrav", bTrav, "hCald", hCald, "ArmForchettoni", ArmForchettoni, "ClasseCls", ClasseCls, "Rck", Rck,
                "Fck", Fck, "gammaC", gammaC, "alfaCC", alfaCC, "Fcm", Fcm, "Fctm", Fctm, "Fctk05", Fctk05, "Fctk95", Fctk95, "Ec", Ec,
                "eps_c2", eps_c2, "eps_cu", eps_cu, "Fcd", Fcd, "Fctd", Fctd, "ClasseAcciaio", ClasseAcciaio, "Fyk", Fyk, "gammaS", gammaS,
                "Fyd", Fyd, "Es", Es, "eps_yd", eps_yd, "eps_ud", eps_ud, "Coprif", Coprif, "controllaDuttilità", controllaDuttilità,
                "CategoriaEdificio", CategEdif, "DatiCalc", DatiCalcCA, "DatiFer", DatiFer, "QtSLU", QtSLU, "QtSLE_Freq", QtSLE_Freq,
                "QtSLE_QuasiP", QtSLE_QuasiP, "MeY", MeY, "MeY_Freq", MeY_Freq, "MeY_QuasiP", MeY_QuasiP, "TagY", TagY, "McRdY", McRdY,
                "VcRdY", VcRdY, "AsInf", AsInf, "strAsInf", strAsInf, "AsSup", AsSup, "strAsSup", strAsSup, "Dstaffe", Dstaffe,
                "Pstaffe", Pstaffe, "epsFreq", epsFreq, "DsmFreq", DsmFreq, "WkFreq", WkFreq, "epsQuasiP", epsQuasiP,
                "DsmQuasiP", DsmQuasiP, "WkQuasiP", WkQuasiP, "minNFer", minNFer, "minDFer", minDFer, "maxDFer", maxDFer,
                "minFRip", minFRip, "maxFRip", maxFRip, "minPRip", minPRip, "maxPRip", maxPRip)
            FrmComando.ProgressBar1.Value = 40

            ' The value of miu is written to the column named m.
            Dim Carichi As New List(Of Object) From {"G1", G1, "G2", G2, "Q1", Q1, "Q21", Q21, "Q22", Q22, "descrVMD", descrVMD,
                "CarNeve", CarNeve, "Zona", Zona, "Hslm", Hslm, "Ce", Ce, "Ct", Ct, "m", miu, "strQsk", strQsk, "Qsk", Qsk,
                "strQs", strQs, "Q3", Q3}
            ' Numbered names are built from the index, e.g. descrPNS1 and PNS1 up to descrPNS13
            ' and PNS13.
            For i As Integer = 1 To 13
                Carichi.AddRange({"descrPNS" & i, descrPNS(i), "PNS" & i, PNS(i)})
            Next
            For i As Integer = 1 To 5
                Carichi.AddRange({"descrVLD" & i, descrVLD(i), "VLD" & i, VLD(i)})
            Next
            AggiornaTabella("Carichi", 1, Carichi.ToArray())
            FrmComando.ProgressBar1.Value = 60

            AggiornaTabella("CoefSicAzioni", 1, "GammaM", GammaM, "GammaG1", GammaG1, "GammaG2", GammaG2, "GammaQ", GammaQ)
            ' One row per building category, with row ID equal to the category index.
            For nriC As Integer = 1 To UBound(Categ)
                AggiornaTabella("CoefSicCombinazioni", nriC, "Categoria", Categ(nriC), "X0", X0i(nriC), "X1", X1i(nriC), "X2", X2i(nriC))
            Next
            FrmComando.ProgressBar1.Value = 80

            AggiornaTabella("CoefSicSLE", 1, "CondizAmb", CondizAmb, "kT", kT, "k1", k1, "k2", k2, "k3", k3, "k4", k4,
                "WlimFreq", WlimFreq, "WlimQuasiP", WlimQuasiP)
            cnn.Close()
            FrmComando.ProgressBar1.Value = 100
            Return True
        Catch ex As Exception
            cnn.Close()
            MsgBox("Errore nel Salvataggio del Progetto Balcone in Cemento Armato:" & vbCrLf & NomeFileBalcCa & vbCrLf & ex.Message,
                   MsgBoxStyle.Critical, "Salva Progetto Balcone in Cemento Armato")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' UPDATE della riga ID con le coppie nome, valore; i valori sono scritti come testo nel formato
    ''' corrente, come LeggiBalcCA li legge.
    ''' </summary>
    Private Sub AggiornaTabella(Tabella As String, ID As Integer, ParamArray Campi() As Object)
        ' OleDb binds parameters by position, so the values are added in the same order as the
        ' question marks and ID last to match the final WHERE; e.g. {"a", 1, "b", 2} gives "SET
        ' a=?, b=? WHERE ID=?". An odd-length list fails when reading the value after the last
        ' name.
        Dim cmd As New OleDbCommand("", cnn)
        Dim Elenco As New List(Of String)
        For i As Integer = 0 To Campi.Length - 1 Step 2
            Elenco.Add(Campi(i) & "=?")
            ' CStr formats numbers with the current culture.
            cmd.Parameters.AddWithValue(Campi(i), CStr(Campi(i + 1)))
        Next
        cmd.Parameters.AddWithValue("ID", ID)
        cmd.CommandText = "UPDATE " & Tabella & " SET " & String.Join(", ", Elenco) & " WHERE ID=?"
        cmd.ExecuteNonQuery()
    End Sub

    'posto e misura dell'immagine prima dell'ingrandimento
    Private RettangoloPic As Rectangle

    ' permette di visualizzare immagini a grandezza naturale
    Private Sub PictureBox_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown, PictureBox2.MouseDown, PictureBox4.MouseDown
        Dim Pic As PictureBox = sender
        ' The bounds are saved before Dock = Fill replaces them, so MouseUp can restore the
        ' original size and place.
        RettangoloPic = Pic.Bounds
        ' BringToFront puts the picture above its sibling controls while it fills the container.
        Pic.BringToFront()
        Pic.Dock = DockStyle.Fill
        ' Center shows the image at its natural size instead of scaled.
        Pic.BackgroundImageLayout = ImageLayout.Center
    End Sub

    Private Sub PictureBox_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp, PictureBox2.MouseUp, PictureBox4.MouseUp
        Dim Pic As PictureBox = sender
        'sotto Mono Dock = None rimette solo i valori di Bounds, non la finestra: la si ridimensiona da quelli pieni
        Pic.Bounds = Pic.Bounds
        Pic.Dock = DockStyle.None
        Pic.Bounds = RettangoloPic
        ' PictureBox1 goes back to Stretch and the other two to Zoom.
        Pic.BackgroundImageLayout = If(Pic Is PictureBox1, ImageLayout.Stretch, ImageLayout.Zoom)
    End Sub

End Class
