Imports FENRATRA._2024.ModFENRATRA
Imports Impostazioni = FENRATRA._2024.My.MySettings

''' <summary>
''' Checks the report and printing features of a steel project built by ProgettoAcciaio with an IPE
''' 160 section. The report window is rebuilt as paragraphs are chosen, and printed details and
''' diagrams are read back as PNG pages from the Image folder. The display dialog changes the curb
''' colour in the drawing. Printed pages are checked by counting dark pixels down a single column at
''' a given millimetre offset, so a test depends on where a line is drawn and how long it is, not on
''' exact pixels. Settings changed by the colour test are reset in a Finally block.
''' </summary>
Public Class StampaTests

    <Fact>
    Public Sub RelazioneConIParagrafiScelti()
        UI(Sub()
               Avvia()
               ProgettoAcciaio("IPE 160")
               ' Runs the check, answering Yes to the first dialog that opens; any further one is
               ' closed.
               ConDialoghi(Sub() FrmAcc.TSverifica.PerformClick(), Premi(DialogResult.Yes))
               ConDialoghi(Sub() FrmAcc.TSRelaz.PerformClick(),
                           Sub(d)
                               Dim r As FrmRel = d
                               ' Clicking Label1 adds every paragraph, so all five section titles
                               ' and the section heading appear.
                               Clicca(r.Label1)
                               For Each titolo As String In {"PREMESSA", "CARATTERISTICHE GEOMETRICHE", "ANALISI DEI CARICHI", "VERIFICHE  S.L.U.", "VERIFICHE  S.L.E."}
                                   Assert.Contains(titolo, r.RichTextBox1.Text)
                               Next
                               Assert.Contains("(Sezione IPE 160, in Acciaio S 275)", r.RichTextBox1.Text)
                               ' Unchecking one paragraph rebuilds the text at once, removing
                               ' S.L.E. while S.L.U. stays.
                               r.CheckSLE.Checked = False
                               Assert.DoesNotContain("VERIFICHE  S.L.E.", r.RichTextBox1.Text)
                               Assert.Contains("VERIFICHE  S.L.U.", r.RichTextBox1.Text)
                               Clicca(r.Label2)
                               ' Label2 removes all paragraphs, leaving only the prompt text.
                               Assert.Equal("Selezionare Paragrafi da Inserire nella Relazione", r.RichTextBox1.Text)
                               r.Close()
                           End Sub)
               ' Hiding TSsave clears the unsaved mark before Close. Close runs outside
               ' ConDialoghi, where no modal window would get an answer.
               FrmAcc.TSsave.Visible = False
               FrmAcc.Close()
           End Sub)
    End Sub

    'Colonna di pixel scuri nell'ultima pagina stampata, in mm dal bordo sinistro (5 px/mm)
    Private Function Pagina() As Bitmap
        ' Pages are PNG files named Stampa_* in the Image folder under the base directory; the
        ' last one by name is taken as the page just printed.
        Dim dir As New IO.DirectoryInfo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Image"))
        Using s As New IO.FileStream(dir.GetFiles("Stampa_*.png").OrderBy(Function(f) f.Name).Last.FullName, IO.FileMode.Open)
            Return New Bitmap(s)
        End Using
    End Function

    Private Function Scuri(b As Bitmap, xmm As Single) As Integer
        Dim n As Integer
        For y As Integer = 0 To b.Height - 1
            ' The column is at xmm·5 px, e.g. 40 mm gives x 200; a pixel counts when its
            ' brightness is below 0.5, over every row of the page.
            If b.GetPixel(CInt(xmm * 5), y).GetBrightness < 0.5 Then n += 1
        Next
        Return n
    End Function

    <Theory>
    <InlineData("10", 40.0F)>
    <InlineData("20", 25.0F)>
    Public Sub StampaDeiParticolariInScala(scala As String, filoMuro As Single)
        UI(Sub()
               Avvia()
               ProgettoAcciaio("IPE 160")
               FrmAcc.TabControl1.SelectedIndex = 0
               FrmAcc.TxtScalaDis.Text = scala
               FrmAcc.Button1.PerformClick()
               ' il cordolo largo 0,30 m parte a 10 mm: il filo del muro è una linea lunga 3·0,50 m in scala
               Dim b As Bitmap = Pagina()
               ' At 1:10 the 0,30 m curb is 30 mm wide, so the wall line sits at 10 + 30 = 40 mm;
               ' at 1:20 it sits at 10 + 15 = 25 mm. The line's 1500 mm is 150 mm on paper at
               ' 1:10, or 750 px, and at least 90% of that is required: 675 dark pixels, or 337.5
               ' at 1:20.
               Assert.True(Scuri(b, filoMuro) > 1500 / CSng(scala) * 5 * 0.9)
               ' The column 3 mm (15 px) further right must be almost blank, so the line must lie
               ' at the expected offset and not further right.
               Assert.True(Scuri(b, filoMuro + 3) < 100)
               ' The scale typed in is kept in the settings.
               Assert.Equal(scala, Impostazioni.Default.ScalaStampaPartic)
               FrmAcc.TSsave.Visible = False
               FrmAcc.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub StampaDeiDiagrammi()
        UI(Sub()
               Avvia()
               ProgettoAcciaio("IPE 160")
               FrmAcc.TabControl1.SelectedIndex = 2
               Dim dir As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Image")
               ' Image may not exist before the first print, hence a count of 0; exactly one new
               ' file must appear.
               Dim prima As Integer = If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir).Length, 0)
               FrmAcc.Button2.PerformClick()
               Assert.Equal(prima + 1, IO.Directory.GetFiles(dir).Length)
               ' l'incastro è la linea verticale a 10 mm
               Assert.True(Scuri(Pagina(), 10) > 100)
               FrmAcc.TSsave.Visible = False
               FrmAcc.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub IlColoreDelCordoloCambiaIlDisegno()
        UI(Sub()
               Avvia()
               ProgettoAcciaio("IPE 160")
               FrmAcc.TabControl1.SelectedIndex = 0
               Try
                   ' Both are switched off before the dialog opens, so it starts with the curb and
                   ' marble fields disabled.
                   Impostazioni.Default.FrmDisplay_Cordolo = False
                   Impostazioni.Default.FrmDisplay_Marmo = False
                   ConDialoghi(Sub() FrmAcc.EntityDisplay.PerformClick(),
                               Sub(d)
                                   Dim Disp As FrmDisplay = d
                                   'senza cordolo né marmo la muratura resta modificabile; con la spunta cordolo e marmo tornano
                                   Assert.True(Disp.ToolStrip6.Enabled And Disp.Panel8.Enabled)
                                   Assert.False(Disp.TxtBcordolo.Enabled Or Disp.ToolStrip5.Enabled)
                                   Disp.CheckBox2.Checked = True
                                   Assert.True(Disp.ToolStrip5.Enabled And Disp.TxtSpessoreMarmo.Enabled)
                                   Disp.CheckBox1.Checked = True
                                   Assert.True(Disp.ToolStrip1.Enabled And Disp.TxtBcordolo.Enabled And Disp.TxtHcordolo.Enabled)
                                   ' The inner ConDialoghi answers the colour dialog by setting
                                   ' red on ColorDialog1 and closing that window.
                                   ConDialoghi(Sub() Disp.ToolStripButton3.PerformClick(),
                                               Sub(c)
                                                   Disp.ColorDialog1.Color = Color.Red
                                                   c.Close()
                                               End Sub)
                                   'una misura vuota ferma Applica con il messaggio
                                   Dim baseCordolo As String = Disp.TxtBcordolo.Text
                                   Disp.TxtBcordolo.Text = ""
                                   ' Single requires exactly one message, which is closed since no
                                   ' answer is given; Button1 is still visible afterwards.
                                   Assert.Contains("Inserire le misure con formato numerico corretto", ConDialoghi(Sub() Disp.Button1.PerformClick()).Single())
                                   Assert.True(Disp.Button1.Visible)
                                   Disp.TxtBcordolo.Text = baseCordolo
                                   Disp.Button1.PerformClick()
                                   Disp.Close()
                               End Sub)
                   Assert.Equal("Colore", Impostazioni.Default.FrmDisplay_CampituraCordolo)
                   ' Colours are compared by ToArgb because Color equality also compares the
                   ' known-colour name, which a colour read back from the settings need not keep.
                   Assert.Equal(Color.Red.ToArgb, Impostazioni.Default.FrmDisplay_ColoreCordolo.ToArgb)
                   Dim b As New Bitmap(FrmAcc.PicDrawPartic.BackgroundImage), rossi As Integer
                   ' Sampling every third pixel in both directions checks one pixel in nine, and
                   ' more than 100 pure red ones must be found in the drawing.
                   For x As Integer = 0 To b.Width - 1 Step 3
                       For y As Integer = 0 To b.Height - 1 Step 3
                           If b.GetPixel(x, y).ToArgb = Color.Red.ToArgb Then rossi += 1
                       Next
                   Next
                   Assert.True(rossi > 100)
               Finally
                   ' The fill and marble settings are restored even when an assert fails, because
                   ' the settings stay in place for later tests.
                   Impostazioni.Default.FrmDisplay_CampituraCordolo = "Nessuna"
                   Impostazioni.Default.FrmDisplay_Marmo = True
               End Try
               FrmAcc.TSsave.Visible = False
               FrmAcc.Close()
           End Sub)
    End Sub

End Class
