Imports FENRATRA._2024.ModFENRATRA

Public Class CementoArmatoTests

    ''' <summary>
    ''' Clicks the verification button and hands the given answers to the dialogs it raises, in
    ''' order; when none are given, the click runs with no handlers.
    ''' </summary>
    Private Sub Verifica(ParamArray risposte() As Action(Of Form))
        ConDialoghi(Sub() FrmCA.TSverifica.PerformClick(), risposte)
    End Sub

    <Fact>
    Public Sub SolettaPienaVerificataSalvataERiaperta()
        UI(Sub()
               Avvia()
               ' ProgettoCA returns the path of the new reinforced concrete project, which is used
               ' later to reopen the project and to check the form's Tag.
               Dim f As String = ProgettoCA()
               With FrmCA
                   ' G1 = 25·0,16; SLU: 1,3·4 + 1,5·0,3 + 1,5·4
                   Assert.Equal(4.0F, .G1, 3)
                   ' 1,3·4 + 1,5·0,3 + 1,5·4 = 5,2 + 0,45 + 6 = 11,65 kN/m².
                   Assert.Equal(11.65F, .QtSLU, 3)
                   Verifica()
                   Assert.True(.DatiCalcCA)
                   ' q·L²/2 on the 1,50 m span: 11,65·2,25/2 = 13,11 kN·m.
                   Assert.Equal(11.65 * 1.5 ^ 2 / 2, .MeY, 2)
                   Assert.True(.McRdY >= .MeY)
                   ' il minimo 1,4/fyk·b·H = 498 mm² porta i ferri a 10ø8
                   Assert.Equal("10f8", .strAsSup)
                   ' Ten 8 mm bars give 10·50,27 = 503 mm², just above the 498 mm² minimum.
                   Assert.Equal(503.0F, .AsSup)
                   Assert.True(.WkFreq > 0 And .WkFreq <= .WlimFreq)
                   Assert.Equal("[Verifica]: SLU [Momento  OK ]  [Taglio  OK ]  SLE [Fessuraz.  OK ]", .TreeView1.Nodes("Verifica").Text)
                   ' The results are taken before saving; after the project is reopened from the
                   ' recent-file list, each one must match to four decimals, so a save and a load
                   ' keep them.
                   Dim valori As Single() = {.McRdY, .VcRdY, .WkFreq, .WkQuasiP, .QtSLE_QuasiP, .hCald}
                   .TSsaveCA.PerformClick()
                   ' Saving hides the save button, the same state that the other tests set by hand
                   ' before they close without saving.
                   Assert.False(.TSsaveCA.Visible)
                   .Close()
                   ApriFileRecente(f)
                   Dim letti As Single() = {FrmCA.McRdY, FrmCA.VcRdY, FrmCA.WkFreq, FrmCA.WkQuasiP, FrmCA.QtSLE_QuasiP, FrmCA.hCald}
                   For i As Integer = 0 To valori.Length - 1
                       Assert.Equal(valori(i), letti(i), 4)
                   Next
                   Assert.Equal("10f8", FrmCA.strAsSup)
                   Assert.Equal("1,50", FrmCA.MyText1.Testo)
                   Assert.Contains("503 (10ø8)", FrmCA.RichTextVerifica.Text)
                   'senza il passo dei ripartitori (non ancora dato) il disegno della sezione finisce
                   FrmCA.Pstaffe = 0
                   ' The drawing runs on a background thread, so a hang fails the Join after 10
                   ' seconds instead of blocking the UI thread, and a stuck thread cannot keep the
                   ' process alive.
                   Dim disegno As New Threading.Thread(Sub() FrmCA.DisegnaSezioneX(New PictureBox With {.Size = New Size(600, 400), .Image = New Bitmap(20, 20)}, 0, 0, 600, 200, Graphics.FromImage(New Bitmap(600, 400)))) With {.IsBackground = True}
                   disegno.Start()
                   Assert.True(disegno.Join(10000))
                   FrmCA.Close()
               End With
           End Sub)
    End Sub

    <Theory>
    <InlineData("3,00", True)>
    <InlineData("8,00", False)>
    Public Sub SolettaConMomentoMaggioreAumentaIFerri(luce As String, verificata As Boolean)
        ' At 3,00 m the bars grow and the slab passes; at 8,00 m DatiCalcCA stays False and the
        ' report explains that no more bars fit.
        UI(Sub()
               Avvia()
               ProgettoCA()
               FrmCA.MyText1.Testo = luce
               Verifica()
               With FrmCA
                   Assert.Equal(verificata, .DatiCalcCA)
                   If verificata Then
                       ' Med = 11,65·9/2 = 52,4 kN·m: i ferri crescono oltre il minimo di 10ø8
                       Assert.True(.AsSup > 1000)
                       Assert.True(.McRdY >= .MeY)
                       ' The computed area is stored as the bottom face of SezRet; with the
                       ' forchettoni option, a new verification must give the top face the same
                       ' area.
                       Assert.Equal(.AsSup, .SezRet.As_inf)
                       ' a forchettoni le due facce crescono insieme
                       .CheckBox2.Checked = True
                       Verifica()
                       Assert.Equal(.SezRet.As_inf, .SezRet.As_sup)
                   Else
                       ' Med = 11,65·64/2 = 373 kN·m: i ferri che entrano in 1 m di soletta non bastano
                       Assert.Contains("non entrano altri ferri", .RichTextVerifica.Text)
                   End If
                   .TSsaveCA.Visible = False
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub SolettaConTravettiEPignatte()
        UI(Sub()
               Avvia()
               ProgettoCA()
               With FrmCA
                   .RadioButton2.Checked = True
                   Assert.False(.SolettaPiena)
                   Assert.False(.MyText3.ReadOnlyMyT)
                   ' caldana 4 cm, travetti 12 ogni 50 cm, pignatte 38×12
                   Assert.Equal(4.0F, .hCald)
                   ' 4 cm of topping and a 12 cm rib every 50 cm at 25 kN/m³ give 25·(0,04 +
                   ' 0,0288) = 1,72, and the blocks add 8·0,12·38/50 = 0,7296, so G1 = 2,45 kN/m².
                   Assert.Equal(25 * (0.04 + 0.12 * 12 / 50) + 8 * 0.12 * 38 / 50, .G1, 3)
                   Verifica()
                   Assert.True(.DatiCalcCA)
                   ' The moment is taken per rib on a 0,5 m strip, which matches the As(mmq/50cm)
                   ' heading in the report.
                   Assert.Equal(.QtSLU * 0.5 * 1.5 ^ 2 / 2, .MeY, 2)
                   Assert.True(.McRdY >= .MeY)
                   Assert.Contains("As(mmq/50cm)", .RichTextVerifica.Text)
                   Assert.StartsWith("[Verifica]: SLU [Momento  OK ]", .TreeView1.Nodes("Verifica").Text)
                   ' a forchettoni, con i ferri da aumentare, le due facce crescono insieme
                   .MyText1.Testo = "3,00"
                   .CheckBox2.Checked = True
                   Verifica()
                   ' This floor type is checked on SezT, while the solid slab above is checked on
                   ' SezRet.
                   Assert.Equal(.SezT.As_inf, .SezT.As_sup)
                   .TSsaveCA.Visible = False
                   .Close()
               End With
           End Sub)
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, "[Verifica]: SLU [Momento  KO ]")>
    <InlineData(DialogResult.No, "[Verifica]: SLU [Momento  OK ]")>
    Public Sub FerriModificatiAMano(risposta As DialogResult, esito As String)
        ' Replacing 10ø8 with 2ø8 brings a Controllo Ferri question as the second message; Yes
        ' keeps the new bars and the moment fails, while No brings back 10f8 and the moment
        ' passes.
        UI(Sub()
               Avvia()
               Dim f As String = ProgettoCA()
               Verifica()
               Dim msg As List(Of String) = ConDialoghi(Sub() FrmCA.TSferri.PerformClick(),
                                                        Sub(d)
                                                            Dim fe As FrmFerri = d
                                                            Assert.Equal("10f8", fe.TextBox1.Text)
                                                            fe.TextBox1.Text = "2f8"
                                                            fe.Button1.PerformClick()
                                                        End Sub,
                                                        Premi(risposta))
               Assert.Contains("Controllo Ferri", msg(1))
               With FrmCA
                   Assert.StartsWith(esito, .TreeView1.Nodes("Verifica").Text)
                   Assert.Equal(If(risposta = DialogResult.Yes, "2f8", "10f8"), .strAsSup)
                   ' The form's Tag must still hold the project file path after the bars are
                   ' changed.
                   Assert.Equal(f, .Tag)
                   .TSsaveCA.Visible = False
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub FerriVuotiDannoIlMessaggio()
        UI(Sub()
               Avvia()
               ProgettoCA()
               Verifica()
               ConDialoghi(Sub() FrmCA.TSferri.PerformClick(),
                           Sub(d)
                               Dim fe As FrmFerri = d
                               fe.TextBox1.Text = ""
                               ' An empty bar text gives exactly one message and the bar dialog
                               ' stays open, so the test closes it by hand; the stored bars remain
                               ' 10f8.
                               Dim msg As List(Of String) = ConDialoghi(Sub() fe.Button1.PerformClick())
                               Assert.Contains("Armatura Superiore non corretta (es. 2f12 + 3f14)", msg.Single())
                               fe.Close()
                           End Sub)
               Assert.Equal("10f8", FrmCA.strAsSup)
               FrmCA.TSsaveCA.Visible = False
               FrmCA.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub MaterialiCalcolatiDallaClasse()
        UI(Sub()
               Avvia()
               ProgettoCA()
               ConDialoghi(Sub() FrmCA.TSmateriali.PerformClick(),
                           Sub(d)
                               Dim m As FrmMatCa = d
                               ' Choosing the class fills the derived fields at once, before any
                               ' save; since 33,2^(2/3) ≈ 10,33, fctm ≈ 0,3·10,33 = 3,10.
                               m.ComboBox1.SelectedItem = "C32/40"
                               ' fck = 0,83·40; fcd = 0,85·33,2/1,5; fctm = 0,3·33,2^(2/3)
                               Assert.Equal("33,20", m.MyText2.Testo)
                               Assert.Equal("18,81", m.MyText12.Testo)
                               Assert.Equal("3,10", m.MyText6.Testo)
                               m.TSsave.PerformClick()
                           End Sub)
               With FrmCA
                   Assert.Equal("C32/40", .ClasseCls)
                   Assert.Equal(18.81F, .Fcd)
                   Assert.Equal("Calcestruzzo Classe C32/40", .Label6.Text)
                   ' After the materials change the project counts as modified, so the save button
                   ' is visible and the test hides it before closing.
                   Assert.True(.TSsaveCA.Visible)
                   .TSsaveCA.Visible = False
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub CoefficientiAlProgettoENelCalcolo()
        UI(Sub()
               Avvia()
               ProgettoCA()
               Verifica()
               ConDialoghi(Sub() FrmCA.TScoefSic.PerformClick(),
                           Sub(d)
                               Dim c As FrmCoefSic = d
                               Assert.Equal("0,4", c.TxtWlimFreq.Text)
                               ' il punto diventa virgola anche nella colonna x0i della griglia
                               c.DataGridView1.CurrentCell = c.DataGridView1.Rows(0).Cells(1)
                               c.DataGridView1.BeginEdit(True)
                               ' OnKeyPress is protected, so reflection invokes it on the grid's
                               ' editing control, and the handler must rewrite the same
                               ' KeyPressEventArgs from '.' to ','.
                               Dim tasto As New KeyPressEventArgs("."c)
                               Dim OnKeyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                               OnKeyPress.Invoke(c.DataGridView1.EditingControl, {tasto})
                               Assert.Equal(","c, tasto.KeyChar)
                               c.DataGridView1.CancelEdit()
                               c.TSsave.Visible = False
                               tasto = New KeyPressEventArgs("."c)
                               ' The same conversion on a text box must also show the save button,
                               ' which was hidden just before so that this assertion can see the
                               ' keypress make it visible.
                               OnKeyPress.Invoke(c.TxtWlimQuasiP, {tasto})
                               Assert.Equal(","c, tasto.KeyChar)
                               Assert.True(c.TSsave.Visible)
                               c.TxtWlimFreq.Text = "0,2"
                               c.TxtCoefAz1.Text = "1,4"
                               c.TSsave.PerformClick()
                           End Sub)
               ' The new crack limit reaches the project as 0,2, and γG1 = 1,4 changes the SLU
               ' load to 5,6 + 0,45 + 6 = 12,05.
               Assert.Equal(0.2F, FrmCA.WlimFreq)
               ' SLU: 1,4·4 + 1,5·0,3 + 1,5·4
               Assert.Equal("12,05", FrmCA.MyTextQtSLU.Testo)
               Verifica()
               ' 12,05·2,25/2 = 13,56 kN·m.
               Assert.Equal(12.05 * 1.5 ^ 2 / 2, FrmCA.MeY, 2)
               ' con un secondo carico variabile di 1,00 la categoria P>30kN prende ψ1 0,50 e ψ2 0,30
               ConDialoghi(Sub() FrmCA.TScarichi.PerformClick(),
                           Sub(d)
                               Dim a As FrmAnalisi = d
                               a.MyTextQ1.Testo = "1,00"
                               a.TSsave.PerformClick()
                           End Sub)
               ' Index 6 of the building category list is Cat. G, whose ψ values set the SLE loads
               ' checked next.
               FrmCA.ComboBox2.SelectedIndex = 6
               Assert.StartsWith("Cat. G", FrmCA.CategEdif)
               ' frequente: 4,30 + 0,50·4 + 0,30·1; quasi permanente: 4,30 + 0,30·(4 + 1)
               Assert.Equal("6,60", FrmCA.MyTextQtSLEFreq.Testo)
               Assert.Equal("5,80", FrmCA.MyTextQtSLEquasiP.Testo)
               FrmCA.TSsaveCA.Visible = False
               FrmCA.Close()
           End Sub)
    End Sub

    Private Declare Function XGetGeometry Lib "libX11" (d As IntPtr, w As IntPtr, ByRef radice As IntPtr, ByRef x As Integer, ByRef y As Integer, ByRef larghezza As Integer, ByRef altezza As Integer, ByRef bordo As Integer, ByRef bit As Integer) As Integer

    <Fact>
    Public Sub IngrandimentoDelleImmagini()
        UI(Sub()
               Avvia()
               ProgettoCA()
               ApriFileRecente(NuovoFile("bcsa"))
               ' OnMouseDown and OnMouseUp are protected, so reflection calls them with a left
               ' click at (5, 5).
               Dim giu As Reflection.MethodInfo = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
               Dim su As Reflection.MethodInfo = GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
               Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
               ' The last picture belongs to the steel form, which is open because a steel file
               ' was opened just above.
               For Each Pic As PictureBox In {FrmCA.PictureBox1, FrmCA.PictureBox2, FrmCA.PictureBox4, FrmAcc.PictureBox4}
                   Dim layout As ImageLayout = Pic.BackgroundImageLayout, posto As Rectangle = Pic.Bounds
                   giu.Invoke(Pic, {e})
                   ' While the button is held down, the picture fills its parent with a centred
                   ' image; after release, its bounds and layout must return to the values saved
                   ' before the click.
                   Assert.Equal(DockStyle.Fill, Pic.Dock)
                   Assert.Equal(ImageLayout.Center, Pic.BackgroundImageLayout)
                   su.Invoke(Pic, {e})
                   ' DoEvents lets pending messages run before the native window size is read.
                   Application.DoEvents()
                   'anche la finestra X dell'immagine torna alla sua misura, non solo Bounds
                   Dim r As IntPtr, x, y, l, h, b, bit As Integer
                   ' SchermoX is the display handle passed to Xlib, and only the returned width
                   ' and height are checked.
                   XGetGeometry(SchermoX, Pic.Handle, r, x, y, l, h, b, bit)
                   Assert.Equal(posto, Pic.Bounds)
                   Assert.Equal(Pic.ClientSize, New Size(l, h))
                   Assert.Equal(layout, Pic.BackgroundImageLayout)
               Next
               FrmAcc.Close()
               FrmCA.TSsaveCA.Visible = False
               FrmCA.Close()
           End Sub)
    End Sub

End Class
