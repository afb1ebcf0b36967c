Imports FENRATRA._2024.ModFENRATRA

''' <summary>
''' Drives the program's project handling end to end on the shared UI thread. Tests work on
''' temporary copies of the template project and press the same buttons and list entries a user
''' would. They then check the effect on disk, on the open MDI windows, on the list of active
''' projects and on the five recent-file settings. Modal windows are answered through ConDialoghi,
''' and each test closes the forms it opened before it ends.
''' </summary>
Public Class ProgettoTests

    <Fact>
    Public Sub ProgettoAcciaioModificatoSalvatoERiapertoConservaIValori()
        UI(Sub()
            Avvia()
            Dim f As String = NuovoFile("bcsa")
            Assert.True(ApriFileRecente(f))
            FrmAcc.Activate()
            ' The value uses a decimal comma and is read back below as 1.5F in Lprof; MyText2 is
            ' read back as intProf 50.
            FrmAcc.MyText1.Testo = "1,50"
            FrmAcc.MyText2.Testo = "50"
            ' Editing a field shows TSsave and saving hides it, so its visibility is what marks
            ' unsaved changes.
            Assert.True(FrmAcc.TSsave.Visible)
            FrmAcc.TSsave.PerformClick()
            Assert.False(FrmAcc.TSsave.Visible)
            FrmAcc.Close()
            ' Closing the form drops the project from the active list, so the reopening below has
            ' to read the values back from the saved file.
            Assert.DoesNotContain(f, Moduli.MdiFrmAvvio.ListBoxProgAttivi.Items.Cast(Of String))

            Assert.True(ApriFileRecente(f))
            Assert.Equal(1.5F, FrmAcc.Lprof)
            Assert.Equal("1,50", FrmAcc.MyText1.Testo)
            Assert.Equal(50.0F, FrmAcc.intProf)
            FrmAcc.Close()
           End Sub)
    End Sub

    <Theory>
    <InlineData("bcsa")>
    <InlineData("bcsc")>
    Public Sub NuovoProgettoDallaFinestraPrincipale(estensione As String)
        UI(Sub()
               Dim Frm As MdiFrmAvvio = Avvia()
               Dim f As String = NomeNuovo(estensione)
               If estensione = "bcsa" Then
                   ' SalvaCome types the temporary name f into the save dialog and presses its
                   ' Save button; each extension has its own button and its own dialog.
                   ConDialoghi(Sub() Frm.Btn2NewAc.PerformClick(), SalvaCome(Frm.SaveFileDialogAc, f))
               Else
                   ConDialoghi(Sub() Frm.Btn2NewCa.PerformClick(), SalvaCome(Frm.SaveFileDialogCA, f))
               End If
               'il modello copiato con il nome dato, la finestra aperta ed elencata, i file recenti
               Assert.Equal(IO.File.ReadAllBytes(NomeDefaultFileProgetto), IO.File.ReadAllBytes(f))
               ' Single fails unless exactly one MDI child carries the new path as Tag, which is
               ' how a window is tied to its file.
               Dim Finestra As Form = Frm.MdiChildren.Single(Function(c) c.Tag = f)
               Assert.Equal(f, Frm.ListBoxProgAttivi.SelectedItem)
               With Global.FENRATRA._2024.My.MySettings.Default
                   ' The new path must land in one of the five recent-file slots, in any position.
                   Assert.Contains(f, {.FileRecenti1, .FileRecenti2, .FileRecenti3, .FileRecenti4, .FileRecenti5})
               End With
               Finestra.Close()
           End Sub)
    End Sub

    <Theory>
    <InlineData("bcsa")>
    <InlineData("bcsc")>
    Public Sub SalvaConNomeApreIlNuovoFile(estensione As String)
        UI(Sub()
               Dim Frm As MdiFrmAvvio = Avvia()
               Dim f As String = NuovoFile(estensione), nuovo As String = NomeNuovo(estensione)
               ApriFileRecente(f)
               ' FrmAcc and FrmCA are read before and after Save As; afterwards they must point to
               ' a different form, tagged with the new path.
               Dim Vecchia As Form = If(estensione = "bcsa", FrmAcc, FrmCA)
               Dim Luce As MyText = If(estensione = "bcsa", FrmAcc.MyText1, FrmCA.MyText1)
               Luce.Testo = "1,75"
               Frm.Salva.PerformClick()
               ConDialoghi(Sub() Frm.SalvaConNome.PerformClick(), SalvaCome(If(estensione = "bcsa", Frm.SaveFileDialogAc, Frm.SaveFileDialogCA), nuovo))
               Dim Nuova As Form = If(estensione = "bcsa", FrmAcc, FrmCA)
               Assert.NotSame(Vecchia, Nuova)
               Assert.Equal(nuovo, Nuova.Tag)
               ' Luce is read again because it still refers to the old form's field.
               Luce = If(estensione = "bcsa", FrmAcc.MyText1, FrmCA.MyText1)
               Assert.Equal("1,75", Luce.Testo)
               Assert.Contains(nuovo, Frm.ListBoxProgAttivi.Items.Cast(Of String))
               Nuova.Close()
               Vecchia.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub CambioDiProgettoDallaListaSalvaNelFileGiusto()
        UI(Sub()
               Dim Frm As MdiFrmAvvio = Avvia()
               ' One project of each type, so FrmAcc and FrmCA each hold one of them.
               Dim a As String = NuovoFile("bcsa"), b As String = NuovoFile("bcsc")
               ApriFileRecente(a)
               ApriFileRecente(b)
               Dim FileA As Byte() = IO.File.ReadAllBytes(a)
               'come un clic nella lista dei progetti aperti
               For Each f As String In {a, b, a, b}
                   ' Making the list the active control before each selection and click reproduces
                   ' a user's click; the sequence a, b, a, b ends on b, the c.a. project.
                   Frm.ActiveControl = Frm.ListBoxProgAttivi
                   Frm.ListBoxProgAttivi.SelectedItem = f
                   Clicca(Frm.ListBoxProgAttivi)
               Next
               FrmCA.MyText1.Testo = "2,00"
               ' Salva must write only the project selected last: the bytes of a, read before the
               ' switching, stay unchanged, and b gets the new value, which is checked after
               ' reopening it.
               Frm.Salva.PerformClick()
               Assert.False(FrmCA.TSsaveCA.Visible)
               Assert.Equal(FileA, IO.File.ReadAllBytes(a))
               FrmCA.Close()
               FrmAcc.Close()
               ApriFileRecente(b)
               Assert.Equal("2,00", FrmCA.MyText1.Testo)
               FrmCA.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub ApriFileMancanteODiAltroTipoFallisce()
        UI(Sub()
            Avvia()
            Dim esito As Boolean = True
            ' esito starts True so the assert proves ApriFileRecente returned False; no answers
            ' are given, so the single message box is closed and its title and text come back.
            Dim msg As List(Of String) = ConDialoghi(Sub() esito = ApriFileRecente("/tmp/non_esiste.bcsa"))
            Assert.False(esito)
            Assert.Contains("Il file selezionato non esiste.", msg.Single())
            ' A path with an unrecognised extension fails with a different single message.
            msg = ConDialoghi(Sub() esito = ApriFileRecente("/tmp/progetto.txt"))
            Assert.False(esito)
            Assert.Contains("Formato File/Progetto non riconosciuto", msg.Single())
           End Sub)
    End Sub

    <Fact>
    Public Sub FileRecentiSenzaDoppioniEConScorrimento()
        UI(Sub()
            With Global.FENRATRA._2024.My.MySettings.Default
                ' All five slots are emptied so the sequence below starts from a known list.
                .FileRecenti1 = "" : .FileRecenti2 = "" : .FileRecenti3 = "" : .FileRecenti4 = "" : .FileRecenti5 = ""
                For Each n As String In {"a", "b", "a", "c", "d", "e"}
                    ScriviFileRecenti(n)
                Next
                ' The second "a" is neither added again nor moved, so it keeps slot 1, and the
                ' others fill slots 2 to 5 in order.
                Assert.Equal({"a", "b", "c", "d", "e"}, {.FileRecenti1, .FileRecenti2, .FileRecenti3, .FileRecenti4, .FileRecenti5})
                ScriviFileRecenti("f")
                ' With all five slots full, "f" enters slot 5 and the rest shift up one place,
                ' dropping "a" from slot 1.
                Assert.Equal({"b", "c", "d", "e", "f"}, {.FileRecenti1, .FileRecenti2, .FileRecenti3, .FileRecenti4, .FileRecenti5})
            End With
           End Sub)
    End Sub

End Class
