Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Avvio della finestra principale come fa il programma e risposta ai dialoghi modali dei test
Module Programma
    Private Ponte As Control

    'Esegue il corpo di un test sul thread dell'interfaccia, lo stesso per tutti i test
    Public Sub UI(corpo As Action)
        If Ponte Is Nothing Then
            Dim pronto As New Threading.ManualResetEvent(False)
            Dim filo As New Threading.Thread(Sub()
                                                 Ponte = New Control
                                                 Dim h As IntPtr = Ponte.Handle
                                                 pronto.Set()
                                                 Application.Run()
                                             End Sub)
            filo.SetApartmentState(Threading.ApartmentState.STA)
            filo.IsBackground = True
            filo.Start()
            pronto.WaitOne()
            'A fine test il ciclo dei messaggi si chiude prima che il dominio venga scaricato
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                 Ponte.Invoke(Sub() Application.ExitThread())
                                                                 filo.Join(5000)
                                                             End Sub
        End If
        Dim errore As Exception = Nothing
        Ponte.Invoke(Sub()
                         Try
                             corpo()
                         Catch ex As Exception
                             errore = ex
                         End Try
                     End Sub)
        If errore IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(errore).Throw()
    End Sub

    Public ReadOnly Property Moduli As Global.FENRATRA._2024.My.MyProject.MyForms
        Get
            Return Global.FENRATRA._2024.My.MyProject.Forms
        End Get
    End Property

    Public Function Avvia() As MdiFrmAvvio
        If Not Moduli.MdiFrmAvvio.Visible Then
            'all'avvio il controllo degli aggiornamenti chiede a questa macchina, dove nessuno risponde
            Global.FENRATRA._2024.My.MySettings.Default("IndirizzoAggiornamenti") = "http://127.0.0.1:9/update.php"
            Moduli.MdiFrmAvvio.Show()
        End If
        Application.DoEvents()
        Return Moduli.MdiFrmAvvio
    End Function

    'Nome di un file di progetto che non esiste ancora
    Public Function NomeNuovo(estensione As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "fenratra_" & Guid.NewGuid.ToString("N") & "." & estensione)
    End Function

    'Copia del modello in un nuovo file di progetto
    Public Function NuovoFile(estensione As String) As String
        Dim f As String = NomeNuovo(estensione)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings", "ProgTipo.fenratra"), f)
        Return f
    End Function

    'Esegue azione; ogni finestra modale che vi si apre riceve la risposta successiva (se mancano, si
    'chiude; dopo un errore si chiudono tutte). Restituisce titolo e testo di ciascuna, nell'ordine.
    Public Function ConDialoghi(azione As Action, ParamArray risposte() As Action(Of Form)) As List(Of String)
        Dim coda As New Queue(Of Action(Of Form))(risposte)
        Dim testi As New List(Of String)
        Dim visti As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim errore As Exception = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not (f.Modal AndAlso f.Visible) Then Continue For
                                   If visti.Add(f) Then
                                       testi.Add(f.Text & "|" & TestoDi(f))
                                       Try
                                           If errore Is Nothing AndAlso coda.Count > 0 Then coda.Dequeue()(f) Else Chiudi(f)
                                       Catch ex As Exception
                                           errore = ex
                                       End Try
                                   ElseIf errore IsNot Nothing Then
                                       Chiudi(f)
                                   End If
                               Next
                               t.Start()
                           End Sub
        t.Start()
        Try
            azione()
            Application.DoEvents()
        Finally
            t.Dispose()
        End Try
        If errore IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(errore).Throw()
        Return testi
    End Function

    Private Sub Chiudi(f As Form)
        If f.GetType.Name = "MessageBoxForm" Then f.DialogResult = DialogResult.No Else f.Close()
    End Sub

    'Connessione di Mono al server X: sotto Mono ogni controllo è una finestra X (Handle), la cui
    'misura vera Bounds non sempre segue
    Public ReadOnly Property SchermoX As IntPtr
        Get
            Return Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms").GetField("DisplayHandle", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        End Get
    End Property

    'Clic del mouse su un controllo che non ha PerformClick
    Public Sub Clicca(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    'Nuovo progetto in acciaio aperto come fa il programma: luce (1,50 m), interasse 50 cm, S 275 e il profilo
    Public Function ProgettoAcciaio(profilo As String, Optional luce As String = "1,50") As String
        Dim f As String = NuovoFile("bcsa")
        Global.FENRATRA._2024.ModFENRATRA.ApriFileRecente(f)
        Dim Frm As FrmBalcAcc = Global.FENRATRA._2024.ModFENRATRA.FrmAcc
        Frm.Activate()
        Frm.MyText1.Testo = luce
        Frm.MyText2.Testo = "50"
        Frm.ComboBox1.SelectedItem = "S 275"
        ConDialoghi(Sub() Frm.TSprofili.PerformClick(),
                    Sub(d)
                        Dim p As FrmProfili = d
                        p.ProfiliBindingSource.Position = p.ProfiliBindingSource.Find("Sigla", profilo)
                        p.Seleziona.PerformClick()
                    End Sub)
        Return f
    End Function

    'Nuovo progetto in c.a. (soletta piena di 16 cm, luce 1,50 m) con intonaco e carico dei balconi 4 kN/m²
    Public Function ProgettoCA() As String
        Dim f As String = NuovoFile("bcsc")
        Global.FENRATRA._2024.ModFENRATRA.ApriFileRecente(f)
        Dim Frm As FrmBalcCA = Global.FENRATRA._2024.ModFENRATRA.FrmCA
        Frm.Activate()
        Frm.MyText1.Testo = "1,50"
        Frm.MyText2.Testo = "16"
        ConDialoghi(Sub() Frm.TScarichi.PerformClick(),
                    Sub(d)
                        Dim a As FrmAnalisi = d
                        a.CheckBox1.Checked = True
                        a.RadioButton4.Checked = True
                        a.TSsave.PerformClick()
                    End Sub)
        Return f
    End Function

    'Risposta a una finestra di salvataggio: il nome del file scritto e il pulsante Salva
    Public Function SalvaCome(Dialogo As FileDialog, percorso As String) As Action(Of Form)
        Return Sub(f)
                   GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Dialogo).Text = percorso
                   CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Dialogo), Button).PerformClick()
               End Sub
    End Function

    'Risposta a un messaggio: il pulsante scelto
    Public Function Premi(r As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = r
    End Function

    Private Function TestoDi(c As Control) As String
        Dim s As String = ""
        For Each campo As FieldInfo In c.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If campo.FieldType Is GetType(String) Then s &= campo.GetValue(c) & "|"
        Next
        For Each figlio As Control In c.Controls
            s &= figlio.Text & "|" & TestoDi(figlio)
        Next
        Return s
    End Function
End Module
