' Builds three sections of a calculation report for a steel cantilever balcony by appending
' formatted text to FrmRel.RichTextBox1. The sections are the geometry and material data of the
' main beams, the load analysis and the ultimate-limit-state check. The methods only read shared
' fields of the form, such as dimensions, load rows, the totals G1, G2, Q1, Q21 and Q3, and the
' coefficients, so these must be filled before any method runs; totals are printed as stored and
' are not summed here. Every write goes to the end of the same box, so the order of the report's
' sections is the order in which callers run the methods. Fonts and SelectionCharOffset are
' switched before each append to make headings, superscripts and subscripts, and each switch is
' undone at once so following text returns to FontC10R on the baseline.
Imports System.Math
Imports System.Drawing.Printing


Partial Public Class FrmBalcAcc
    Inherits Form

    ' VARIABILI GEOMETRICHE
    ' VARIABILI PESO PROPRIO
    ' VARIABILI TRAVI PRINCIPALI IN ACCIAIO
    ' Per determinare Freccia e Controfreccia
    ' Caratteristiche Geometriche e Meccaniche profilato
    ' VARIABILI COEFFICIENTI NORMATIVI
    ' VARIABILI CARICHI PERMANENTI - Orditura Principale
    ' VARIABILI CARICHI PERMANENTI - Orditura Secondaria
    ' VARIABILI CARICHI DI LUNGA DURATA - Q1
    ' VARIABILI CARICHI DI MEDIA DURATA - Q2
    ' VARIABILI CARICHI NEVE - Q3
    ' VARIABILI COMBINAZIONI di SLU


    Public Sub CreaRel_GeomSolaioBalcAcc()
        ' Appends the geometry and material section. Each value goes through Format "###0.00" and
        ' PadLeft(9) so the numbers line up right-aligned in one column of the monospaced body
        ' text; for example, Lprof 1.5 becomes five spaces followed by 1.50, using the current
        ' culture's decimal separator.
        Dim Valore As String

        With FrmRel.RichTextBox1
            .AppendText(vbCrLf)
            ' The indent is written in the body font before switching to the bold heading font,
            ' because a font set on the selection applies to the text appended after it.
            .SelectionFont = FontC10R
            .AppendText("     ")
            .SelectionFont = FontA12B
            .AppendText("CARATTERISTICHE GEOMETRICHE" & vbCrLf)
            .SelectionFont = FontC10R
            .AppendText(vbCrLf)

            Valore = Format(Lprof, "###0.00")
            .AppendText("        Luce Sbalzo           L =" & Valore.PadLeft(9, " ") & " m" & vbCrLf)
            Valore = Format(intProf, "###0.00")
            .AppendText("        Interasse Profili     i =" & Valore.PadLeft(9, " ") & " cm" & vbCrLf)
            .AppendText(vbCrLf)
            ' Trim removes the padding around the profile and steel names before they are placed
            ' inside the parentheses.
            .AppendText("     TRAVI PRINCIPALI - (Sezione " & Trim(SiglaProf) & ", in Acciaio " & Trim(Mat) & ")" & vbCrLf)
            Valore = Format(Hprof, "###0.00")
            .AppendText("        Altezza               h =" & Valore.PadLeft(9, " ") & " mm" & vbCrLf)
            Valore = Format(Bprof, "###0.00")
            .AppendText("        Base                  b =" & Valore.PadLeft(9, " ") & " mm" & vbCrLf)
            Valore = Format(spesAnima, "###0.00")
            .AppendText("        Spessore Anima       tw =" & Valore.PadLeft(9, " ") & " mm" & vbCrLf)
            Valore = Format(spesAli, "###0.00")
            .AppendText("        Spessore Ali         tf =" & Valore.PadLeft(9, " ") & " mm" & vbCrLf)
            Valore = Format(AreaProf, "###0.00")
            .AppendText("        Area trasversale      A =" & Valore.PadLeft(9, " ") & " cm")
            ' The unit is written without its power, and the digit is then appended in the small
            ' FontC7R raised by 5 pixels. Both font and offset are reset so the next line is not
            ' superscripted, and the same pattern repeats for cm4, cm3 and N/mm2.
            .SelectionFont = FontC7R
            .SelectionCharOffset = +5
            .AppendText("2" & vbCrLf)
            .SelectionCharOffset = 0
            .SelectionFont = FontC10R
            Valore = Format(pspProf, "###0.00")
            .AppendText("        Peso Specifico        P =" & Valore.PadLeft(9, " ") & " daN/m" & vbCrLf)
            Valore = Format(Iy, "###0.00")
            .AppendText("        Momento d'Inerzia     Iy=" & Valore.PadLeft(9, " ") & " cm")
            .SelectionFont = FontC7R
            .SelectionCharOffset = +5
            .AppendText("4" & vbCrLf)
            .SelectionCharOffset = 0
            .SelectionFont = FontC10R
            Valore = Format(Wy, "###0.00")
            .AppendText("        Modulo resistente     Wy=" & Valore.PadLeft(9, " ") & " cm")
            .SelectionFont = FontC7R
            .SelectionCharOffset = +5
            .AppendText("3" & vbCrLf)
            .SelectionCharOffset = 0
            .SelectionFont = FontC10R
            Valore = Format(Model, "###0.00")
            .AppendText("        Modulo Elastico       E =" & Valore.PadLeft(9, " ") & " N/mm")
            .SelectionFont = FontC7R
            .SelectionCharOffset = +5
            .AppendText("2" & vbCrLf)
            .SelectionCharOffset = 0
            .SelectionFont = FontC10R
            Valore = Format(fyk, "###0.00")
            .AppendText("        Resist. Flessione    fyk=" & Valore.PadLeft(9, " ") & " N/mm")
            .SelectionFont = FontC7R
            .SelectionCharOffset = +5
            .AppendText("2" & vbCrLf)
            .SelectionCharOffset = 0
            .SelectionFont = FontC10R
            ' Shear strength is derived rather than stored: fyk is divided by the square root of
            ' 3, so fyk 235 prints as 135.68.
            Valore = Format(fyk / Sqrt(3), "###0.00")
            .AppendText("        Resist. Taglio       Fvk=" & Valore.PadLeft(9, " ") & " N/mm")
            .SelectionFont = FontC7R
            .SelectionCharOffset = +5
            .AppendText("2" & vbCrLf)
            .SelectionCharOffset = 0
            .SelectionFont = FontC10R
            .AppendText(vbCrLf)

        End With
    End Sub


    ''' <summary>
    ''' Lists the permanent loads first and then each variable load group that is present. Permanent
    ''' rows are numbered Gk1, Gk2 and so on, and variable groups Qk1, Qk2 and so on, in the order
    ''' they are printed.
    ''' </summary>
    Public Sub CreaRel_AnalisiBalcAcc()
        Dim Valore As String
        ' Local Integers start at 0, so the first permanent load printed below becomes Gk1.
        Dim NumCarPerm As Integer
        Dim NumCarVariab As Integer
        Dim i As Integer
        Dim IncCarL As Integer
        Dim LDescCar As String

        With FrmRel.RichTextBox1
            .AppendText(vbCrLf)
            .SelectionFont = FontC10R
            .AppendText("     ")
            .SelectionFont = FontA12B
            .AppendText("ANALISI DEI CARICHI" & vbCrLf)
            .SelectionFont = FontC10R
            .AppendText(vbCrLf)
            .AppendText("     ")
            .SelectionFont = FontC10S
            .AppendText("CARICHI PERMANENTI" & vbCrLf)
            .SelectionFont = FontC10R

            ' CARICHI PERMANENTI STRUTTURALI
            NumCarPerm = NumCarPerm + 1
            .AppendText("     PESO PROPRIO Travi Principali:")
            ' Self weight per square metre: pspProf / 100 turns daN/m into kN/m, and intProf / 100
            ' turns the spacing from cm into m. For example, 24 daN/m at 60 cm gives 0.24 / 0.60 =
            ' 0.40 kN/mq; the factor 1,00 is literal text.
            Valore = Format(pspProf / 100, "###0.00")
            .AppendText(Valore.PadLeft(6, " ") & "x1,00/")
            Valore = Format(intProf / 100, "###0.00")
            .AppendText(Valore.PadLeft(4, " ") & Space(15))
            .AppendText("Gk" & Trim(Str(NumCarPerm)) & "=")
            Valore = Format(pspProf / 100 / (intProf / 100), "###0.00")
            .AppendText(Valore.PadLeft(6, " ") & " kN/mq" & vbCrLf)
            ' The tile and concrete infill rows appear only when presTav is True. Both rows raise
            ' the Gk count, so without them the self weight stays the only Gk row.
            If presTav = True Then
                NumCarPerm = NumCarPerm + 1
                .AppendText("     PESO Tavelloni               :")
                Valore = Format(pSpTav / 100, "###0.00")
                .AppendText(Valore.PadLeft(6, " ") & "x1,00x1,00x")
                Valore = Format(hTav / 100, "###0.00")
                .AppendText(Valore.PadLeft(4, " ") & Space(10))
                .AppendText("Gk" & Trim(Str(NumCarPerm)) & "=")
                ' Tile weight is unit weight times thickness, each divided by 100; pSpTav 800 and
                ' hTav 4 give 8.00 x 0.04 = 0.32. Chr(34) prints a double quote as a ditto mark
                ' for the unit on the row above.
                Valore = Format(pSpTav / 100 * hTav / 100, "###0.00")
                .AppendText(Valore.PadLeft(6, " ") & "   " & Chr(34) & vbCrLf)
                NumCarPerm = NumCarPerm + 1
                .AppendText("     PESO CLS di riempimento      :")
                Valore = Format(pSpCls / 100, "###0.00")
                .AppendText(Valore.PadLeft(6, " ") & "x1,00x1,00x")
                ' The infill depth is the profile height minus one flange and the tile, converted
                ' from mm and cm to m, and the product below uses an equivalent form of it. For
                ' example, Hprof 120, spesAli 8 and hTav 4 give (12 - 0.8 - 4) / 100 = 0.072,
                ' shown as 0.07; with pSpCls 2400 the row reads 1.73.
                Valore = Format((Hprof / 10 - spesAli / 10 - hTav) / 100, "###0.00")
                .AppendText(Valore.PadLeft(4, " ") & Space(10))
                .AppendText("Gk" & Trim(Str(NumCarPerm)) & "=")
                Valore = Format((pSpCls / 100) * ((Hprof - spesAli) / 1000 - hTav / 100), "###0.00")
                .AppendText(Valore.PadLeft(6, " ") & "   " & Chr(34) & vbCrLf)
            End If

            ' Disegna Riga di Carico Totale Carichi Permanenti
            .AppendText(Space(62) & StrDup(20, "-") & vbCrLf)
            ' G1 is a total computed elsewhere and printed unchanged; it is not rebuilt from the
            ' rows listed above.
            Valore = Format(G1, "###0.00")
            .AppendText(Space(65) & " G1 =" & Valore.PadLeft(6, " ") & " kN/mq")
            .AppendText(vbCrLf)


            ' CARICHI PERMANENTI NON STRUTTURALI SU ORDITURA SECONDARIA
            If G2 > 0 Then
                .AppendText("     ")
                .SelectionFont = FontC10S
                .AppendText("CARICHI PERMANENTI NON STRUTTURALI" & vbCrLf)
                .SelectionFont = FontC10R
                IncCarL = 0
                ' Only the positive entries of PNS(1..13) are printed, so zero slots leave no gap
                ' in the list.
                For i = 1 To 13
                    If PNS(i) > 0 Then
                        Valore = Format(PNS(i), "###0.00")
                        ' Descriptions are cut to 58 characters and then filled with " ." pairs up
                        ' to at least 58. An odd gap ends at 59 (for example, 55 becomes 57 and
                        ' then 59), and PadRight(60) gives every row the same width before the
                        ' value.
                        LDescCar = Mid(descrPNS(i), 1, 58)
                        Do While Len(LDescCar) < 58
                            LDescCar = LDescCar & " ."
                        Loop
                        ' IncCarL records whether a row has already been printed: the first row
                        ' shows the unit kN/mq and later rows show a ditto mark.
                        If IncCarL = 0 Then
                            .AppendText("     " & LDescCar.PadRight(60, " ") & "    =" & Valore.PadLeft(6, " ") & " kN/mq" & vbCrLf)
                            IncCarL = 1
                        Else
                            .AppendText("     " & LDescCar.PadRight(60, " ") & "    =" & Valore.PadLeft(6, " ") & "   " & Chr(34) & vbCrLf)
                        End If
                    End If
                Next i

                ' Disegna Riga di Carico Totale Carichi NON Strutturali
                .AppendText(Space(62) & StrDup(20, "-") & vbCrLf)
                Valore = Format(G2, "###0.00")
                .AppendText(Space(65) & " G2 =" & Valore.PadLeft(6, " ") & " kN/mq")
                .AppendText(vbCrLf)
            End If

            ' CARICHI VARIABILI di LUNGA DURATA - Uso e frequentazione
            NumCarVariab = 0
            If Q1 > 0 Then
                NumCarVariab = NumCarVariab + 1
                .AppendText("     ")
                .SelectionFont = FontC10S
                .AppendText("CARICHI VARIABILI DI LUNGA DURATA" & vbCrLf)
                .SelectionFont = FontC10R
                IncCarL = 0
                ' Uses the same truncate, dot-fill and ditto logic as the non-structural rows,
                ' over VLD(1..5).
                For i = 1 To 5
                    If VLD(i) > 0 Then
                        Valore = Format(VLD(i), "###0.00")
                        LDescCar = Mid(descrVLD(i), 1, 58)
                        Do While Len(LDescCar) < 58
                            LDescCar = LDescCar & " ."
                        Loop
                        If IncCarL = 0 Then
                            .AppendText("     " & LDescCar.PadRight(60, " ") & "    =" & Valore.PadLeft(6, " ") & " kN/mq" & vbCrLf)
                            IncCarL = 1
                        Else
                            .AppendText("     " & LDescCar.PadRight(60, " ") & "    =" & Valore.PadLeft(6, " ") & "   " & Chr(34) & vbCrLf)
                        End If
                    End If
                Next i

                ' Disegna Riga di Carico Totale Carichi Q1
                .AppendText(Space(62) & StrDup(20, "-") & vbCrLf)
                Valore = Format(Q1, "###0.00")
                ' The group total Q1 is printed under a single Qk number, however many VLD rows
                ' the group lists.
                .AppendText(Space(64) & " Qk" & Trim(Str(NumCarVariab)) & " =" & Valore.PadLeft(6, " ") & " kN/mq")
                .AppendText(vbCrLf)
            End If


            ' CARICHI VARIABILI di MEDIA DURATA - Uso e frequentazione
            If Q21 > 0 Then
                NumCarVariab = NumCarVariab + 1
                .AppendText("     ")
                .SelectionFont = FontC10S
                .AppendText("CARICHI VARIABILI DI MEDIA DURATA" & vbCrLf)
                .SelectionFont = FontC10R

                ' The medium-duration group has a single description and value, so its Qk label
                ' sits on that row and no separate total line follows.
                Valore = Format(Q21, "###0.00")
                LDescCar = Mid(descrVMD, 1, 58)
                Do While Len(LDescCar) < 58
                    LDescCar = LDescCar & " ."
                Loop
                .AppendText("     " & LDescCar.PadRight(60, " ") & "Qk" & Trim(Str(NumCarVariab)) & " =" & Valore.PadLeft(6, " ") & " kN/mq" & vbCrLf)
                .AppendText(vbCrLf)
            End If


            ' CARICHI VARIABILI - Neve
            If CarNeve > 0 Then
                NumCarVariab = NumCarVariab + 1
                .AppendText("     ")
                .SelectionFont = FontC10S
                ' The heading depends on altitude: below 1000 the snow load is labelled short
                ' duration, and otherwise medium duration.
                If Hslm < 1000 Then
                    .AppendText("CARICO NEVE - VARIABILE BREVE DURATA" & vbCrLf)
                Else
                    .AppendText("CARICO NEVE - VARIABILE MEDIA DURATA" & vbCrLf)
                End If
                .SelectionFont = FontC10R

                ' Zona values 1 to 4 pick the zone label. For any other value no label is written,
                ' and the line starts directly with the subscript and the altitude.
                Select Case Zona
                    Case 1
                        .AppendText("     ZONA I-Alpina   a")
                    Case 2
                        .AppendText("     ZONA I-Mediterranea   a")
                    Case 3
                        .AppendText("     ZONA II   a")
                    Case 4
                        .AppendText("     ZONA III   a")
                End Select
                ' Subscripts use the small font lowered by 5 pixels through a negative offset,
                ' then go back to the body font on the baseline before the next character.
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("s")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                .AppendText("=" & Format(Hslm, "##0.00") & "m.   " & "C")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("E")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                .AppendText("=" & Format(Ce, "##0.00") & "   " & "C")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("t")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                .AppendText("=" & Format(Ct, "##0.00") & "   ")
                ' FontS10R is used only for single formula symbols and is switched back straight
                ' away. Hslm, Ce, Ct and miu are each shown with two decimals through "##0.00".
                .SelectionFont = FontS10R
                .AppendText("m")
                .SelectionFont = FontC10R
                .AppendText("=" & Format(miu, "##0.00") & vbCrLf)

                .AppendText("     q")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("s")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                .AppendText("=")
                .SelectionFont = FontS10R
                .AppendText("m")
                .SelectionFont = FontC10R
                .AppendText("" & "·q")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("sk")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                .AppendText("·" & "C")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("E")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                .AppendText("·" & "C")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("t")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                .AppendText("=")

                ' strQs is appended after the equals sign as the right side of the snow formula.
                ' It is dot-filled to at least 44 characters and padded to 46, and the value shown
                ' next to it is Q3 as stored.
                LDescCar = strQs
                Do While Len(LDescCar) < 44
                    LDescCar = LDescCar & " ."
                Loop
                Valore = Format(Q3, "###0.00")
                .AppendText("" & LDescCar.PadRight(46, " ") & " Qk" & Trim(Str(NumCarVariab)) & " =" & Valore.PadLeft(6, " ") & " kN/mq")
                .AppendText(vbCrLf)
            End If

        End With
    End Sub


    ''' <summary>
    ''' Writes the ULS section: the combination formula and the coefficients are written here, and
    ''' the combinations and results are appended by the methods called at the end.
    ''' </summary>
    Public Sub CreaRel_VerSLUBalcAcc()
        Dim Valore As String
        Dim i As Integer

        With FrmRel.RichTextBox1
            .AppendText(vbCrLf)
            .SelectionFont = FontC10R
            .AppendText("     ")
            .SelectionFont = FontA12B
            .AppendText("VERIFICHE  S.L.U." & vbCrLf)
            .SelectionFont = FontC10R
            .AppendText(vbCrLf)
            .AppendText("     ")
            .SelectionFont = FontC10R
            .AppendText("        La verifica allo S.L.U. viene eseguita sulla base di quanto indicato al" & vbCrLf)
            .AppendText("     punto 4.2.4.1 del D.M. 17/01/2018, adottando combinazioni del tipo:" & vbCrLf)
            .AppendText(vbCrLf)
            ' The combination formula is built piece by piece, with a font and offset switch for
            ' each symbol and subscript, each followed by a reset to FontC10R at offset 0.
            .AppendText("                   q")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("d")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" = ")
            .SelectionFont = FontS10R
            .AppendText("g")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("G1")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("·G")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("1")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" +  ")
            .SelectionFont = FontS10R
            .AppendText("g")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("G2")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("·G")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("2")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" +  ")
            .SelectionFont = FontS10R
            .AppendText("g")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("q")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("·[Q")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("k1")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" + ")
            .SelectionFont = FontS10R
            .AppendText("S")
            .SelectionFont = FontC10R
            .AppendText("(")
            .SelectionFont = FontS10R
            .AppendText("y")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("0i")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("·Q")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("ki")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(")]         " & "(i=2,n)" & vbCrLf)
            .AppendText(vbCrLf)

            .AppendText("     e verificando che le tensioni indotte risultino inferiori  alla resistenza" & vbCrLf)
            .AppendText("     di calcolo:")
            .AppendText(vbCrLf)
            .AppendText(Space(35) & "S")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("d")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("  < R")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("d" & vbCrLf)
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(vbCrLf)

            .AppendText("     ")
            .SelectionFont = FontC10S
            .AppendText("Coefficienti Normativi relativi alle Azioni" & vbCrLf)
            .SelectionFont = FontC10R
            .AppendText("     Coefficiente Azioni Permanenti           :       ")
            .SelectionFont = FontS10R
            .AppendText("g")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("G1")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            ' GammaG1, GammaG2 and GammaQ are only displayed here, each formatted with "##0.00"
            ' and padded to 5 characters.
            Valore = Format(GammaG1, "##0.00")
            .AppendText(" =  " & Valore.PadLeft(5, " ") & vbCrLf)
            .AppendText("     Coeff. Azioni Permanenti non strutturali :       ")
            .SelectionFont = FontS10R
            .AppendText("g")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("G2")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            Valore = Format(GammaG2, "##0.00")
            .AppendText(" =  " & Valore.PadLeft(5, " ") & vbCrLf)
            .AppendText("     Coefficiente Azioni Variabili            :       ")
            .SelectionFont = FontS10R
            .AppendText("g")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("q ")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            Valore = Format(GammaQ, "##0.00")
            .AppendText(" =  " & Valore.PadLeft(5, " ") & vbCrLf)
            .AppendText(vbCrLf)

            .AppendText("     ")
            .SelectionFont = FontC10S
            .AppendText("Fattori di Combinazione" & vbCrLf)
            Determ_QtotSLU()    ' Ricerca combinazione più sfavorevole e impostazione vettore CoefQk
            .SelectionFont = FontC10R
            ' Determ_QtotSLU must run before this loop because it fills CoefQk, which is read here
            ' for indices 1 to nCombinaz. The factors are printed on one line separated by
            ' semicolons, with none after the last; if nCombinaz is 0 the loop is skipped and only
            ' the blank lines follow.
            For i = 1 To nCombinaz
                .AppendText("     ")
                .SelectionFont = FontS10R
                .AppendText("y")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("0" & Trim(Str(i)))
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                Valore = Format(CoefQk(i), "##0.00")
                .AppendText(" =  " & Valore.PadLeft(5, " "))
                If i <> nCombinaz Then .AppendText(";")
            Next i
            .AppendText(vbCrLf)
            .AppendText(vbCrLf)

            ' Crea descrizione delle COMBINAZIONI
            CreaRel_CombCarSLU()

            ' Scrive risultati  della VERIFICA
            Scrivi_RisultatiVerificaSLU(FrmRel.RichTextBox1, False)

            ' The closing blank line comes after the combination descriptions and the results,
            ' because those calls append to the same box in the order they run.
            .AppendText(vbCrLf)
        End With
    End Sub

End Class
