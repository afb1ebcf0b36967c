' Sizes and checks the bars of a reinforced concrete section and writes the results as fixed-width
' tables into RichTextBox controls. CalcolaArmaturaSezRet sizes a rectangular section (SezRet): it
' starts from a minimum bar string, adds bars until the N,M domain resistance covers the design
' moment and the tension percentage meets its minimum, then logs the shear check. The T-section
' path builds or reloads SezT (CreaSezT, CaricaSezT) before VerificaSezTSLU and VerificaSezTSLE
' run on it, and it copies results into form fields such as AsInf, McRdY, WkFreq and WkQuasiP.
' DatiCalcCA records whether the last calculation succeeded, and the table writer checks it before
' printing anything. DatiFer decides whether bars are recalculated or taken from the stored
' fields.
Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

    Public Sub CalcolaArmaturaSezRet()
        Dim Ok As Boolean = True
        Dim ErrTxt As String = ""
        Dim Esito As Long
        'Sezione Rettangolare Semplicemente Armata
        SezRet.stringaAs_inf = Trim(Str(minNFer)) & "f" & Trim(Str(minDFer))
        SezRet.As_inf = ModFENRATRA.clsVerSez.EstraiAs(SezRet.stringaAs_inf)
        If controllaDuttilità Then
            RichTextVerifica.AppendText("Impostazione Ferri Minimi da Normativa As" & vbCrLf)
            ' The three lines print the code limits for a 1000 mm wide strip with d = (hBalc -
            ' Coprif)·10 mm; e.g. hBalc=20, Coprif=3 gives d=170, so Asmin by 0.0013·b·d is
            ' 1.3·170 = 221 and the upper limit 0.04·b·H is 40·200 = 8000.
            RichTextVerifica.AppendText("Asmin>=0,26·fctm·b·d/fyk=" & Format(0.26 * Fctm * 1000.0# * (hBalc * 10 - Coprif * 10) / Fyk, "0") & vbCrLf)
            RichTextVerifica.AppendText("Asmin>=0,0013·b·d       =" & Format(1.3 * (hBalc * 10 - Coprif * 10), "0") & vbCrLf)
            RichTextVerifica.AppendText("As   < 0,04·b·H         =" & Format(40.0# * hBalc * 10, "0") & vbCrLf)
            ' Asks the section generator to set the bottom bars to the code minimum; failure is
            ' reported through Ok and ErrTxt, not by an exception. The As printed next is read
            ' back from SezRet after this call.
            ModFENRATRA.clsVerSez.ImpostaFerriNorm(SIM_VSCASL20.PosizioneFerri.As_inf, Ok, ErrTxt)
            If Not Ok Then
                RichTextVerifica.AppendText(vbCrLf & "Impossibile Procedere" & vbCrLf & ErrTxt & vbCrLf)
                ' Every failure path clears DatiCalcCA and returns, so
                ' Scrivi_RisultatiVerificaTabelle prints "Verifica non Eseguita" rather than stale
                ' tables.
                DatiCalcCA = False
                Exit Sub
            Else
                RichTextVerifica.AppendText("                  As=" & Format(SezRet.As_inf, "0") & " (" & SezRet.stringaAs_inf & ")" & vbCrLf)
                RichTextVerifica.AppendText(vbCrLf)
            End If
        End If
        ' With ArmForchettoni the top face mirrors the bottom face, including any minimum set
        ' above. Otherwise the top face restarts from the plain minimum string, whatever
        ' ImpostaFerriNorm did to the bottom.
        If ArmForchettoni Then
            SezRet.stringaAs_sup = SezRet.stringaAs_inf
            SezRet.As_sup = SezRet.As_inf
        Else
            SezRet.stringaAs_sup = Trim(Str(minNFer)) & "f" & Trim(Str(minDFer))
            SezRet.As_sup = ModFENRATRA.clsVerSez.EstraiAs(SezRet.stringaAs_sup)
        End If
        RichTextVerifica.AppendText("Verifica Sforzo Normale e Flessione: Calcolo Dominio N,M" & vbCrLf)
        ' The first domain run gives the starting MrdY for the loop test below; only Ok is
        ' checked, and Esito is not used.
        Esito = SezRet.CalcolaNMDominioSezRett("Y", Ok, ErrTxt)
        If Not Ok Then
            RichTextVerifica.AppendText(vbCrLf & "Impossibile Procedere" & vbCrLf & ErrTxt & vbCrLf)
            DatiCalcCA = False
            Exit Sub
        End If
        ' Each pass adds bars and reruns the N,M domain. The loop ends only when |MrdY| >= |Med_y|
        ' or aumentaFerri reports failure. A positive Med_y adds bottom bars (As_inf); zero or
        ' negative adds top bars (As_sup). With ArmForchettoni the bottom bars are always
        ' increased and then copied to the top face.
        Do While Math.Abs(SezRet.MrdY) < Math.Abs(SezRet.Med_y)
            RichTextVerifica.AppendText("Mrd=" & Format(SezRet.MrdY, "0.00") & " < Med=" & Format(SezRet.Med_y, "0.00") & " Incremento Armatura" & vbCrLf)
            If SezRet.Med_y > 0 OrElse ArmForchettoni Then
                ModFENRATRA.clsVerSez.aumentaFerri(SIM_VSCASL20.PosizioneFerri.As_inf, Ok, ErrTxt)
            Else
                ModFENRATRA.clsVerSez.aumentaFerri(SIM_VSCASL20.PosizioneFerri.As_sup, Ok, ErrTxt)
            End If
            If Not Ok Then
                RichTextVerifica.AppendText(vbCrLf & "Impossibile Procedere" & vbCrLf & ErrTxt & vbCrLf)
                DatiCalcCA = False
                Exit Sub
            End If
            ' The copy must come before the domain is rerun, so that the new MrdY reflects the
            ' mirrored top bars.
            If ArmForchettoni Then
                SezRet.stringaAs_sup = SezRet.stringaAs_inf
                SezRet.As_sup = SezRet.As_inf
            End If
            RichTextVerifica.AppendText("As=" & Format(SezRet.As_inf, "0") & " (" & SezRet.stringaAs_inf & ") ; A's= " & Format(SezRet.As_sup, "0") & " (" & SezRet.stringaAs_sup & ")" & vbCrLf)
            ' Moves the caret to the end and repaints, so the log stays visible and scrolled while
            ' the loop runs.
            RichTextVerifica.SelectionStart = Len(RichTextVerifica.Text)
            RichTextVerifica.Refresh()
            Esito = SezRet.CalcolaNMDominioSezRett("Y", Ok, ErrTxt)
            If Not Ok Then
                RichTextVerifica.AppendText(vbCrLf & "Impossibile Procedere" & vbCrLf & ErrTxt & vbCrLf)
                DatiCalcCA = False
                Exit Sub
            End If
        Loop
        RichTextVerifica.AppendText("Mrd=" & Format(SezRet.MrdY, "0.00") & " >= Med=" & Format(SezRet.Med_y, "0.00") & vbCrLf)
        RichTextVerifica.AppendText("As=" & Format(SezRet.As_inf, "0") & " (" & SezRet.stringaAs_inf & ") ; A's= " & Format(SezRet.As_sup, "0") & " (" & SezRet.stringaAs_sup & ")" & vbCrLf)
        RichTextVerifica.AppendText(vbCrLf)
        If controllaDuttilità Then
            RichTextVerifica.AppendText("Verifica Percentuale Armatura Tesa" & vbCrLf)
            ' The If only decides how the result is logged: an equal percentage goes to the Else
            ' branch and is printed with ">". Inside the loop only bottom bars are added, and the
            ' loop ends only when percAs reaches percMinAs or aumentaFerri fails.
            If SezRet.percAs < SezRet.percMinAs Then
                Do While SezRet.percAs < SezRet.percMinAs
                    RichTextVerifica.AppendText("Percentuale Armatura Tesa = " & Format(SezRet.percAs, "0.00000") & " < Perc,min = " & Format(SezRet.percMinAs, "0.0000") & vbCrLf)
                    ModFENRATRA.clsVerSez.aumentaFerri(SIM_VSCASL20.PosizioneFerri.As_inf, Ok, ErrTxt)
                    If Not Ok Then
                        RichTextVerifica.AppendText(vbCrLf & "Impossibile Procedere" & vbCrLf & ErrTxt & vbCrLf)
                        DatiCalcCA = False
                        Exit Sub
                    End If
                    If ArmForchettoni Then
                        SezRet.stringaAs_sup = SezRet.stringaAs_inf
                        SezRet.As_sup = SezRet.As_inf
                    End If
                    RichTextVerifica.AppendText("As=" & Format(SezRet.As_inf, "0") & " (" & SezRet.stringaAs_inf & ") ; A's= " & Format(SezRet.As_sup, "0") & " (" & SezRet.stringaAs_sup & ")" & vbCrLf)
                Loop
                RichTextVerifica.AppendText(vbCrLf)
            Else
                RichTextVerifica.AppendText("Percentuale Armatura Tesa = " & Format(SezRet.percAs, "0.00000") & " > Perc,min = " & Format(SezRet.percMinAs, "0.0000") & vbCrLf)
            End If
        End If
        RichTextVerifica.AppendText("Verifica a Taglio" & vbCrLf)
        ' Calcola_Ripartizione sets Dstaffe and Pstaffe, which are then copied into SezRet as
        ' single-leg stirrups before the shear check reads them.
        Call Calcola_Ripartizione()
        SezRet.fStaffe = Dstaffe
        SezRet.nBracciaStaffe = 1
        SezRet.passoStaffe = Pstaffe
        ' AsRip() is divided by 100 for cm²/m and Pstaffe by 10 for cm, e.g. AsRip()=565 and
        ' Pstaffe=200 print "5.65 cm²/m (1ø8/20 cm)" when Dstaffe is 8.
        RichTextVerifica.AppendText("AsRip = " & Format(AsRip() / 100.0F, "0.00") & " cm²/m  (1ø" & Trim(Str(Dstaffe)) & "/" & Trim(Str(Pstaffe / 10.0F)) & " cm)" & vbCrLf)
        ' SezRet("Z") is the shear value printed as Ved; an exactly equal pair falls to the Else
        ' branch and is printed with ">".
        If SezRet.Vrcd("Z") < SezRet("Z") Then
            RichTextVerifica.AppendText("Vrd = " & Format(SezRet.Vrcd("Z"), "0") & " < Ved = " & Format(SezRet("Z"), "0") & vbCrLf)
        Else
            RichTextVerifica.AppendText("Vrd = " & Format(SezRet.Vrcd("Z"), "0") & " > Ved = " & Format(SezRet("Z"), "0") & vbCrLf)
        End If
        RichTextVerifica.AppendText(vbCrLf)
        ' DatiFer = 1 keeps VerificaSezTSLU on its calculate branch, because it treats any value
        ' up to 1 as "calculate the bars" rather than "reuse AsInf and AsSup".
        DatiCalcCA = True
        DatiFer = 1
    End Sub
    ''' <summary>
    ''' If the last calculation failed, the whole text of the box is replaced, not appended to.
    ''' Otherwise the ultimate-state table and then the service-state table are appended, each
    ''' choosing the rectangular or T version from SolettaPiena.
    ''' </summary>
    Public Sub Scrivi_RisultatiVerificaTabelle(RichText As RichTextBox, scriviTitoli As Boolean, ShowMsgErr As Boolean)
        With RichText
            .SelectionFont = ModFENRATRA.FontC10R

            If Not DatiCalcCA Then
                .Text = "Verifica non Eseguita"
            Else
                Call .AppendText(vbCrLf)

                If scriviTitoli Then
                    With RichText
                        Call .AppendText("      ")
                        .SelectionFont = ModFENRATRA.FontA12B
                        Call .AppendText("VERIFICHE S.L.U." & vbCrLf)
                        Call .AppendText(vbCrLf)
                    End With
                End If

                ' Resets the body font after the optional bold title, so the table is not written
                ' in the title font.
                .SelectionFont = ModFENRATRA.FontC10R
                If SolettaPiena Then
                    Call ScriviTabellaSezRetSLU(RichText, ShowMsgErr)
                Else
                    Call ScriviTabellaSezTSLU(RichText, ShowMsgErr)
                End If

                If scriviTitoli Then
                    With RichText
                        Call .AppendText("      ")
                        .SelectionFont = ModFENRATRA.FontA12B
                        Call .AppendText("VERIFICHE S.L.E." & vbCrLf)
                        Call .AppendText(vbCrLf)
                    End With
                End If

                If SolettaPiena Then
                    Call ScriviTabellaSezRetSLE(RichText)
                Else
                    Call ScriviTabellaSezTSLE(RichText)
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes one two-row table; each cell is padded to a fixed width so the columns line up under
    ''' the header strings Int and Est in a monospaced font.
    ''' </summary>
    Public Sub ScriviTabellaSezRetSLU(Rich As System.Windows.Forms.RichTextBox, ShowMsgErr As Boolean)
        Dim ss As String, tt As String, mssgErr As String
        Dim Qua As String = "      -----------------------------------------------------------------------------------------" & vbCrLf
        Dim Int As String = "      |  B(mm) |My(kN·m)|Descrizione          |  As(mmq/ml.)          |  A's(mmq/ml.)         |" & vbCrLf
        Dim Est As String = "      |  H(mm) | Tz(kN) |Mrd(kN·m)| My / Mrdy |f st./passo | Vrd (kN) | Ved / Vrd | Req. Dutt.|" & vbCrLf
        With Rich
            Call .AppendText("      Combinazione di Carico Fondamentale      Q = " & Format(QtSLU, "###0.00") & " kN/ml" & vbCrLf)
            .SelectionColor = Color.Blue
            Call .AppendText(Qua)
            .SelectionColor = Color.Black
            Call .AppendText(Int)
            .SelectionColor = Color.Blue
            Call .AppendText("      ")
            ss = SezRet.Base
            Call .AppendText("| " & ss.PadLeft(6))
            ss = Format(SezRet.Med_y, "0.00")
            Call .AppendText(" |" & ss.PadLeft(7))
            ' The description is cut to 19 characters and then padded, so it always takes exactly
            ' 20; e.g. "Sezione Incastro" (16 chars) gets 4 trailing spaces.
            tt = Mid(SezRet.DescrSezione, 1, 19)
            Do While Len(tt) < 20
                tt = tt & " "
            Loop
            Call .AppendText(" |" & tt)
            ss = SezRet.As_inf
            Call .AppendText(" |" & ss.PadLeft(5))
            ' Padding to 17 happens before "f" becomes "ø", a one-for-one swap that keeps the
            ' width; a longer bar string is not cut and pushes the rest of the row right.
            tt = " (" & Trim$(SezRet.stringaAs_inf) & ")"
            Do While Len(tt) < 17
                tt = tt & " "
            Loop
            tt = Replace$(tt, "f", "ø")
            Call .AppendText(tt)
            ss = SezRet.As_sup
            Call .AppendText(" |" & ss.PadLeft(5))
            tt = " (" & Trim$(SezRet.stringaAs_sup) & ")"
            Do While Len(tt) < 17
                tt = tt & " "
            Loop
            tt = Replace$(tt, "f", "ø")
            Call .AppendText(tt)
            Call .AppendText(" |" & vbCrLf)
            .SelectionColor = Color.Black
            Call .AppendText(Est)
            .SelectionColor = Color.Blue
            ss = SezRet.Altezza
            Call .AppendText("      | " & ss.PadLeft(6))
            ss = Format(SezRet.Taglio_z, "0.00")
            Call .AppendText(" |" & ss.PadLeft(7))
            ss = Format(SezRet.MrdY, "0.00")
            Call .AppendText(" |" & ss.PadLeft(8))
            ' Usage ratio My/Mrd, e.g. Med_y=12.5 and MrdY=20 give "0.625" and " < 1 ". The
            ' formatted string is compared with 1, so a ratio that rounds to "1.000" is
            ' highlighted as "> 1".
            ss = Format(SezRet.Med_y / SezRet.MrdY, "0.000")
            Call .AppendText(" |" & ss.PadLeft(6))
            If ss < 1.0# Then
                Call .AppendText(" < 1 ")
            Else
                .SelectionBackColor = Color.Yellow
                Call .AppendText(" > 1 ")
                .SelectionBackColor = Color.White
            End If
            Call .AppendText("|")
            ' The stirrup cell is highlighted when the distribution steel is below 20% of AsMax(),
            ' e.g. below 200 when AsMax() is 1000. The back colour is reset after the cell.
            If AsRip() < 0.2 * AsMax() Then
                .SelectionBackColor = Color.Yellow
            End If

            ss = SezRet.fStaffe
            Call .AppendText(ss.PadLeft(4))
            ss = FormatNumber(SezRet.passoStaffe / 10.0F, 0)
            Call .AppendText(" /" & ss.PadLeft(3) & "cm")
            .SelectionBackColor = Color.White

            ' The column under "Vrd" shows Vrd_cls, and the next cell is Ved divided by that
            ' value, rounded and compared with 1 in the same way as the moment ratio.
            Dim Ved As Single = SezRet("Z")
            Dim Ved_cls As Single = SezRet.Vrd_cls("Z")
            ss = Format(Ved_cls, "0.00")
            Call .AppendText(" | " & ss.PadLeft(8))
            ss = Format(Ved / Ved_cls, "0.000")
            Call .AppendText(" | ")
            If ss < 1.0# Then
                Call .AppendText(ss.PadLeft(5) & " < 1 ")
            Else
                .SelectionBackColor = Color.Yellow
                Call .AppendText(ss.PadLeft(5) & " > 1 ")
                .SelectionBackColor = Color.White
            End If
            ' ControlloFerri returns an empty string when the bars pass. Otherwise the last cell
            ' reads "n.a.", and the message also goes to TxtMsg only when ShowMsgErr is set.
            mssgErr = ControlloFerri()
            If mssgErr <> "" Then
                If ShowMsgErr Then Call TxtMsg.AppendText(mssgErr)
                Call .AppendText("|    n.a.   |" & vbCrLf)
            Else
                Call .AppendText("| Verifica  |" & vbCrLf)
            End If
            .SelectionColor = Color.Black
            Call .AppendText(Qua)
            Call .AppendText(vbCrLf)
        End With
    End Sub
    ''' <summary>
    ''' Prints two crack-width blocks, frequent and then quasi-permanent, from the shared fields
    ''' that VerificaSezTSLE fills from SezT (epsFreq, DsmFreq, WkFreq and the QuasiP set).
    ''' </summary>
    Public Sub ScriviTabellaSezRetSLE(Rich As System.Windows.Forms.RichTextBox)
        Dim ss As Object
        Dim Che As String = "      -----------------------------------------------------------------------------------------" & vbCrLf
        With Rich
            .SelectionFont = ModFENRATRA.FontC10R
            Call .AppendText("      Combinazione di Carico Frequente         Q = " & Format(QtSLE_Freq, "###0.00") & " kN/ml")
            Call .AppendText("   My = " & Format(MeY_Freq, "###0.00") & " kNm   Wlim = " & Format(WlimFreq, "###0.00") & " mm." & vbCrLf)
            Call .AppendText(Che)
            Call .AppendText("      | ")
            Call .AppendText("Verifica Fessurazione  ")
            ' Only the single letter is written in FontS11R; the font is switched back at once, so
            ' the "sm = value" text that follows keeps the table font.
            .SelectionFont = ModFENRATRA.FontS11R
            Call .AppendText("e")
            .SelectionFont = ModFENRATRA.FontC10R
            ss = Format(epsFreq, "0.000000")
            Call .AppendText("sm = " + ss.PadLeft(8) + "  ")
            .SelectionFont = ModFENRATRA.FontS11R
            Call .AppendText("D")
            .SelectionFont = ModFENRATRA.FontC10R
            ss = Format(DsmFreq, "0.0000")
            Call .AppendText("sm = " + ss.PadLeft(8) + "  ")
            ss = Format(WkFreq, "0.000")
            Call .AppendText(" Wk = " + ss.PadLeft(5) + " ")
            ' A crack width equal to the limit counts as verified; only a larger one gets the
            ' yellow "Non Ver." marker.
            If WkFreq <= WlimFreq Then
                Call .AppendText("< W.lim. Verifica ")
            Else
                Call .AppendText("> W.lim. ")
                .SelectionBackColor = Color.Yellow
                Call .AppendText("Non Ver. ")
                .SelectionBackColor = Color.White
            End If
            Call .AppendText(" |" & vbCrLf)
            Call .AppendText(Che)
            Call .AppendText(vbCrLf)

            .SelectionFont = ModFENRATRA.FontC10R
            Call .AppendText("      Combinazione di Carico Quasi Permanente  Q = " & Format(QtSLE_QuasiP, "###0.00") & " kN/ml")
            Call .AppendText("   My = " & Format(MeY_QuasiP, "###0.00") & " kNm   Wlim = " & Format(WlimQuasiP, "###0.00") & " mm." & vbCrLf)
            Call .AppendText(Che)
            Call .AppendText("      | ")
            Call .AppendText("Verifica Fessurazione  ")
            .SelectionFont = ModFENRATRA.FontS11R
            Call .AppendText("e")
            .SelectionFont = ModFENRATRA.FontC10R
            ss = Format(epsQuasiP, "0.000000")
            Call .AppendText("sm = " + ss.PadLeft(8) + "  ")
            .SelectionFont = ModFENRATRA.FontS11R
            Call .AppendText("D")
            .SelectionFont = ModFENRATRA.FontC10R
            ss = Format(DsmQuasiP, "0.0000")
            Call .AppendText("sm = " + ss.PadLeft(8) + "  ")
            ss = Format(WkQuasiP, "0.000")
            Call .AppendText(" Wk = " + ss.PadLeft(5) + " ")
            If WkQuasiP <= WlimQuasiP Then
                Call .AppendText("< W.lim. Verifica ")
            Else
                Call .AppendText("> W.lim. ")
                .SelectionBackColor = Color.Yellow
                Call .AppendText("Non Ver. ")
                .SelectionBackColor = Color.White
            End If
            Call .AppendText(" |" & vbCrLf)
            Call .AppendText(Che)
            Call .AppendText(vbCrLf)
        End With
    End Sub
    ''' <summary>
    ''' Builds the T section inside the shared generator ModFENRATRA.clsVerSez. Dimensions are
    ''' multiplied by 10 as in the rectangular path, and the moment MeY, shear TagY and bar limits
    ''' go to CreaSezT before the material is attached.
    ''' </summary>
    Public Sub CreaSezT()
        SezT = Nothing
        SezT = New SIM_VSCASL20.clsSezT

        ModFENRATRA.clsVerSez.CreaSezT("Trave", "Sezione Incastro",
                                  interTrav * 10, bTrav * 10,
                                  hBalc * 10, hCald * 10,
                                  Coprif * 10, Coprif * 10,
                                  MeY, 0, 0, 0, TagY,
                                  minNFer, minDFer, maxDFer)

        ModFENRATRA.clsVerSez.CreaMateriale_Sezione(ClasseCls, Rck, Fck, gammaC, alfaCC, Fcm, Fctm, Fctk05, Fctk95, Ec, eps_c2, eps_cu, Fcd, Fctd,
                ClasseAcciaio, Fyk, gammaS, Es, Fyd, eps_yd, eps_ud)

        ' The new section is taken as the one at index Sezioni.Count(), the last one in the
        ' collection, and it is also made the current section. CaricaSezT starts from a new
        ' generator so that this index points to the section just created.
        ModFENRATRA.clsVerSez.SezioneCorrente = ModFENRATRA.clsVerSez.Sezioni.Count()
        SezT = ModFENRATRA.clsVerSez.SezT(ModFENRATRA.clsVerSez.Sezioni.Count())
        ' Default stirrups: maxPRip spacing with two legs. VerificaSezTSLU later replaces them
        ' with Dstaffe/Pstaffe and one leg.
        SezT.passoStaffe = maxPRip
        SezT.nBracciaStaffe = 2
        SezT.fStaffe = minFRip
    End Sub
    Public Sub CaricaSezT()
        ' A fresh generator empties the section list before CreaSezT, so earlier sections cannot
        ' be picked up by the Count-based lookup.
        ModFENRATRA.clsVerSez = New SIM_VSCASL20.clsGenVerSez
        Call CreaSezT()
        SezT.As_inf = AsInf
        SezT.stringaAs_inf = strAsInf
        SezT.As_sup = AsSup
        SezT.stringaAs_sup = strAsSup
        SezT.passoStaffe = Pstaffe
        SezT.fStaffe = Dstaffe
        ' The design moment is stored with the sign opposite to MeY, as VerificaSezTSLU also does;
        ' MrdY is filled from the saved McRdY rather than recalculated.
        SezT.Med_y = -MeY
        SezT.MrdY = McRdY
        SezT.Taglio_z = TagY

    End Sub
    ''' <summary>
    ''' Needs SezT to exist, from CreaSezT or CaricaSezT. With DatiFer up to 1, the bars are sized
    ''' by CalcolaArmaturaSezT. Otherwise the saved bars are loaded and only the domain and stirrups
    ''' are recalculated.
    ''' </summary>
    Public Sub VerificaSezTSLU()
        Dim Ok As Boolean = True
        Dim ErrTxt As String = ""
        Dim Esito As Long
        SezT.Med_y = -MeY
        If DatiFer <= 1 Then
            Call CalcolaArmaturaSezT()
            If Not DatiCalcCA Then Exit Sub
        Else
            SezT.As_inf = AsInf
            SezT.stringaAs_inf = strAsInf
            SezT.As_sup = AsSup
            SezT.stringaAs_sup = strAsSup
            SezT.passoStaffe = Pstaffe
            SezT.fStaffe = Dstaffe
            Esito = SezT.CalcolaNMDominioSezT("Y", Ok, ErrTxt)
            If Not Ok Then
                RichTextVerifica.AppendText(vbCrLf & ErrTxt & vbCrLf)
                DatiCalcCA = False
                Exit Sub
            End If
            Call Calcola_Ripartizione()
            SezT.fStaffe = Dstaffe
            ' Overrides the two-leg default from CreaSezT, so the shear resistance copied below
            ' uses single-leg stirrups.
            SezT.nBracciaStaffe = 1
            SezT.passoStaffe = Pstaffe
        End If
        ' A bar-rule message does not stop the run by itself: the user chooses in FrmMsg, and only
        ' a No answer clears DatiCalcCA. The "interrupted" note goes to the log only on the
        ' calculate branch.
        ErrTxt = ControlloFerri()
        If ErrTxt <> "" Then
            Call TxtMsg.AppendText(ErrTxt)
            ErrTxt = "Attenzione!" & vbCrLf & ErrTxt
            FrmMsg.Label1.Text = "Controllo Ferri"
            FrmMsg.Label2.Text = ErrTxt
            FrmMsg.Label3.Text = "Procedere lo stesso con il Calcolo ?"
            FrmMsg.CheckBox1.Visible = False
            FrmMsg.CheckBox1.Text = "Calcolo Balcone"
            If FrmMsg.ShowDialog() = System.Windows.Forms.DialogResult.No Then
                If DatiFer <= 1 Then
                    RichTextVerifica.AppendText("Calcolo Interrotto dall'utente" & vbCrLf)
                End If
                DatiCalcCA = False
                Exit Sub
            End If
        End If
        ' Results are copied back into the form fields only after every check above has passed.
        ' Later runs with DatiFer above 1 and the table writers read these fields.
        McRdY = SezT.MrdY
        VcRdY = SezT.Vrcd("Z")
        AsInf = SezT.As_inf
        strAsInf = SezT.stringaAs_inf
        AsSup = SezT.As_sup
        strAsSup = SezT.stringaAs_sup
        DatiCalcCA = True
    End Sub
    Public Sub VerificaSezTSLE()
        Dim Ok As Boolean = True
        Dim ErrTxt As String = ""
        Dim Esito As Long
        ' The same SezT is used for both combinations. Each call overwrites EPSsm, DELTAsm and Wk,
        ' so the frequent values must be saved before Med_Fes is switched. SezT keeps the
        ' quasi-permanent moment afterwards.
        SezT.Med_Fes = MeY_Freq
        Esito = SezT.CalcolaWkFessure(Ok, ErrTxt)
        If Not Ok Then
            RichTextVerifica.AppendText(vbCrLf & ErrTxt & vbCrLf)
            DatiCalcCA = False
            Exit Sub
        End If
        epsFreq = SezT.EPSsm
        DsmFreq = SezT.DELTAsm
        WkFreq = SezT.Wk

        SezT.Med_Fes = MeY_QuasiP
        Esito = SezT.CalcolaWkFessure(Ok, ErrTxt)
        If Not Ok Then
            RichTextVerifica.AppendText(vbCrLf & ErrTxt & vbCrLf)
            DatiCalcCA = False
            Exit Sub
        End If
        epsQuasiP = SezT.EPSsm
        DsmQuasiP = SezT.DELTAsm
        WkQuasiP = SezT.Wk

        ' DatiCalcCA is set only after both crack calculations succeed; a failure in either one
        ' leaves it False.
        DatiCalcCA = True
    End Sub

End Class
