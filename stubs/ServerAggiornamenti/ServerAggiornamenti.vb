' Stand-in for the maker's update server, which cannot be had. It answers the program's query
' (update.php?strQuery=SELECT * FROM mz_LastVersion Where CodSoftware='...') with the row of its own
' table UltimeVersioni.txt (tab separated) as "|Major=…|Minor=…|Revision=…|Data=…|Aggiornamenti=…|",
' and with an empty answer when the software is not in the table.
' Use: mono ServerAggiornamenti.exe [http://127.0.0.1:8765/] [UltimeVersioni.txt]
Imports System.Net
Imports System.Text.RegularExpressions

Public Module ServerAggiornamenti

    Sub Main(args As String())
        Dim prefisso As String = If(args.Length > 0, args(0), "http://127.0.0.1:8765/")
        Dim tabella As String = If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UltimeVersioni.txt"))
        Avvia(prefisso, tabella)
        Console.WriteLine("Server aggiornamenti in ascolto su " & prefisso)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Function Avvia(prefisso As String, tabella As String) As HttpListener
        Dim server As New HttpListener
        server.Prefixes.Add(prefisso)
        server.Start()
        server.BeginGetContext(AddressOf Ricevi, New Object() {server, tabella})
        Return server
    End Function

    Private Sub Ricevi(esito As IAsyncResult)
        Dim server As HttpListener = esito.AsyncState(0)
        Try
            Dim richiesta As HttpListenerContext = server.EndGetContext(esito)
            server.BeginGetContext(AddressOf Ricevi, esito.AsyncState)
            Rispondi(richiesta, esito.AsyncState(1))
        Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
        End Try
    End Sub

    Private Sub Rispondi(richiesta As HttpListenerContext, tabella As String)
        Dim codice As Match = Regex.Match(richiesta.Request.QueryString("strQuery") & "", "CodSoftware\s*=\s*'([^']*)'", RegexOptions.IgnoreCase)
        Dim testo As String = ""
        For Each riga As String In IO.File.ReadAllLines(tabella).Skip(1)
            Dim c() As String = riga.Split(ControlChars.Tab)
            If codice.Success AndAlso c.Length >= 6 AndAlso c(0) = codice.Groups(1).Value Then
                testo = "|Major=" & c(1) & "|Minor=" & c(2) & "|Revision=" & c(3) & "|Data=" & c(4) & "|Aggiornamenti=" & c(5) & "|"
            End If
        Next
        Dim dati As Byte() = Text.Encoding.UTF8.GetBytes(testo)
        richiesta.Response.ContentType = "text/plain; charset=utf-8"
        richiesta.Response.OutputStream.Write(dati, 0, dati.Length)
        richiesta.Response.Close()
    End Sub
End Module
