' Sizes the bars of a T-section balcony rib and writes its ultimate-limit-state (SLU) and
' serviceability (SLE) checks into rich text boxes. It also lets the user edit bars and stirrups
' in FrmFerri and re-runs the checks on the new values. CalcolaArmaturaSezT starts from the
' minimum bar string and raises SezT's bars until the bending resistance covers the design moment,
' then reports shear. It leaves DatiCalcCA and DatiFer set, and TSferri_Click requires both before
' opening the editor. ArmForchettoni makes the top reinforcement a copy of the bottom one wherever
' bars change, and controllaDuttilità switches the code-minimum and percentage checks on or off.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing.Brushes
Imports System.Drawing.Drawing2D
Imports SIM_VSCASL20

Partial Public Class FrmBalcCA

    Inherits System.Windows.Forms.Form




    Public Sub CalcolaArmaturaSezT()
        'si utilizza un ciclo while perché meglio controllare che non
        'si raggiungeno errori o altro
        'inoltre se con l'aumento dell'armatura  
        'si supera il limite di verifica allora questo è un 
        Dim OkAsInf As Boolean = True
        Dim Messaggio As String = ""


        ' Builds the bar string as count, "f", diameter; Trim drops the leading space Str gives
        ' positive numbers, so minNFer=2 and minDFer=12 give "2f12".
        SezT.stringaAs_inf = Trim(Str(minNFer)) + "f" + Trim(Str(minDFer))
        SezT.As_inf = clsVerSez.EstraiAs(SezT.stringaAs_inf)
        If controllaDuttilità Then
            RichTextVerifica.AppendText("Impostazione Ferri Minimi da Normativa As" & vbCrLf)
            ' The width b is fixed at 1000 and depth d is (hBalc-Coprif)*10; for example hBalc=20
            ' and Coprif=3 give d=170.
            RichTextVerifica.AppendText("Asmin>=0,26·fctm·b·d/fyk=" & Format(0.26 * Fctm * 1000.0 * (hBalc * 10 - Coprif * 10) / Fyk, "0") & vbCrLf)
            ' 1.3·d equals 0.0013·1000·d, so with d=170 this line prints 221.
            RichTextVerifica.AppendText("Asmin>=0,0013·b·d       =" & Format(1.3 * (hBalc * 10 - Coprif * 10), "0") & vbCrLf)
            ' 40·hBalc·10 equals 0.04·1000·H, so hBalc=20 prints 8000 as the upper bound.
            RichTextVerifica.AppendText("As   < 0,04·b·H         =" & Format(40.0 * hBalc * 10, "0") & vbCrLf)

            clsVerSez.ImpostaFerriNorm(PosizioneFerri.As_inf, OkAsInf, Messaggio)

            If OkAsInf = False Then

                RichTextVerifica.AppendText(vbCrLf + "Impossibile Procedere" + vbCrLf + Messaggio + vbCrLf)

                DatiCalcCA = False
                Exit Sub
            End If
            ' Reports SezT.As_inf and its string as they stand after the code-minimum step.
            RichTextVerifica.AppendText("                  As=" & Format(SezT.As_inf, "0") & " (" & SezT.stringaAs_inf & ")" & vbCrLf)
            RichTextVerifica.AppendText(vbCrLf)
        End If

        If ArmForchettoni Then
            SezT.stringaAs_sup = SezT.stringaAs_inf
            SezT.As_sup = SezT.As_inf

        Else
            SezT.stringaAs_sup = Trim(Str(minNFer)) + "f" + Trim(Str(minDFer))
            SezT.As_sup = clsVerSez.EstraiAs(SezT.stringaAs_sup)

        End If

        RichTextVerifica.AppendText("Verifica Sforzo Normale e Flessione: Calcolo Dominio N,M" & vbCrLf)

        ' The domain must be computed before the loop, because MrdY is read in the loop condition.
        SezT.CalcolaNMDominioSezT("Y", OkAsInf, Messaggio)
        If OkAsInf = False Then
            RichTextVerifica.AppendText(vbCrLf + "Impossibile Procedere" + vbCrLf + Messaggio + vbCrLf)
            DatiCalcCA = False
            Exit Sub
        End If

        ' Each pass adds bars, re-syncs the top face if needed and recomputes the domain; the loop
        ' ends only when |MrdY| reaches |Med_y| or a step reports failure.
        While Abs(SezT.MrdY) < Abs(SezT.Med_y)
            RichTextVerifica.AppendText("Mrd=" & Format(SezT.MrdY, "0.00") & " < Med=" & Format(SezT.Med_y, "0.00") & " Incremento Armatura" & vbCrLf)

            ' The sign of Med_y picks the face that gets more bars: a positive moment adds bottom
            ' bars, any other value adds top bars. With ArmForchettoni the bottom bars are always
            ' increased and then copied to the top face.
            If SezT.Med_y > 0 OrElse ArmForchettoni Then

                clsVerSez.aumentaFerri(PosizioneFerri.As_inf, OkAsInf, Messaggio)
            Else
                clsVerSez.aumentaFerri(PosizioneFerri.As_sup, OkAsInf, Messaggio)
            End If

            If OkAsInf = False AndAlso OkAsInf = False Then
                RichTextVerifica.AppendText(vbCrLf + "Impossibile Procedere" + vbCrLf + Messaggio + vbCrLf)
                DatiCalcCA = False
                Exit Sub
            Else
                ' The copy is repeated after every increase, so with ArmForchettoni the two faces
                ' never differ when the domain is recomputed.
                If ArmForchettoni Then
                    SezT.stringaAs_sup = SezT.stringaAs_inf
                    SezT.As_sup = SezT.As_inf
                End If
                RichTextVerifica.AppendText("As=" & Format(SezT.As_inf, "0") & " (" & SezT.stringaAs_inf & ") ; A's= " & Format(SezT.As_sup, "0") & " (" & SezT.stringaAs_sup & ")" & vbCrLf)
            End If

            ' Moving the caret to the end and refreshing lets the log scroll and repaint while the
            ' loop is still running.
            RichTextVerifica.SelectionStart = Len(RichTextVerifica.Text)
            RichTextVerifica.Refresh()
            SezT.CalcolaNMDominioSezT("Y", OkAsInf, Messaggio)
            If OkAsInf = False Then

                RichTextVerifica.AppendText(vbCrLf + "Impossibile Procedere" + vbCrLf + Messaggio + vbCrLf)
                DatiCalcCA = False
                Exit Sub
            End If
        End While

        RichTextVerifica.AppendText("Mrd=" & Format(SezT.MrdY, "0.00") & " >= Med=" & Format(SezT.Med_y, "0.00") & vbCrLf)

        RichTextVerifica.AppendText("As=" & Format(SezT.As_inf, "0") & " (" & SezT.stringaAs_inf & ") ; A's= " & Format(SezT.As_sup, "0") & " (" & SezT.stringaAs_sup & ")" & vbCrLf)

        RichTextVerifica.AppendText(vbCrLf)

        If controllaDuttilità Then
            'Verifica Percentuale Minima Armatura Tesa
            RichTextVerifica.AppendText("Verifica Percentuale Armatura Tesa" & vbCrLf)

            ' The outer If only picks the message: a shortfall runs the loop and ends with a blank
            ' line, otherwise the ratio is printed with ">".
            If SezT.percAs < SezT.percMinAs Then
                While SezT.percAs < SezT.percMinAs
                    RichTextVerifica.AppendText("Percentuale Armatura Tesa = " & Format(SezT.percAs, "0.00000") & " < Perc,min = " & Format(SezT.percMinAs, "0.0000") & vbCrLf)

                    ' Only the bottom (tensioned) bars are raised here; the top ones follow them
                    ' only under ArmForchettoni.
                    clsVerSez.aumentaFerri(PosizioneFerri.As_inf, OkAsInf, Messaggio)

                    If OkAsInf = False Then

                        RichTextVerifica.AppendText(vbCrLf + "Impossibile Procedere" + vbCrLf + Messaggio + vbCrLf)
                        DatiCalcCA = False
                        Exit Sub
                    Else
                        If ArmForchettoni Then
                            SezT.stringaAs_sup = SezT.stringaAs_inf
                            SezT.As_sup = SezT.As_inf
                        End If
                        RichTextVerifica.AppendText("As=" & Format(SezT.As_inf, "0") & " (" & SezT.stringaAs_inf & ") ; A's= " & Format(SezT.As_sup, "0") & " (" & SezT.stringaAs_sup & ")" & vbCrLf)
                    End If

                End While

                RichTextVerifica.AppendText(vbCrLf)

            Else
                RichTextVerifica.AppendText("Percentuale Armatura Tesa = " & Format(SezT.percAs, "0.00000") & " > Perc,min = " & Format(SezT.percMinAs, "0.0000") & vbCrLf)
            End If
        End If

        RichTextVerifica.AppendText("Verifica a Taglio" & vbCrLf)

        ' Stirrups are modelled as one leg of diameter Dstaffe at pitch Pstaffe; dividing Pstaffe
        ' by 10 shows centimetres, so Pstaffe=200 prints "/20 cm".
        Call Calcola_Ripartizione()
        SezT.fStaffe = Dstaffe
        SezT.nBracciaStaffe = 1
        SezT.passoStaffe = Pstaffe
        ' AsRip()/100 is printed as cm²/m, so AsRip returns mm² per metre.
        RichTextVerifica.AppendText("AsRip = " & Format(AsRip() / 100, "0.00") & " cm²/m  (1ø" & Trim(Str(Dstaffe)) & "/" & Trim(Str(Pstaffe / 10)) & " cm)" & vbCrLf)

        ' The shear result is only reported; neither branch changes DatiCalcCA, so an unmet shear
        ' check still ends as a completed calculation.
        If SezT.Vrcd("Z") < SezT("Z") Then
            RichTextVerifica.AppendText("Vrd = " & Format(SezT.Vrcd("Z"), "0") & " < Ved = " & Format(SezT("Z"), "0") & vbCrLf)

        Else
            RichTextVerifica.AppendText("Vrd = " & Format(SezT.Vrcd("Z"), "0") & " > Ved = " & Format(SezT("Z"), "0") & vbCrLf)
        End If
        RichTextVerifica.AppendText(vbCrLf)
        ' These two flags are what TSferri_Click checks before it allows bars to be edited.
        DatiCalcCA = True
        DatiFer = 1
    End Sub

    ''' <summary>
    ''' Returns an empty string when nothing is flagged; each failed check appends its own lines, so
    ''' callers test for "" to see whether all checks passed.
    ''' </summary>
    Public Function ControlloFerri() As String


        Dim Messaggio As String = ""


        ' The minimum and maximum tension-steel ratios are checked only when ductility checks are
        ' enabled; SolettaPiena picks SezRet instead of SezT.
        If controllaDuttilità Then


            If SolettaPiena Then
                If SezRet.percAs < SezRet.percMinAs Then
                    Messaggio &= "Percentuale Armatura Tesa = " & Format(SezRet.percAs, "0.00000") & " < Perc,min = " & Format(SezRet.percMinAs, "0.0000") & vbCrLf
                End If
                If SezRet.percAs > SezRet.percMaxAs Then
                    Messaggio &= "Percentuale Armatura Tesa = " & Format(SezRet.percAs, "0.00000") & " > Perc,max = " & Format(SezRet.percMaxAs, "0.0000") & vbCrLf
                End If
            Else
                If SezT.percAs < SezT.percMinAs Then
                    Messaggio &= "Percentuale Armatura Tesa = " & Format(SezT.percAs, "0.00000") & " < Perc,min = " & Format(SezT.percMinAs, "0.0000") & vbCrLf
                End If
                If SezT.percAs > SezT.percMaxAs Then
                    Messaggio &= "Percentuale Armatura Tesa = " & Format(SezT.percAs, "0.00000") & " > Perc,max = " & Format(SezT.percMaxAs, "0.0000") & vbCrLf
                End If
            End If

        End If

        ' Flags distribution steel below 20% of AsMax; with AsMax=1000 the limit is 200, printed
        ' as 2.00 cm²/m.
        If AsRip() < 0.2 * AsMax() Then

            Messaggio &= "L'armatura di ripartizione determinata con i parametri specificati per i materiali:" & vbCrLf

            Messaggio &= "AsRip = " & Format(AsRip() / 100, "0.00") & " cm²/m  (1ø" & Trim(Str(Dstaffe)) & "/" & Trim(Str(Pstaffe / 10)) & " cm)" & vbCrLf

            Messaggio &= "è inferiore a:" & vbCrLf
            Messaggio &= "Asr   = 20%As = " & Format(0.2 * AsMax() / 100, "###0.00") & " cm²/m" & vbCrLf & vbCrLf

            Messaggio &= "Si consiglia di aumentarne il Diametro e/o diminuirne il Passo" & vbCrLf
        End If

        Return Messaggio

    End Function

    ''' <summary>
    ''' Writes the SLU table as two header/data row pairs of fixed-width text, blue for values and
    ''' black for borders. ShowMsgErr decides whether ControlloFerri's messages are also copied to
    ''' TxtMsg.
    ''' </summary>
    Public Sub ScriviTabellaSezTSLU(Rich As RichTextBox, ShowMsgErr As Boolean)
        Dim txtstr As String
        Dim StrTop As String = "      --------------------------------------------------------------------------------------------------" & vbCrLf

        Dim StrMid As String

        StrMid = "      | bt(mm) |  s(mm) | Tz(kN) |Mrd(kN·m)| My / Mrdy |f st./passo | Vrd (kN) | Ved / Vrd | Req. Dutt.|" & vbCrLf

        ' Each reinforcement header is padded with spaces to 22 characters so its column lines up,
        ' whatever the width of interTrav.
        Dim StrAs As String = "A's(mmq/" & Format(interTrav, "0") & "cm)"
        While Len(StrAs) < 22
            StrAs &= " "
        End While

        Dim txtstr1 As String = "      |  B(mm) |  H(mm) |My(kN·m)|Descrizione          | " & StrAs & "| "

        StrAs = "As(mmq/" & Format(interTrav, "0") & "cm)"
        While Len(StrAs) < 22
            StrAs &= " "
        End While

        txtstr1 &= StrAs & "|" & vbCrLf

        With Rich
            .AppendText("      Combinazione di Carico Fondamentale      Q = " & Format(QtSLU, "###0.00") & " kN/ml" & vbCrLf)

            .SelectionColor = Color.Black
            .AppendText(StrTop)
            .AppendText(txtstr1)
            .SelectionColor = Color.Blue
            .AppendText("      ")

            txtstr = SezT.Base
            .AppendText("| " & txtstr.PadLeft(6))


            txtstr = SezT.Altezza
            .AppendText(" | " & txtstr.PadLeft(6))


            txtstr = Format(Abs(SezT.Med_y), "0.00")
            .AppendText(" |" & txtstr.PadLeft(7))

            ' The description is cut to 19 characters and padded to 20, keeping the column width
            ' fixed.
            StrAs = Mid(SezT.DescrSezione, 1, 19)
            While Len(StrAs) < 20
                StrAs &= " "
            End While
            .AppendText(" |" & StrAs)

            txtstr = SezT.As_sup
            .AppendText(" |" & txtstr.PadLeft(5))
            StrAs = " (" & Trim(SezT.stringaAs_sup) & ")"
            While Len(StrAs) < 17
                StrAs &= " "
            End While
            ' "f" is replaced by "ø" only after padding; one character replaces one, so the width
            ' is unchanged.
            StrAs = Replace(StrAs, "f", "ø")
            .AppendText(StrAs)

            txtstr = SezT.As_inf
            .AppendText(" |" & txtstr.PadLeft(5))
            StrAs = " (" & Trim(SezT.stringaAs_inf) & ")"
            While Len(StrAs) < 17
                StrAs &= " "
            End While
            StrAs = Replace(StrAs, "f", "ø")
            .AppendText(StrAs)
            .AppendText(" |" & vbCrLf)
            .SelectionColor = Color.Black
            .AppendText(StrMid)
            .SelectionColor = Color.Blue

            txtstr = SezT.BaseInf
            .AppendText("      |" & txtstr.PadLeft(7))

            txtstr = SezT.SpessoreT
            .AppendText(" |" & txtstr.PadLeft(7))
            txtstr = Format(SezT.Taglio_z, "0.00")
            .AppendText(" |" & txtstr.PadLeft(7))

            txtstr = Format(SezT.MrdY, "0.00")
            .AppendText(" |" & txtstr.PadLeft(8))

            ' Bending utilisation: values below 1 are printed plain, and anything else is
            ' highlighted in yellow.
            txtstr = Format(Abs(SezT.Med_y / SezT.MrdY), "0.000")
            .AppendText(" |" & txtstr.PadLeft(6))

            If txtstr < 1 Then
                .AppendText(" < 1 ")
            Else
                .SelectionBackColor = Color.Yellow
                .AppendText(" > 1 ")
                .SelectionBackColor = Color.White
            End If

            .AppendText("|")
            ' Uses the same 20% test as ControlloFerri, so the stirrup cell turns yellow exactly
            ' when that warning is produced.
            If AsRip() < 0.2 * AsMax() Then
                .SelectionBackColor = Color.Yellow
            End If
            txtstr = SezT.fStaffe
            .AppendText(txtstr.PadLeft(4))

            txtstr = FormatNumber(SezT.passoStaffe / 10, 0)
            .AppendText(" /" & txtstr.PadLeft(3) & "cm")
            .SelectionBackColor = Color.White

            ' The column prints VRcd/VcdSLU, where VRcd comes from SezT("Z") and VcdSLU from
            ' SezT.Vrd_cls("Z").
            Dim VRcd As Single = SezT("Z")
            Dim VcdSLU As Single = SezT.Vrd_cls("Z")
            txtstr = Format(VcdSLU, "0.00")
            .AppendText(" | " & txtstr.PadLeft(8))

            txtstr = Format(VRcd / VcdSLU, "0.000")
            .AppendText(" | ")

            If txtstr < 1 Then
                .AppendText(txtstr.PadLeft(5) & " < 1 ")
            Else

                .SelectionBackColor = Color.Yellow
                .AppendText(txtstr.PadLeft(5) & " > 1 ")
                .SelectionBackColor = Color.White

            End If


            ' Any message from ControlloFerri turns the last column into "n.a."; an empty result
            ' prints "Verifica".
            Dim strCF As String = ControlloFerri()
            If strCF <> "" Then
                If ShowMsgErr Then
                    TxtMsg.AppendText(strCF)
                End If
                .AppendText("|    n.a.   |" & vbCrLf)
            Else
                .AppendText("| Verifica  |" & vbCrLf)
            End If
            .SelectionColor = Color.Black
            .AppendText(StrTop)
            .AppendText(vbCrLf)
        End With
    End Sub

    ''' <summary>
    ''' Writes two crack-width blocks, one for the frequent and one for the quasi-permanent
    ''' combination, each with its own load, moment, strains and limit.
    ''' </summary>
    Public Sub ScriviTabellaSezTSLE(Rich As RichTextBox)

        Dim txtstr

        Dim StrTop As String = "      -----------------------------------------------------------------------------------------" & vbCrLf

        With Rich

            .SelectionFont = FontC10R
            .AppendText("      Combinazione di Carico Frequente         Q = " & Format(QtSLE_Freq, "###0.00") & " kN/ml")
            .AppendText("   My = " & Format(MeY_Freq, "###0.00") & " kNm   Wlim = " & Format(WlimFreq, "###0.00") & " mm." & vbCrLf)
            .AppendText(StrTop)
            .AppendText("      | ")

            .AppendText("Verifica Fessurazione  ")

            ' The letters "e" and "D" are written in FontS11R and the rest of each label in
            ' FontC10R, so the font is switched back after every such letter.
            .SelectionFont = FontS11R
            .AppendText("e")
            .SelectionFont = FontC10R
            txtstr = Format(epsFreq, "0.000000")
            .AppendText("sm = " & txtstr.PadLeft(8) & "  ")

            .SelectionFont = FontS11R
            .AppendText("D")
            .SelectionFont = FontC10R
            txtstr = Format(DsmFreq, "0.0000")
            .AppendText("sm = " & txtstr.PadLeft(8) & "  ")

            txtstr = Format(WkFreq, "0.000")
            .AppendText(" Wk = " & txtstr.PadLeft(5) & " ")

            ' A Wk equal to the limit counts as passing; only a larger value gets the yellow "Non
            ' Ver." mark.
            If WkFreq <= WlimFreq Then
                .AppendText("< W.lim. Verifica ")

            Else
                .AppendText("> W.lim. ")

                .SelectionBackColor = Color.Yellow
                .AppendText("Non Ver. ")
                .SelectionBackColor = Color.White
            End If
            .AppendText(" |" & vbCrLf)
            .AppendText(StrTop)
            .AppendText(vbCrLf)
            .SelectionFont = FontC10R

            .AppendText("      Combinazione di Carico Quasi Permanente  Q = " & Format(QtSLE_QuasiP, "###0.00") & " kN/ml")
            .AppendText("   My = " & Format(MeY_QuasiP, "###0.00") & " kNm   Wlim = " & Format(WlimQuasiP, "###0.00") & " mm." & vbCrLf)
            .AppendText(StrTop)
            .AppendText("      | ")
            .AppendText("Verifica Fessurazione  ")

            .SelectionFont = FontS11R
            .AppendText("e")
            .SelectionFont = FontC10R
            txtstr = Format(epsQuasiP, "0.000000")
            .AppendText("sm = " & txtstr.PadLeft(8) & "  ")

            .SelectionFont = FontS11R
            .AppendText("D")
            .SelectionFont = FontC10R
            txtstr = Format(DsmQuasiP, "0.0000")
            .AppendText("sm = " & txtstr.PadLeft(8) & "  ")

            txtstr = Format(WkQuasiP, "0.000")
            .AppendText(" Wk = " & txtstr.PadLeft(5) & " ")

            ' Same rule as the frequent block: Wk equal to WlimQuasiP still passes.
            If WkQuasiP <= WlimQuasiP Then
                .AppendText("< W.lim. Verifica ")
            Else
                .AppendText("> W.lim. ")

                .SelectionBackColor = Color.Yellow
                .AppendText("Non Ver. ")
                .SelectionBackColor = Color.White
            End If
            .AppendText(" |" & vbCrLf)
            .AppendText(StrTop)
            .AppendText(vbCrLf)
        End With

    End Sub

    ''' <summary>
    ''' Opens FrmFerri to edit bars and stirrups, then re-runs the checks. If the SLU check fails,
    ''' the values saved on entry are put back.
    ''' </summary>
    Private Sub TSferri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSferri.Click
        ' The form is stored in FrmCA before the dialog opens, and the current bars and stirrups
        ' are kept as a rollback point.
        FrmCA = Me
        Dim strAsSupOld As String = strAsSup
        Dim AsSupOld As Single = AsSup

        Dim strAsInfOld As String = strAsInf
        Dim AsInfOld As Single = AsInf

        Dim DstaffeOld As Single = Dstaffe
        Dim PstaffeOld As Single = Pstaffe

        ' Editing requires both a completed calculation and computed bars, the two flags that
        ' CalcolaArmaturaSezT sets at its end.
        If DatiCalcCA = False Then
            VB.Beep()
            VB.MsgBox("Impossibile avviare il modulo di Modifica dei Ferri" & vbCrLf & "Calcolo non effettuato", MsgBoxStyle.Information, "Modifica Ferri")
            Exit Sub
        End If

        If DatiFer = 0 Then
            VB.Beep()
            VB.MsgBox("Impossibile avviare il modulo di Modifica dei Ferri" & vbCrLf & "Armatura non calcolata", MsgBoxStyle.Information, "Modifica Ferri")
            Exit Sub
        End If
        ' The picture and labels depend on slab type and on whether top equals bottom; in the
        ' equal case Panel2 is hidden, so only one bar set is shown.
        If SolettaPiena Then
            If ArmForchettoni = False Then
                FrmFerri.PictureBox1.BackgroundImage = My.Resources.BalcCa3
            Else
                FrmFerri.PictureBox1.BackgroundImage = My.Resources.BalcCa4
                FrmFerri.Panel2.Visible = False
                FrmFerri.Label1.Text = "Armatura Sup.=Inf.               /ml"
            End If
        Else
            If ArmForchettoni = False Then
                FrmFerri.PictureBox1.BackgroundImage = My.Resources.BalcCa5
                ' For the rib section the labels give bars per bPign+bTrav centimetres.
                FrmFerri.Label1.Text = "Armatura Superiore               /" & Format(bPign + bTrav, "0") & "cm"
                FrmFerri.Label4.Text = "Armatura Inferiore               /" & Format(bPign + bTrav, "0") & "cm"
            Else
                FrmFerri.PictureBox1.BackgroundImage = My.Resources.BalcCa6
                FrmFerri.Panel2.Visible = False
                FrmFerri.Label1.Text = "Armatura Sup.=Inf.               /" & Format(bPign + bTrav, "0") & "cm"

            End If
        End If

        ' The dialog starts from the current bar strings and stirrup diameter and pitch.
        FrmFerri.TextBox1.Text = strAsSup
        FrmFerri.TextBox2.Text = strAsInf
        FrmFerri.TextBox3.Text = Dstaffe
        FrmFerri.TextBox4.Text = Pstaffe

        ' Tag carries the dialog's result back to this form. Only "ModifFerriYES" triggers a new
        ' check; then Tag holds the file name again, by which the main window finds this form.
        Me.Tag = "ModifFerriNO"
        FrmFerri.ShowDialog()


        If Me.Tag = "ModifFerriYES" Then
            'qui è corretto altrimenti il procedimento 
            'di correzione delle armatura facendo 
            TabControl1.SelectedIndex = 1
            ' Tag must be set back to the file name in both branches; this happens before the
            ' checks, because the failure path leaves the sub early.
            Me.Tag = NomeFileBalcCa


            If SolettaPiena Then
                Call CaricaSezRet()
                Call VerificaSezRetSLU()
                ' On SLU failure the saved bars and stirrups are restored and both flags are
                ' forced back on, so the form stays in its previous computed state.
                If DatiCalcCA = False Then

                    DatiFer = 1

                    DatiCalcCA = True

                    strAsSup = strAsSupOld
                    AsSup = AsSupOld
                    strAsInf = strAsInfOld
                    AsInf = AsInfOld
                    Dstaffe = DstaffeOld
                    Pstaffe = PstaffeOld

                    Exit Sub
                End If

                ' The SLE check runs only after SLU has passed, and the report is rewritten only
                ' if DatiCalcCA is still True afterwards.
                Call VerificaSezRetSLE
                If DatiCalcCA Then
                    RichTextVerifica.Clear()
                    Call Scrivi_RisultatiVerificaTabelle(RichTextVerifica, True, False)
                End If
            Else
                Call CaricaSezT()
                Call VerificaSezTSLU()

                If DatiCalcCA = False Then

                    DatiFer = 1

                    DatiCalcCA = True

                    strAsSup = strAsSupOld
                    AsSup = AsSupOld
                    strAsInf = strAsInfOld
                    AsInf = AsInfOld
                    Dstaffe = DstaffeOld
                    Pstaffe = PstaffeOld

                    Exit Sub
                End If

                Call VerificaSezTSLE()
                If DatiCalcCA Then
                    RichTextVerifica.Clear()
                    Call Scrivi_RisultatiVerificaTabelle(RichTextVerifica, True, False)
                End If
            End If
            ' After a successful edit the drawing is redone, the project state is refreshed and
            ' the save button is shown.
            Call DisegnaBalcone()
            Call ControllaStatoProgetto()
            TSsaveCA.Visible = True
        Else
            Me.Tag = NomeFileBalcCa
        End If

    End Sub

End Class
