Imports FENRATRA._2024.ModFENRATRA
Imports FENRATRA._2024.SezioniSimDataSetTableAdapters

Public Class ProfiliTests

    <Fact>
    Public Sub IlProfiloSceltoRiempieIlProgettoInAcciaio()
        UI(Sub()
               Avvia()
               Dim f As String = NuovoFile("bcsa")
               ' Opening the new steel file creates the FrmAcc that the profile dialog fills.
               ApriFileRecente(f)
               FrmAcc.Activate()
               ConDialoghi(Sub() FrmAcc.TSprofili.PerformClick(),
                           Sub(d)
                               Dim Frm As FrmProfili = d
                               ' The catalogue holds 42 profiles; sorting by column 3 and then
                               ' finding the row by Sigla checks that the choice follows the bound
                               ' row and not its place in the grid.
                               Assert.Equal(42, Frm.ProfiliDataGridView.Rows.Count)
                               ' la griglia ordinata per altezza decrescente non cambia il profilo scelto
                               Frm.ProfiliDataGridView.Sort(Frm.ProfiliDataGridView.Columns(3), System.ComponentModel.ListSortDirection.Descending)
                               Frm.ProfiliBindingSource.Position = Frm.ProfiliBindingSource.Find("Sigla", "IPE 160")
                               Frm.Seleziona.PerformClick()
                               ' la finestra dei profili è sempre la stessa: le prove seguenti la trovano non ordinata
                               Frm.ProfiliBindingSource.RemoveSort()
                           End Sub)
               Assert.Equal("IPE 160", FrmAcc.SiglaProf)
               ' The catalogue values for IPE 160 are height 160, Wy 108,7 and weight 15,77, the
               ' same weight that the steel load tests turn into G1.
               Assert.Equal(160.0F, FrmAcc.Hprof)
               Assert.Equal(108.7F, FrmAcc.Wy)
               Assert.Equal(15.77F, FrmAcc.pspProf)
               ' After a save and a reopen, MyText23 must show the chosen section.
               FrmAcc.SaveProg()
               FrmAcc.Close()
               ApriFileRecente(f)
               Assert.Equal("IPE 160", FrmAcc.MyText23.Testo)
               FrmAcc.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub IlCatalogoSiAggiornaDallaFinestraDeiProfili()
        ' The catalogue database is copied into a fresh temporary Settings folder, and
        ' DataDirectory is pointed at that folder, so that the writes and the later reads go to
        ' the copy and not to the file beside the test binaries.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "fenratra_" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "Settings"))
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings", "SezioniSim.db"), IO.Path.Combine(dir, "Settings", "SezioniSim.db"))
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Try
            UI(Sub()
                   Avvia()
                   ApriFileRecente(NuovoFile("bcsa"))
                   FrmAcc.Activate()
                   ConDialoghi(Sub() FrmAcc.TSprofili.PerformClick(),
                               Sub(d)
                                   Dim Frm As FrmProfili = d
                                   Dim riga As SezioniSimDataSet.ProfiliRow = Frm.SezioniSimDataSet.Profili.Single(Function(r) r.Sigla = "HE 200 A")
                                   Assert.Equal(190.0, riga.Altezza)
                                   riga.Massa = 42.5
                                   ' The test edits one row, adds a 43rd and saves through the
                                   ' navigator; after the UI closes, a new table adapter reads
                                   ' back the count and the changed mass.
                                   Frm.SezioniSimDataSet.Profili.AddProfiliRow(99, "IPE", "IPE 999", 999, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
                                   Frm.ProfiliBindingNavigatorSaveItem.PerformClick()
                                   Frm.Close()
                               End Sub)
                   FrmAcc.Close()
               End Sub)
            Dim letto As New SezioniSimDataSet
            Assert.Equal(43, New ProfiliTableAdapter().Fill(letto.Profili))
            Assert.Equal(42.5, letto.Profili.Single(Function(r) r.Sigla = "HE 200 A").Massa)
        Finally
            ' Clearing DataDirectory in Finally brings back the default path even when an
            ' assertion fails.
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        End Try
    End Sub

End Class
