Imports FENRATRA._2024.ModFENRATRA
Imports Impostazioni = FENRATRA._2024.My.MySettings

Public Class AcciaioTests

    'Intonaco 0,30 kN/m², balconi 4,00 kN/m², neve in zona II a 500 m con µ 0,8
    Private Sub CarichiConNeve()
        ' The click opens the loads dialog, which the handler takes as a FrmAnalisi; it sets the
        ' plaster, balcony and snow options, opens the snow dialog nested inside it, and saves the
        ' outer dialog only after the snow values have come back.
        ConDialoghi(Sub() FrmAcc.TScarichi.PerformClick(),
                    Sub(d)
                        Dim a As FrmAnalisi = d
                        a.CheckBox1.Checked = True
                        a.RadioButton4.Checked = True
                        a.CheckBox19.Checked = True
                        ConDialoghi(Sub() Clicca(a.PicNeve),
                                    Sub(n)
                                        Dim Neve As FrmNeve = n
                                        ' RadioButton3 is the zone that the main test later reads
                                        ' back as Zona = 3; at 500 m its formula gives 0,85·(1 +
                                        ' 1,0806) = 1,7685 kN/m².
                                        Neve.RadioButton3.Checked = True
                                        Neve.MyText1.Testo = "500"
                                        Neve.MyText4.Testo = "0,8"
                                        Neve.TSsave.PerformClick()
                                    End Sub)
                        ' The 1,41 is the roof load after the snow dialog is saved: 0,8 × 1,7685 =
                        ' 1,4148, shown with two decimals.
                        Assert.Equal("1,41", a.MyTextQ3.Testo)
                        a.TSsave.PerformClick()
                    End Sub)
    End Sub

    <Fact>
    Public Sub AnalisiDeiCarichiConNeveEntraNelleCombinazioni()
        UI(Sub()
               Avvia()
               ProgettoAcciaio("IPE 160")
               CarichiConNeve()
               With FrmAcc
                   Assert.Equal(0.3F, .G2)
                   Assert.Equal(4.0F, .Q21)
                   Assert.Equal(3, .Zona)
                   ' The snow load is compared to three decimals against the zone formula at 500
                   ' m, and the stored text must contain that formula with its rounded result.
                   Assert.Equal(0.85 * (1 + (500 / 481) ^ 2), .Qsk, 3)
                   Assert.Equal(0.8 * .Qsk, .Q3, 3)
                   Assert.Contains("0,85·[1+(500/481)²] = 1,77", .strQsk)
                   ' SLU: G1 = 15,77 daN/m su 0,50 m; Q21 dominante, neve con ψ0 = 0,6
                   Assert.Equal(1.3 * 0.3154 + 1.5 * 0.3 + 1.5 * 4 + 1.5 * 0.6 * .Q3, .QtSLU, 3)
                   ' With Q3 = 1,4148 the sum is 0,4100 + 0,45 + 6 + 1,2733 = 8,1333 kN/m², and
                   ' the text box must show that stored value with two decimals.
                   Assert.Equal(.QtSLU.ToString("0.00"), .MyTextQtSLU.Testo)
                   .TSsave.PerformClick()
                   .Close()
               End With
           End Sub)
    End Sub

    ''' <summary>
    ''' Each row gives the zone button number, the altitude text and the expected ground snow load;
    ''' at or below 200 m the load keeps the zone's base value (1,5 for the first zone, 1,0 for the
    ''' third), and at higher altitudes it rises.
    ''' </summary>
    <Theory>
    <InlineData(1, "150", 1.5)>
    <InlineData(1, "500", 2.0457)>
    <InlineData(2, "300", 1.6853)>
    <InlineData(3, "200", 1.0)>
    <InlineData(4, "800", 1.9208)>
    <InlineData(3, "2000", 9.1164)>
    Public Sub NeveAlSuoloSecondoZonaEAltitudine(zona As Integer, quota As String, qsk As Double)
        UI(Sub()
               Dim Neve As FrmNeve = Moduli.FrmNeve
               Neve.MyText1.Testo = quota
               Neve.MyText2.Testo = "1"
               Neve.MyText3.Testo = "0,9"
               Neve.MyText4.Testo = "0,8"
               ' The zone button is checked last, after the inputs and the FrmNeveAttivo flag, and
               ' the results are read straight after it without a save, so the recalculation has
               ' to follow that check.
               Neve.FrmNeveAttivo = True
               ' Passing True makes Controls.Find search nested containers too, and the first
               ' match is taken, so the zone number picks RadioButton1 to RadioButton4 by name.
               CType(Neve.Controls.Find("RadioButton" & zona, True)(0), RadioButton).Checked = True
               Assert.Equal(qsk, CDbl(Neve.MyText5.Testo), 2)
               ' The second result is qsk times the 0,8 and 0,9 entered above, with MyText2 left
               ' at 1; for the first row that is 1,5 × 0,72 = 1,08.
               Assert.Equal(qsk * 0.8 * 0.9, CDbl(Neve.MyText6.Testo), 2)
               Neve.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub NeveConDatiMancantiVieneRifiutata()
        UI(Sub()
               Dim Neve As FrmNeve = Moduli.FrmNeve
               Neve.RadioButton2.Checked = True
               Neve.MyText1.Testo = "alto"
               ' A non-numeric altitude must produce exactly one message and leave the snow form
               ' open; Single fails if the save shows no message or several.
               Dim msg As List(Of String) = ConDialoghi(Sub() Neve.TSsave.PerformClick())
               Assert.Contains("Inserire Altitudine", msg.Single())
               Assert.False(Neve.IsDisposed)
               Neve.Dispose()
           End Sub)
    End Sub

    <Fact>
    Public Sub CoefficientiDiSicurezzaTornanoAlProgetto()
        UI(Sub()
               Avvia()
               ProgettoAcciaio("IPE 160")
               ConDialoghi(Sub() FrmAcc.TScoefSic.PerformClick(),
                           Sub(d)
                               Dim c As FrmCoefSic = d
                               ' The grid lists 12 coefficient rows, and row 0, column 1 comes
                               ' back as X0i(1), so the grid rows and the array index differ by
                               ' one.
                               Assert.Equal(12, c.DataGridView1.Rows.Count)
                               c.TxtCoefAz1.Text = "1,35"
                               c.DataGridView1.Rows(0).Cells(1).Value = "0,80"
                               c.TSsave.PerformClick()
                           End Sub)
               Assert.Equal(1.35F, FrmAcc.GammaG1)
               Assert.Equal(0.8F, FrmAcc.X0i(1))
               FrmAcc.TSsave.Visible = False
               FrmAcc.Close()
           End Sub)
    End Sub

    'a 0,20 m con 25 m d'interasse il taglio passa metà di Vc,Rd e il momento resistente scende a (Wy - ρ·Av²/(4·tw))·fyk/γM
    <Theory>
    <InlineData("IPE 160", "1,50", "50", 28.47, "[Momento  OK ]  [Taglio  OK ]", False)>
    <InlineData("IPE 80", "1,50", "50", 5.24, "[Momento  OK ]  [Taglio  OK ]", True)>
    <InlineData("IPE 80", "2,50", "50", 5.24, "[Momento  KO ]  [Taglio  OK ]", True)>
    <InlineData("IPE 80", "0,20", "2500", 4.36, "[Momento  OK ]  [Taglio  OK ]", False)>
    Public Sub VerificaConIlProfiloScelto(profilo As String, luce As String, interasse As String, McRd As Double, esito As String, nonVerifica As Boolean)
        ' IPE 160 and IPE 80 at 1,50 m both pass the two SLU checks, yet the IPE 80 report still
        ' contains NON VERIFICA; at 2,50 m the IPE 80 fails on moment; at 0,20 m with a 2500 cm
        ' spacing the high shear lowers McRdY from 5,24 to 4,36.
        UI(Sub()
               Avvia()
               ProgettoAcciaio(profilo, luce)
               FrmAcc.MyText2.Testo = interasse
               CarichiConNeve()
               ' The verification click raises a dialog that is answered Yes before any result is
               ' read.
               ConDialoghi(Sub() FrmAcc.TSverifica.PerformClick(), Premi(DialogResult.Yes))
               With FrmAcc
                   Assert.True(.DatiCalcAcc)
                   ' The expected values are M = q·L²/2 and V = q·L, where the line load is QtSLU
                   ' times the spacing in cm divided by 100; for IPE 160 at 50 cm, q = 8,133·0,5 =
                   ' 4,067 kN/m.
                   Assert.Equal(.QtSLU * CSng(interasse) / 100 * .Lprof ^ 2 / 2, .MeY, 3)
                   Assert.Equal(.QtSLU * CSng(interasse) / 100 * .Lprof, .TagY, 3)
                   Assert.Equal(McRd, .McRdY, 2)
                   Assert.Equal("[Verifica]: SLU " & esito, .TreeView1.Nodes("Verifica").Text)
                   Assert.Equal(nonVerifica, .RichTextVerifica.Text.Contains("NON VERIFICA"))
                   .TSsave.Visible = False
                   .Close()
               End With
           End Sub)
    End Sub

    Private Function Pixel(img As Image) As Integer
        Dim b As New Bitmap(img), n As Integer
        ' Only every second column and every second row is sampled, a quarter of the pixels, and
        ' the pixels that are not pure white are counted; two drawings are told apart only by this
        ' count.
        For x As Integer = 0 To b.Width - 1 Step 2
            For y As Integer = 0 To b.Height - 1 Step 2
                If b.GetPixel(x, y).ToArgb <> Color.White.ToArgb Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub DisegniSeguonoIlProgettoEQuoteLegenda()
        UI(Sub()
               Avvia()
               ProgettoAcciaio("IPE 160")
               With FrmAcc
                   .TabControl1.SelectedIndex = 0
                   ' Tab 0 holds the detail drawing, whose count must change when the dimensions
                   ' are switched off; the second click turns the dimension setting back on for
                   ' later tests.
                   Dim conQuote As Integer = Pixel(.PicDrawPartic.BackgroundImage)
                   .Quote.PerformClick()
                   Assert.False(Impostazioni.Default.FrmDisplay_DisQuote)
                   Assert.NotEqual(conQuote, Pixel(.PicDrawPartic.BackgroundImage))
                   .Quote.PerformClick()

                   .TabControl1.SelectedIndex = 2
                   Dim legenda As Boolean = .Legenda.Checked
                   ' The legend is toggled twice, so its checked state ends where it started,
                   ' which the test asserts.
                   Dim prima As Integer = Pixel(.PicDrawDiagrammi.BackgroundImage)
                   .Legenda.PerformClick()
                   Assert.NotEqual(prima, Pixel(.PicDrawDiagrammi.BackgroundImage))
                   .Legenda.PerformClick()
                   Assert.Equal(legenda, .Legenda.Checked)
                   .TSsave.Visible = False
                   .Close()
               End With
           End Sub)
    End Sub

End Class
