' Computes and reports the governing load totals and the deflection check for one profile of the
' floor, keeping all inputs and results in fields shared across the form. CalcolaCarichi derives
' the permanent load G1, keeps the largest SLU and SLE combination totals in QtSLU and QtSLE, and
' clears FrecciaMax so that the deflection is recomputed. Scrivi_Freccia calls Calcola_Freccia
' only when FrecciaMax is zero or less, then prints the deflection against the limit L/RapFMax.
' The report routines append formatted text to FrmRel.RichTextBox1, and CreaRel_VerSLEBalcAcc
' refreshes the SLE totals before it writes the SLE table and the results. Subscripts and
' superscripts come from switching fonts and SelectionCharOffset around each appended piece.
Option Explicit On
Imports System.Math

Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the governing area load, the share carried by one profile, the computed deflection
    ''' and the limit Lprof*100/RapFMax in cm, and ends the line with VERIFICA or, in blue, NON
    ''' VERIFICA.
    ''' </summary>
    Sub Scrivi_Freccia(ByVal RichText As RichTextBox)

        Dim Stringa As String

        ' CalcolaCarichi sets FrecciaMax to 0 whenever the loads change, so a value of zero or
        ' less is taken to mean that the deflection must be recomputed before it is printed; a
        ' true zero result, as with no load, is simply recomputed on each call.
        If FrecciaMax <= 0 Then
            Calcola_Freccia()
        End If

        With RichText
            .SelectionFont = FontC10R
            Stringa = Format(QtSLE, "##0.00")
            .AppendText("        Carico Totale        Q  = " + Stringa.PadLeft(8, " ") + " kN/mq" + vbCrLf)
            ' Multiplying by intProf/100 turns the area load into the line load on one profile: 4
            ' kN/mq with intProf 60 gives 2.40 kN/m.
            Stringa = Format(QtSLE * intProf / 100, "##0.00")
            .AppendText("        Carico su 1 profilo  q  = " + Stringa.PadLeft(8, " ") + " kN/m" + vbCrLf)
            Stringa = Format(FrecciaMax, "##0.00")
            ' Each label is built piece by piece: SelectionCharOffset -5 lowers the next text as a
            ' subscript and +5 raises the exponent 4, and the offset is set back to 0 each time,
            ' or every later append would stay shifted.
            .AppendText("               ")
            .SelectionFont = FontS10R
            .AppendText("d")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("tot ")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("= q·L")
            .SelectionFont = FontC7R
            .SelectionCharOffset = 5
            .AppendText("4")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("/8·E·J  = " + Stringa.PadLeft(8, " ") + " cm")
            ' With Lprof 1.5 and RapFMax 250 the limit is 150/250 = 0.60 cm; a deflection equal to
            ' the limit counts as passing, and the same test is repeated below to pick the label,
            ' so both tests must change together.
            If FrecciaMax > Lprof * 100 / RapFMax Then
                .AppendText(" > ")
            Else
                .AppendText(" < ")
            End If
            .SelectionFont = FontS10R
            .AppendText("d")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("max ")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            If FrecciaMax > Lprof * 100 / RapFMax Then
                .SelectionColor = Color.Blue
                .AppendText(" = " + Format(Lprof * 100 / RapFMax, "##0.00") + " cm")
                .AppendText(" - NON VERIFICA" + vbCrLf)
            Else
                .AppendText(" = " + Format(Lprof * 100 / RapFMax, "##0.00") + " cm")
                .AppendText(" - VERIFICA" + vbCrLf)
            End If
            ' The colour is reset after every result line, so the blue set for a failure does not
            ' spill into text appended later.
            .SelectionColor = color.Black
            .AppendText(vbCrLf)
        End With

    End Sub
    ''' <summary>
    ''' Evaluates qs·L⁴/(8·E·Iy) with the span in cm: Lprof and Model are scaled by 100 and the
    ''' per-profile load by 10. For QtSLE 4, intProf 60, Lprof 1.5, Model 210000 and Iy 100 this
    ''' gives qs 24, L 150, E 21,000,000 and FrecciaMax ≈ 1.215e10/1.68e10 ≈ 0.72, above the 0.60
    ''' limit, so Scrivi_Freccia prints NON VERIFICA.
    ''' </summary>
    Sub Calcola_Freccia()

        'Calcola la freccia del profilo nello S.L.E.
        'per la combinazione piu gravosa

        Dim qs As Single         'carico su tutto il solaio
        Dim L As Single
        Dim E As Single

        L = Lprof * 100
        E = Model * 100

        qs = QtSLE * intProf / 100 * 10
        FrecciaMax = qs * L ^ 4 / (8 * E * Iy)

    End Sub
    ''' <summary>
    ''' Rebuilds the load data after an input change and invalidates the checks that depend on it,
    ''' so results shown afterwards are not left over from the previous loads.
    ''' </summary>
    Sub CalcolaCarichi()

        Dim ppProf As Single
        Dim ic As Single
        Dim spalleta As Single     'spessore della struttura di cls sopra la tavella di ripartizione

        ' G1 is the profile's own weight spread over its spacing: pspProf 20 and intProf 60 give
        ' 0.2/0.6 ≈ 0.33; a spacing of zero gives G1 = 0 instead of a division by zero.
        ppProf = pspProf / 100
        ic = intProf / 100
        If ic <> 0 Then
            G1 = ppProf / ic
        Else
            G1 = 0
        End If

        If presTav Then
            'calcolo lo spessore del getto integrativo di cls sopra la tavella di ripartizione
            'pari a: spesor tot solaio - spessore tavella - spessore profilo
            Spalleta = (Hprof - spesAli) / 1000 - hTav / 100
            ' Hprof and spesAli are divided by 1000 and hTav by 100, so the layer depth comes out
            ' in metres: Hprof 120, spesAli 8 and hTav 6 give 0.112 − 0.06 = 0.052. A tile deeper
            ' than the remaining height would give a negative depth, so it is clamped to 0 and
            ' only the tile's weight is added.
            If Spalleta < 0 Then Spalleta = 0
            G1 += pSpTav / 100 * hTav / 100 + pSpCls / 100 * Spalleta
        End If

        ' Both scans read the same Qtot array, so QtSLU must be taken before Determ_QtotSLE runs,
        ' and afterwards Qtot holds the SLE totals. Each maximum starts from 0, so with nCombinaz
        ' below 1, or with no positive total, the result stays 0.
        Determ_QtotSLU()

        QtSLU = 0
        For i As Integer = 1 To nCombinaz
            If QtSLU < Qtot(i) Then QtSLU = Qtot(i)
        Next

        Determ_QtotSLE()

        QtSLE = 0
        For i As Integer = 1 To nCombinaz
            If QtSLE < Qtot(i) Then QtSLE = Qtot(i)
        Next

        '*** Azzero i parametri delle verifiche già eseguite, perchè
        '*** dipentono dalla combinazione dei carichi
        DatiCalcAcc = False
        ' Clearing FrecciaMax makes the next Scrivi_Freccia call recompute the deflection from the
        ' new QtSLE, and DatiCalcAcc is cleared at the same time.
        FrecciaMax = 0

        'modifico la scritta del risultato della verifica, affinchè
        'risulti visibile che la verifica può essere risolta per.
        'la combinazione di carichi correntemente selezionata
        RichTextVerifica.Text = "Verifica non Eseguita"


    End Sub

#Region "Relazione Di Calcolo"
    ''' <summary>
    ''' Appends the SLU combination table, one row per combination with its partial-factor formula
    ''' and Qtot(ii). No Determ_ routine runs here, so the totals printed are whatever Qtot holds at
    ''' call time.
    ''' </summary>
    Sub CreaRel_CombCarSLU()

        Dim Stringa As String
        Dim ii, jj, cont As Integer
        Dim largeText As Integer

        With FrmRel.RichTextBox1
            .SelectionFont = FontC10R
            .AppendText("     ")
            .SelectionFont = FontC10S
            .AppendText("COMBINAZIONI DI CARICO x S.L.U." + vbCrLf)
            .SelectionFont = FontC10R
            .AppendText(vbCrLf)
            .AppendText("     N° Comb.  Azioni" + Space(40) + "q")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("d")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" (kN/mq)")
            .AppendText(vbCrLf)
            .AppendText("     " + StrDup(69, "-") + vbCrLf)
            largeText = 8
            For ii = 1 To nCombinaz
                ' The combination number is right-aligned in three columns so that the formulas of
                ' all rows start in the same column.
                Stringa = Format(ii, "#0")
                .AppendText("    " + Stringa.PadLeft(3, " ") + "      ")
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
                ' The G2 term and the leading variable load with index ii are written only when at
                ' least one of G2, Q1, Q21 or CarNeve is positive; otherwise the row shows the G1
                ' term alone. The "+ " before the companion terms appears only when there is more
                ' than one combination.
                If G2 > 0 Or Q1 > 0 Or Q21 > 0 Or CarNeve > 0 Then
                    'aggiungo le G2
                    .AppendText("+ ")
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
                    'e qui aggiungo le Qk
                    .AppendText("+ ")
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
                    ' Str puts a leading space before a positive number, which Trim removes, so ii
                    ' = 2 prints as "k2".
                    .AppendText("k" + Trim(Str(ii)))
                    .SelectionFont = FontC10R
                    .SelectionCharOffset = 0
                    If nCombinaz > 1 Then 'Se più combinaz
                        .AppendText("+ ")
                    End If
                End If

                ' Every combination other than ii adds a companion term whose index is prefixed
                ' with "0"; cont counts the terms already written, so "+" goes only between terms.
                ' With nCombinaz 3 and ii 2 the row lists the terms for 1 and 3.
                cont = 0
                For jj = 1 To nCombinaz
                    If jj <> ii Then
                        cont = cont + 1
                        If cont > 1 Then .AppendText("+")
                        .SelectionFont = FontS10R
                        .AppendText("y")
                        .SelectionFont = FontC7R
                        .SelectionCharOffset = -5
                        .AppendText("0" + Trim(Str(jj)))
                        .SelectionFont = FontC10R
                        .SelectionCharOffset = 0
                        .AppendText("·Q")
                        .SelectionFont = FontC7R
                        .SelectionCharOffset = -5
                        .AppendText("k" + Trim(Str(jj)))
                        .SelectionFont = FontC10R
                        .SelectionCharOffset = 0
                    End If
                Next

                If G2 > 0 Or Q1 > 0 Or Q21 > 0 Or CarNeve > 0 Then
                    ' The padding keeps the q_d column aligned by giving each absent companion
                    ' term largeText columns: nCombinaz 2 gives (4−2)·8 = 16 spaces after the
                    ' bracket, and a row without variable loads gets the full 32. The layout
                    ' reserves room for up to four combinations.
                    .AppendText("]" + Space((4 - nCombinaz) * largeText) + " ")
                Else
                    .AppendText(Space(4 * largeText) + " ")
                End If

                Stringa = Format(Qtot(ii), "##0.00")
                .AppendText(Stringa.PadLeft(7, " ") + " " + vbCrLf)

            Next
            .AppendText(vbCrLf)
        End With
    End Sub

    ''' <summary>
    ''' Appends the SLE section in this order: method text, formula, deflection limit, combination
    ''' coefficients, SLE combination table and finally the results written by
    ''' Scrivi_RisultatiVerificaSLE into the same box.
    ''' </summary>
    Sub CreaRel_VerSLEBalcAcc()

        'definisco le possibili opzioni di verifica previste per tali solai
        'in particolare la verifica è fatta, al meglio della configurazione
        'peggiore, rispetto a quella di vincolo più contenente.
        'In programmazione "Appoggio-appoggio"

        Dim Stringa As String

        ' A ratio of zero or less would make the limit L/RapFMax undefined, so it is replaced by
        ' 250 and saved to My.Settings, where later sessions find it too.
        If RapFMax <= 0 Then
            RapFMax = 250
            My.Settings.RapFMax = 250
            My.Settings.Save()
        End If

        With FrmRel.RichTextBox1
            .AppendText(vbCrLf)
            .SelectionFont = FontC10R
            .AppendText("     ")
            .SelectionFont = FontA12B
            .AppendText("VERIFICHE  S.L.E." + vbCrLf)
            .SelectionFont = FontC10R
            .AppendText(vbCrLf)
            .AppendText("     ")
            .SelectionFont = FontC10R
            .AppendText("        La verifica allo S.L.E. viene eseguita sulla base di quanto indicato al" + vbCrLf)
            .AppendText("     punto 4.2.4.2 del D.M. 17/01/2018, adottando combinazioni del tipo:" + vbCrLf)
            .AppendText(vbCrLf)
            .AppendText("                   q")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("d")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" = ")
            .AppendText("G")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("1")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" +  ")
            .AppendText("G")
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
            .AppendText("2i")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText("·Q")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("ki")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(")]" + Space(9) + "(i=2,n)" + vbCrLf)
            .AppendText(vbCrLf)
            .AppendText("     e verificando che la freccia indotta risulti inferiore alla freccia massima" + vbCrLf)
            .AppendText(vbCrLf)
            .AppendText(Space(35))
            .SelectionFont = FontS10R
            .AppendText("d")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("tot")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" < ")
            .SelectionFont = FontS10R
            .AppendText("d")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("max")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            ' Str always writes a period as the decimal separator and adds a leading space, which
            ' Trim strips, so 250 prints as "L/250".
            .AppendText(" = L/" + Trim(Str(RapFMax)) + vbCrLf)
            .AppendText(vbCrLf)

            .AppendText("     ")
            .SelectionFont = FontC10S
            .AppendText("Fattori di Combinazione" + vbCrLf)

            ' Determ_QtotSLE runs here so that the CoefQk values read next and the Qtot values
            ' printed by CreaRel_CombCarSLE belong to the SLE combinations, whatever an earlier
            ' call left in them.
            Call Determ_QtotSLE()

            .SelectionFont = FontC10R
            For i As Integer = 1 To nCombinaz
                .AppendText("     ")
                .SelectionFont = FontS10R
                .AppendText("y")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("2" + Trim(Str(i)))
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                Stringa = Format(CoefQk(i), "##0.00")
                .AppendText(" =  " + Stringa.PadLeft(5, " "))
                ' All coefficients go on one line, separated by ";" with none after the last: for
                ' three combinations the separators follow the first two.
                If i <> nCombinaz Then
                    .AppendText(";")
                End If
            Next
            .AppendText(vbCrLf)
            .AppendText(vbCrLf)

            ' Both calls append to FrmRel.RichTextBox1, so this call order decides the order of
            ' the table and the results in the report.
            Call CreaRel_CombCarSLE()

            Call Scrivi_RisultatiVerificaSLE(FrmRel.RichTextBox1, False)

            .AppendText(vbCrLf)
        End With

    End Sub
    ''' <summary>
    ''' Uses the same row layout as the SLU table, but G1 and G2 are written without partial factors
    ''' and the companion coefficients carry the prefix "2".
    ''' </summary>
    Sub CreaRel_CombCarSLE()

        'Crea il paragrafo con le combinazioni caratteristiche di carico
        'associate allo SLE

        Dim Stringa As String
        Dim jj, ii, cont As Integer
        Dim largeText As Integer

        With FrmRel.RichTextBox1
            .SelectionFont = FontC10R
            .AppendText("     ")
            .SelectionFont = FontC10S
            .AppendText("COMBINAZIONI DI CARICO x S.L.E." + vbCrLf)
            .SelectionFont = FontC10R
            .AppendText(vbCrLf)
            .AppendText("     N° Comb.  Azioni" + Space(40) + "q")
            .SelectionFont = FontC7R
            .SelectionCharOffset = -5
            .AppendText("d")
            .SelectionFont = FontC10R
            .SelectionCharOffset = 0
            .AppendText(" (kN/mq)")
            .AppendText(vbCrLf)
            .AppendText("     " + StrDup(69, "-") + vbCrLf)
            ' Each absent companion term is worth 13 columns here: nCombinaz 2 gives (4−2)·13 = 26
            ' spaces of padding, and a row without variable loads gets 52.
            largeText = 13
            For ii = 1 To nCombinaz
                Stringa = Format(ii, "#0")
                .AppendText("    " + Stringa.PadLeft(3, " ") + "      ")
                .AppendText("G")
                .SelectionFont = FontC7R
                .SelectionCharOffset = -5
                .AppendText("1")
                .SelectionFont = FontC10R
                .SelectionCharOffset = 0
                If G2 > 0 Or Q1 > 0 Or Q21 > 0 Or CarNeve > 0 Then
                    'aggiungo le G2
                    .AppendText("+ ")
                    .AppendText("G")
                    .SelectionFont = FontC7R
                    .SelectionCharOffset = -5
                    .AppendText("2")
                    .SelectionFont = FontC10R
                    .SelectionCharOffset = 0
                    'e qui aggiungo le Qk
                    .AppendText("+ ")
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
                    .AppendText("k" + Trim(Str(ii)))
                    .SelectionFont = FontC10R
                    .SelectionCharOffset = 0
                    If nCombinaz > 1 Then 'Se più combinaz
                        .AppendText("+ ")
                    End If
                End If

                cont = 0
                For jj = 1 To nCombinaz
                    If jj <> ii Then
                        cont = cont + 1
                        If cont > 1 Then .AppendText("+")
                        .SelectionFont = FontS10R
                        .AppendText("y")
                        .SelectionFont = FontC7R
                        .SelectionCharOffset = -5
                        .AppendText("2" + Trim(Str(jj)))
                        .SelectionFont = FontC10R
                        .SelectionCharOffset = 0
                        .AppendText("·Q")
                        .SelectionFont = FontC7R
                        .SelectionCharOffset = -5
                        .AppendText("k" + Trim(Str(jj)))
                        .SelectionFont = FontC10R
                        .SelectionCharOffset = 0
                    End If
                Next

                If G2 > 0 Or Q1 > 0 Or Q21 > 0 Or CarNeve > 0 Then
                    .AppendText("]" + Space((4 - nCombinaz) * largeText) + " ")
                Else
                    .AppendText(Space(4 * largeText) + " ")
                End If

                ' Qtot(ii) is printed as found; CreaRel_VerSLEBalcAcc calls Determ_QtotSLE just
                ' before calling this routine, so there it holds the SLE totals.
                Stringa = Format(Qtot(ii), "##0.00")
                .AppendText(Stringa.PadLeft(7, " ") + " " + vbCrLf)

            Next
            .AppendText(vbCrLf)
        End With
    End Sub
#End Region

End Class
