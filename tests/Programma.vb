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
        If Not Moduli.MdiFrmAvvio.Visible Then Moduli.MdiFrmAvvio.Show()
        Application.DoEvents()
        Return Moduli.MdiFrmAvvio
    End Function

    'Copia del modello in un nuovo file di progetto
    Public Function NuovoFile(estensione As String) As String
        Dim f As String = IO.Path.Combine(IO.Path.GetTempPath(), "fenratra_" & Guid.NewGuid.ToString("N") & "." & estensione)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings", "ProgTipo.fenratra"), f)
        Return f
    End Function

    'Esegue azione; ogni finestra modale che si apre riceve la risposta successiva (se mancano, si chiude).
    'Restituisce titolo e testo di ciascuna, nell'ordine.
    Public Function ConDialoghi(azione As Action, ParamArray risposte() As Action(Of Form)) As List(Of String)
        Dim coda As New Queue(Of Action(Of Form))(risposte)
        Dim testi As New List(Of String)
        Dim visti As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso f.Visible AndAlso visti.Add(f) Then
                                       testi.Add(f.Text & "|" & TestoDi(f))
                                       If coda.Count > 0 Then coda.Dequeue()(f) Else f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
            Application.DoEvents()
        Finally
            t.Dispose()
        End Try
        Return testi
    End Function

    'Risposta a un messaggio: il pulsante scelto
    Public Function Premi(r As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = r
    End Function

    Private Function TestoDi(f As Form) As String
        Dim s As String = ""
        For Each c As FieldInfo In f.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If c.FieldType Is GetType(String) Then s &= c.GetValue(f) & "|"
        Next
        Return s
    End Function
End Module
