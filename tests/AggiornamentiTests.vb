Imports System.Net
Imports Impostazioni = FENRATRA._2024.My.MySettings

Public Class AggiornamentiTests

    'Lo stand-in del server con l'ultima versione data, indicato nelle impostazioni del programma
    Private Function Server(versione As String) As HttpListener
        ' The table goes into a temporary file with the header line that the server skips and one
        ' FENRATRA row; the dots of the version become tabs, so 1.1.0 fills Major, Minor and
        ' Revision.
        Dim tabella As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(tabella, "CodSoftware" & vbTab & "Major" & vbTab & "Minor" & vbTab & "Revision" & vbTab & "Data" & vbTab & "Aggiornamenti" & vbLf &
                             "FENRATRA" & vbTab & versione.Replace(".", vbTab) & vbTab & "01/12/2026" & vbTab & "Correzioni" & vbLf)
        ' A random port from 20000 to 39999 keeps each test's listener separate, and the program's
        ' update address setting is pointed at that same prefix.
        Dim prefisso As String = "http://127.0.0.1:" & New Random().Next(20000, 40000) & "/"
        Impostazioni.Default("IndirizzoAggiornamenti") = prefisso & "update.php"
        Return ServerAggiornamenti.ServerAggiornamenti.Avvia(prefisso, tabella)
    End Function

    <Fact>
    Public Sub NuovaVersioneDisponibile()
        UI(Sub()
               Dim Frm As MdiFrmAvvio = Avvia()
               ' The server reports 1.1.0, newer than the 1.0.0 in the program's title, so the
               ' check must offer the update; disposing the listener at the end of Using stops it.
               Using s As HttpListener = Server("1.1.0")
                   Dim msg As List(Of String) = ConDialoghi(Sub() Frm.MenuControllaAgg.PerformClick(),
                                                            Sub(d)
                                                                Dim m As FrmMsg = d
                                                                ' The checkbox starts checked; clearing it and
                                                                ' pressing Button2 must switch off the
                                                                ' ControllaAggiornamenti setting, which the test
                                                                ' then sets back to True so that later tests start
                                                                ' with update checks on.
                                                                Assert.True(m.CheckBox1.Checked)
                                                                m.CheckBox1.Checked = False
                                                                m.Button2.PerformClick()
                                                            End Sub)
                   Assert.Contains("Disponibile OnLine la Nuova Versione 1.1.0", msg.Single())
                   Assert.Equal("Disponibile OnLine la Nuova Versione 1.1.0  Pubblicata in data 01/12/2026", Frm.Messaggio.Text)
                   Assert.False(Impostazioni.Default.ControllaAggiornamenti)
                   Impostazioni.Default.ControllaAggiornamenti = True
               End Using
           End Sub)
    End Sub

    <Fact>
    Public Sub StessaVersioneEPoiLicenza()
        UI(Sub()
               Dim Frm As MdiFrmAvvio = Avvia()
               ' When the server reports the program's own version, the dialog must say the
               ' program is up to date, show only an Esci button and leave Messaggio hidden.
               Using s As HttpListener = Server("1.0.0")
                   ConDialoghi(Sub() Frm.MenuControllaAgg.PerformClick(),
                               Sub(d)
                                   Dim m As FrmMsg = d
                                   Assert.Contains("è aggiornata", m.Label2.Text)
                                   Assert.False(m.Button1.Visible)
                                   Assert.Equal("Esci", m.Button2.Text)
                                   m.Close()
                               End Sub)
                   Assert.False(Frm.Messaggio.Visible)
               End Using
               ' la finestra riparte dal suo stato iniziale
               ConDialoghi(Sub() Frm.Licenza.PerformClick(),
                           Sub(d)
                               Dim m As FrmMsg = d
                               Assert.Equal("Licenza", m.Label1.Text)
                               Assert.Contains("Versione in Fase di Test", m.Label2.Text)
                               Assert.False(m.CheckBox1.Visible)
                               Assert.True(m.Button1.Visible)
                               Assert.Equal("No", m.Button2.Text)
                               m.Close()
                           End Sub)
           End Sub)
    End Sub

    <Fact>
    Public Sub SenzaServer()
        UI(Sub()
               Dim Frm As MdiFrmAvvio = Avvia()
               ' Port 9 on the local machine serves as an address with no update server behind it,
               ' so the single message must be the connection failure.
               Impostazioni.Default("IndirizzoAggiornamenti") = "http://127.0.0.1:9/update.php"
               Dim msg As List(Of String) = ConDialoghi(Sub() Frm.MenuControllaAgg.PerformClick())
               Assert.Contains("Impossibile connettersi al Server", msg.Single())
           End Sub)
    End Sub

End Class
