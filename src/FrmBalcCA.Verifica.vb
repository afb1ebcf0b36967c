' Checks a reinforced-concrete cantilever slab, either solid or ribbed with blocks, at the
' ultimate and serviceability limit states. The combination routines fill the shared arrays Qk and
' CoefQk and then sum one total per leading variable load into Qtot. VerificaBalcCA turns QtSLU,
' QtSLE_Freq and QtSLE_QuasiP into root moments and shear, builds a section in clsGenVerSez, and
' runs the ultimate check and then the crack-width checks. DatiCalcCA is the flag each stage sets
' or clears; the SLE stage and the results table run only while it is True. Every text-box edit
' clears it, so earlier results are never shown as current.
Imports SIM_VSCASL20
Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------
    'DATI GENERALI
    'Pignatte/polistirolo
    'Cls
    'Acciaio
    'Ambiente
    '--------------------------------------------------------------------
    'CARICHI E SOLLECITAZIONI
    'Coeff.Parziali
    'Coeff.Combinazione
    'Azioni Permanenti            
    'Azione Variabile
    '--------------------------------------------------------------------
    Public Sub Determ_Qk_Combinaz(ByVal TipoCombin As String)
        ' i is the load-category row used to look up the coefficients for Q1 and Q21. Q3 later
        ' overwrites it, which is harmless because Q3 is the last load handled.
        Dim i As Integer = ModFENRATRA.IndiceCategCar(CategEdif)
        nCombinaz = 0
        ' Only nonzero variable loads get a slot in the 1-based arrays Qk and CoefQk. nCombinaz
        ' counts the slots. This first ReDim has no Preserve, so it discards arrays left over from
        ' a previous call.
        If Not (Q1 = 0) Then
            nCombinaz += 1
            ReDim Qk(nCombinaz)
            Qk(nCombinaz) = Q1
            ReDim CoefQk(nCombinaz)
            ' An unrecognised TipoCombin leaves the coefficient at the array default of zero.
            Select Case TipoCombin
                Case "SLU"
                    CoefQk(nCombinaz) = X0i(i)
                Case "SLE_Freq"
                    CoefQk(nCombinaz) = X1i(i)
                Case "SLE_QuasiP"
                    CoefQk(nCombinaz) = X2i(i)
            End Select
        End If
        'Si deve inserire una ulteriore variabile
        If Not (Q21 = 0) Then
            nCombinaz += 1
            ' Preserve keeps the Q1 slot when it exists. When Q1 was zero, this still only resizes
            ' the array to a single slot.
            ReDim Preserve Qk(nCombinaz)
            Qk(nCombinaz) = Q21
            ReDim Preserve CoefQk(nCombinaz)
            Select Case TipoCombin
                Case "SLU"
                    CoefQk(nCombinaz) = X0i(i)
                Case "SLE_Freq"
                    CoefQk(nCombinaz) = X1i(i)
                Case "SLE_QuasiP"
                    CoefQk(nCombinaz) = X2i(i)
            End Select
        End If
        'Si deve inserire il Carico Mobile
        If Not (Q3 = 0) Then
            nCombinaz += 1
            ReDim Preserve Qk(nCombinaz)
            Qk(nCombinaz) = Q3
            ReDim Preserve CoefQk(nCombinaz)
            ' The moving load takes its coefficients from row 11 or row 12, chosen by Hslm,
            ' instead of the building-category row.
            If Hslm <= 1000 Then
                i = 11
            Else
                i = 12
            End If
            Select Case TipoCombin
                Case "SLU"
                    CoefQk(nCombinaz) = X0i(i)
                Case "SLE_Freq"
                    CoefQk(nCombinaz) = X1i(i)
                Case "SLE_QuasiP"
                    CoefQk(nCombinaz) = X2i(i)
            End Select
        End If
        ' With no variable load, one zero slot is created so that the loops from 1 To nCombinaz
        ' still produce one permanent-load-only total.
        If nCombinaz = 0 Then
            nCombinaz = 1
            ReDim Preserve Qk(nCombinaz)
            Qk(nCombinaz) = 0
            ReDim Preserve CoefQk(nCombinaz)
            CoefQk(nCombinaz) = 0
        End If
    End Sub
    ''' <summary>
    ''' Gives one ultimate total per leading load: the factored permanent loads, plus the leading
    ''' load at full GammaQ, plus each other load at GammaQ times its CoefQk. Example: GammaG1·G1 +
    ''' GammaG2·G2 = 6.9, GammaQ = 1.5, Q1 = 2 with coefficient 0.7, Q3 = 4 with coefficient 0.6.
    ''' Then Qtot(1) = 6.9 + 3 + 3.6 = 13.5 and Qtot(2) = 6.9 + 2.1 + 6 = 15.0.
    ''' </summary>
    Public Sub Determ_QtotSLU()
        Dim i, j As Integer

        Determ_Qk_Combinaz("SLU")
        ReDim Qtot(nCombinaz)
        For i = 1 To nCombinaz
            Qtot(i) = GammaG1 * G1 + GammaG2 * G2
            For j = 1 To nCombinaz
                If j = i Then
                    Qtot(i) = Qtot(i) + GammaQ * Qk(j)
                Else
                    Qtot(i) = Qtot(i) + GammaQ * CoefQk(j) * Qk(j)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Unfactored permanent loads; the leading load takes its frequent coefficient and the
    ''' others their quasi-permanent coefficient.
    ''' </summary>
    Public Sub Determ_QtotSLE_Freq()
        Dim i, j As Integer

        ' CoefQk holds only one set of coefficients at a time. The non-leading quasi-permanent
        ' terms are therefore summed first, and the second call below replaces CoefQk with
        ' frequent coefficients for the leading term. The load values are unchanged, so nCombinaz
        ' and Qtot keep their sizes between the two calls.
        Determ_Qk_Combinaz("SLE_QuasiP")
        ReDim Qtot(nCombinaz)
        For i = 1 To nCombinaz
            Qtot(i) = G1 + G2
            For j = 1 To nCombinaz
                If j <> i Then
                    Qtot(i) = Qtot(i) + CoefQk(j) * Qk(j)
                End If
            Next
        Next
        Determ_Qk_Combinaz("SLE_Freq")
        For i = 1 To nCombinaz
            Qtot(i) = Qtot(i) + CoefQk(i) * Qk(i)
        Next
    End Sub
    ''' <summary>
    ''' Unfactored permanent loads, every variable load scaled by its quasi-permanent coefficient.
    ''' </summary>
    Public Sub Determ_QtotSLE_QuasiP()
        Dim i, j As Integer

        ' No load is treated as leading, so every Qtot entry comes out equal.
        Determ_Qk_Combinaz("SLE_QuasiP")
        ReDim Qtot(nCombinaz)
        For i = 1 To nCombinaz
            Qtot(i) = G1 + G2
            For j = 1 To nCombinaz
                Qtot(i) = Qtot(i) + CoefQk(j) * Qk(j)
            Next
        Next
    End Sub
    '--------------------------------------------------------------------    
    'VARIABILI DI POSIZIONE e DIAMETRI DEI FERRI 
    '----------------------------------------------------------------
    'SOLLECITAZIONI e VERIFICHE
    'SOLLECITANTI
    'RESISTENTI
    'Verifiche SLE
    'Freq
    'QuasiPerm
    '----------------------------------------------------------------
#Region "InputTesto"
    Private Sub MyText1_TestoChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyText1.TestoChanged
        ' The flag gates all handlers, so a text change made while it is False touches no data.
        If FrmBalcCaAttivo = False Then Exit Sub
        ' Each edit shows the save button, clears DatiCalcCA and replaces the result text. The
        ' user must then rerun the check before results count again. Non-numeric input is stored
        ' as 0.
        TSsaveCA.Visible = True
        DatiCalcCA = False
        RichTextVerifica.Text = "Verifica non Eseguita"
        If IsNumeric(MyText1.Testo) Then
            lBalc = CSng(MyText1.Testo)         'Luce Balcone
        Else
            lBalc = 0
        End If
        ControllaStatoProgetto()
        DisegnaBalcone()
    End Sub
    Private Sub MyText2_TestoChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyText2.TestoChanged
        If FrmBalcCaAttivo = False Then Exit Sub
        TSsaveCA.Visible = True
        DatiCalcCA = False
        RichTextVerifica.Text = "Verifica non Eseguita"
        If IsNumeric(MyText2.Testo) Then
            hBalc = CSng(MyText2.Testo)         'Spessore 
        Else
            hBalc = 0
        End If
        ' Thickness affects self-weight, so loads are recomputed and redisplayed. The span edit
        ' above skips this step and only redraws.
        CalcolaCarichi()
        'Visualizza valore dei Carichi e Momenti nella TextBox Carichi
        RiempiTextDaAnalisiCarichi()
        ControllaStatoProgetto()
        DisegnaBalcone()
    End Sub
    Private Sub MyText3_TestoChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyText3.TestoChanged
        If FrmBalcCaAttivo = False Then Exit Sub
        TSsaveCA.Visible = True
        DatiCalcCA = False
        RichTextVerifica.Text = "Verifica non Eseguita"
        If IsNumeric(MyText3.Testo) Then
            hPign = CSng(MyText3.Testo)         'Altezza Pignatta
        Else
            hPign = 0
        End If
        CalcolaCarichi()
        'Visualizza valore dei Carichi e Momenti nella TextBox Carichi
        RiempiTextDaAnalisiCarichi()
        ControllaStatoProgetto()
        DisegnaBalcone()

    End Sub
    Private Sub MyText4_TestoChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyText4.TestoChanged
        If FrmBalcCaAttivo = False Then Exit Sub
        TSsaveCA.Visible = True
        DatiCalcCA = False
        RichTextVerifica.Text = "Verifica non Eseguita"
        If IsNumeric(MyText4.Testo) Then
            bPign = CSng(MyText4.Testo)         'Base Pignatta
        Else
            bPign = 0
        End If
        ' interTrav is the rib spacing, block plus rib width. VerificaBalcCA divides it by 100 to
        ' scale the load per unit width down to one rib. It is recomputed here and in the MyText5
        ' handler so that either edit keeps it current.
        interTrav = bTrav + bPign
        CalcolaCarichi()
        'Visualizza valore dei Carichi e Momenti nella TextBox Carichi
        RiempiTextDaAnalisiCarichi()
        ControllaStatoProgetto()
        DisegnaBalcone()

    End Sub
    Private Sub MyText5_TestoChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyText5.TestoChanged
        If FrmBalcCaAttivo = False Then Exit Sub
        TSsaveCA.Visible = True
        DatiCalcCA = False
        RichTextVerifica.Text = "Verifica non Eseguita"
        If IsNumeric(MyText5.Testo) Then
            bTrav = CSng(MyText5.Testo)         'Base Travetto
        Else
            bTrav = 0
        End If
        interTrav = bTrav + bPign
        CalcolaCarichi()
        'Visualizza valore dei Carichi e Momenti nella TextBox Carichi
        RiempiTextDaAnalisiCarichi()
        ControllaStatoProgetto()
        DisegnaBalcone()

    End Sub
#End Region

    Private Sub TSverifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSverifica.Click
        TxtMsg.Text = ""
        Dim msg As String = ControllaDatiBalcCA()
        If msg <> "" Then
            TxtMsg.Text = msg
            Beep()
            ' A message starting with "Inserire" comes from a non-numeric field and stops the
            ' check. Any other message, such as the thin-topping warning, only asks for
            ' confirmation.
            If Mid(msg, 1, 8) = "Inserire" Then
                msg = "Impossibile Procedere!" & msg
                MsgBox(msg, MsgBoxStyle.Critical, "Verifica Balcone")
                Exit Sub
            Else
                msg = "Attenzione!" & vbCrLf & msg & vbCrLf
                msg = msg & "Procedere comunque con la Verifica?"
                If MsgBox(msg, vbQuestion + vbYesNo, "Esegui Verifica") = vbNo Then Exit Sub
            End If
        End If
        ' Any image on the "Carichi" node other than index 2 makes the code warn and ask before
        ' continuing.
        If TreeView1.Nodes("Carichi").ImageIndex <> 2 Then
            Beep()
            msg = "Attenzione!" & vbCrLf
            msg = msg & TreeView1.Nodes("Carichi").Text & vbCrLf & vbCrLf
            msg = msg & "Procedere comunque con la Verifica?"
            If MsgBox(msg, vbQuestion + vbYesNo, "Esegui Verifica") = vbNo Then Exit Sub
        End If
        ' DatiFer = 2 means the bars were edited by hand. Resetting it to 0 sends
        ' VerificaSezRetSLU down the path that designs new reinforcement, which overwrites those
        ' edits.
        If DatiCalcCA And DatiFer = 2 Then
            Beep()
            msg = "Attenzione!" & vbCrLf
            msg = msg & "Rieseguendo il Calcolo, le modifiche apportate ai Ferri, verranno annullate." & vbCrLf
            msg = msg & "Procedere con il Calcolo ?"
            If MsgBox(msg, vbInformation + vbYesNo, "Ricalcola Balcone") = vbNo Then Exit Sub
            DatiFer = 0
        End If
        VerificaBalcCA()

    End Sub
    Private Function ControllaDatiBalcCA() As String
        Dim msg As String
        msg = ""
        ' Each failing test overwrites msg rather than appending to it, so only the last failure
        ' is reported. All of these messages start with "Inserire".
        If Not (IsNumeric(MyText1.Testo)) Then
            msg = "Inserire Luce Balcone con formato numerico corretto" & vbCrLf
        End If

        If Not (IsNumeric(MyText2.Testo)) Then
            msg = "Inserire Spessore Balcone con formato numerico corretto" & vbCrLf
        End If

        If RadioButton2.Checked Then
            If Not (IsNumeric(MyText3.Testo)) Then
                msg = "Inserire Altezza Pignatte con formato numerico corretto" & vbCrLf
            End If
            If Not (IsNumeric(MyText4.Testo)) Then
                msg = "Inserire Base Pignatte con formato numerico corretto" & vbCrLf
            End If
            If Not (IsNumeric(MyText5.Testo)) Then
                msg = "Inserire Base Travetti con formato numerico corretto" & vbCrLf
            End If
            ' The topping check runs only when every field parsed. Example: total thickness 20 and
            ' block height 17 give s = 3.00, below 4, which produces the warning.
            If msg = "" Then
                Dim s As Single
                s = CSng(MyText2.Testo) - CSng(MyText3.Testo)
                If s < 4 Then msg = "Spessore caldana s = H-hp = " & Format(s, "0.00") & "cm. < 4cm." & vbCrLf
            End If
        End If
        Return msg

    End Function
    Public Sub VerificaBalcCA()
        ' A fresh clsGenVerSez is created on each run, so sections from earlier runs are not
        ' carried over.
        clsVerSez = Nothing
        clsVerSez = New clsGenVerSez
        TabControl1.SelectedIndex = 1
        RichTextVerifica.Clear()
        RichTextVerifica.SelectionFont = FontC10R
        If SolettaPiena Then
            'Caso Soletta Piena
            'Momento Flettente
            MeY = QtSLU * lBalc ^ 2 / 2
            TagY = QtSLU * lBalc
            MeY_Freq = QtSLE_Freq * lBalc ^ 2 / 2
            MeY_QuasiP = QtSLE_QuasiP * lBalc ^ 2 / 2
            CreaSezRet()
            VerificaSezRetSLU()
            ' The crack-width check is skipped when the ultimate stage failed or was cancelled.
            If DatiCalcCA = False Then Exit Sub
            VerificaSezRetSLE()
        Else
            'Soletta con Pignatte/Polistirolo
            'Momento Flettente
            MeY = QtSLU * (interTrav / 100) * lBalc ^ 2 / 2
            TagY = QtSLU * (interTrav / 100) * lBalc
            MeY_Freq = QtSLE_Freq * (interTrav / 100) * lBalc ^ 2 / 2
            MeY_QuasiP = QtSLE_QuasiP * (interTrav / 100) * lBalc ^ 2 / 2
            CreaSezT()
            VerificaSezTSLU()
            If DatiCalcCA = False Then Exit Sub
            VerificaSezTSLE()
        End If
        ' The results table is written only when both stages left DatiCalcCA True.
        If DatiCalcCA Then
            RichTextVerifica.Clear()
            Scrivi_RisultatiVerificaTabelle(RichTextVerifica, True, True)
        End If
        ControllaStatoProgetto()
        TSsaveCA.Visible = True
    End Sub
    Public Sub CreaSezRet()
        SezRet = Nothing
        SezRet = New clsSezRett
        ' Thickness and cover are multiplied by 10 before clsVerSez receives them.
        Dim b1 As Single = hBalc * 10
        Dim h1 As Single = Coprif * 10
        Dim c1 As Single = Coprif * 10
        'Sezione in Cls del Balcone
        clsVerSez.CreaSezRett("Trave", "Sezione Incastro", 1000, b1, h1, c1, MeY, 0, 0, 0, TagY, minNFer, minDFer, maxDFer)
        'Crea e Cfg Materiali
        clsVerSez.CreaMateriale_Sezione(ClasseCls, Rck, Fck, gammaC, alfaCC, Fcm, Fctm, Fctk05, Fctk95, Ec, eps_c2, eps_cu, Fcd, Fctd, ClasseAcciaio, Fyk, gammaS, Es, Fyd, eps_yd, eps_ud)
        'Legge l'ultima SezRet
        clsVerSez.SezioneCorrente = clsVerSez.Sezioni.Count
        ' The section just created is the last one in Sezioni, so it is read back by that count
        ' and made current. Stirrups start at maxPRip spacing, with 2 legs and diameter minFRip.
        SezRet = clsVerSez.SezRet(clsVerSez.Sezioni.Count)
        SezRet.passoStaffe = maxPRip        'Inizio
        SezRet.nBracciaStaffe = 2
        SezRet.fStaffe = minFRip
    End Sub
    Public Sub CaricaSezRet()
        clsVerSez = New clsGenVerSez
        CreaSezRet()
        'Carica le sollecitazioni in clsSezRett e clsSezT
        SezRet.As_inf = AsSup
        SezRet.stringaAs_inf = strAsSup
        SezRet.As_sup = AsInf
        SezRet.stringaAs_sup = strAsInf
        SezRet.passoStaffe = Pstaffe
        SezRet.fStaffe = Dstaffe

        SezRet.Med_y = MeY
        SezRet.MrdY = McRdY
        SezRet.Taglio_z = TagY
    End Sub
    Public Sub VerificaSezRetSLU()
        '------------------------------------------------------------
        'CALCOLO CLS e FER A FLESSIONE
        Dim Esito As Boolean = True
        Dim msg As String = ""
        SezRet.Med_y = MeY
        ' DatiFer of 0 or 1 designs new reinforcement. Any larger value checks the bars already
        ' stored in the globals.
        If DatiFer <= 1 Then
            'Verifica Calcolo Nuove Armature
            CalcolaArmaturaSezRet()
            If DatiCalcCA = False Then Exit Sub
        Else
            'Verifica Calcolo Manuale Armature

            'Carica le sollecitazioni in clsSezRett 
            SezRet.As_inf = AsSup
            SezRet.stringaAs_inf = strAsSup
            SezRet.As_sup = AsInf
            SezRet.stringaAs_sup = strAsInf
            SezRet.passoStaffe = Pstaffe
            SezRet.fStaffe = Dstaffe

            ' For manual bars, the resisting moment is computed from the stored areas. A failure
            ' is written to the report and stops the run.
            SezRet.CalcolaNMDominioSezRett("Y", Esito, msg)   'Calcola Mr e il Vano
            If Esito = False Then                       'Controlla 
                RichTextVerifica.AppendText(vbNewLine & msg & vbNewLine)
                DatiCalcCA = False
                Exit Sub
            End If

            Calcola_Ripartizione()
            'Cambia il rapporto s/c da 2 a 1, così come per il Dcr
            SezRet.fStaffe = Dstaffe
            SezRet.nBracciaStaffe = 1
            SezRet.passoStaffe = Pstaffe
        End If
        msg = ControlloFerri()
        If msg <> "" Then
            TxtMsg.AppendText(msg)
            msg = "Attenzione!" & vbCrLf & msg
            FrmMsg.Label1.Text = "Controllo Ferri"
            FrmMsg.Label2.Text = msg
            FrmMsg.Label3.Text = "Procedere lo stesso con il Calcolo ?"
            FrmMsg.CheckBox1.Visible = False
            FrmMsg.CheckBox1.Text = "Calcolo Balcone"
            ' Answering No to the bar-check warnings clears DatiCalcCA, which makes VerificaBalcCA
            ' skip the crack-width check.
            If FrmMsg.ShowDialog = System.Windows.Forms.DialogResult.No Then
                If DatiFer <= 1 Then
                    RichTextVerifica.AppendText("Calcolo Interrotto dall'utente" & vbCrLf)
                End If
                DatiCalcCA = False : Exit Sub
            End If
        End If
        'Carica i valori calcolati nelle Variabili Globali
        AsInf = SezRet.As_sup
        strAsInf = SezRet.stringaAs_sup
        AsSup = SezRet.As_inf
        strAsSup = SezRet.stringaAs_inf
        McRdY = SezRet.MrdY
        VcRdY = SezRet.Vrcd("Z")
        DatiCalcCA = True
    End Sub
    Public Sub VerificaSezRetSLE()
        '------------------------------------------------------------
        'VERIFICA SLE       

        Dim Esito As Boolean = True
        Dim msg As String = ""

        ' The same section is checked twice, first with the frequent moment and then with the
        ' quasi-permanent moment.
        SezRet.Med_Fes = MeY_Freq
        SezRet.CalcolaWkFessure(Esito, msg)
        If Esito = False Then
            RichTextVerifica.AppendText(vbNewLine & msg & vbNewLine)
            DatiCalcCA = False : Exit Sub
        End If

        ' Strain, crack spacing and crack width are copied out right away, because the second
        ' CalcolaWkFessure call overwrites them.
        epsFreq = SezRet.EPSsm
        DsmFreq = SezRet.DELTAsm
        WkFreq = SezRet.Wk

        SezRet.Med_Fes = MeY_QuasiP
        SezRet.CalcolaWkFessure(Esito, msg)
        If Esito = False Then
            RichTextVerifica.AppendText(vbNewLine & msg & vbNewLine)
            DatiCalcCA = False : Exit Sub
        End If

        epsQuasiP = SezRet.EPSsm
        DsmQuasiP = SezRet.DELTAsm
        WkQuasiP = SezRet.Wk

        DatiCalcCA = True
    End Sub
End Class
