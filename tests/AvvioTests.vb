Public Class AvvioTests

    <Fact>
    Public Sub LaFinestraPrincipaleSiApreConTitoloEMenu()
        UI(Sub()
            Dim Frm As MdiFrmAvvio = Avvia()
            Assert.Equal(Global.FENRATRA._2024.My.MyProject.Application.Info.Description & " Vers. 1.0.0", Frm.Text)
            Assert.True(Frm.Panel1.Visible)
            Assert.True(Frm.Btn2NewAc.Visible And Frm.Btn2NewCa.Visible And Frm.Btn2Apri.Visible)
            Assert.Equal(Frm.ListBoxProgAttivi.Items.Count > 0, Frm.Salva.Enabled)
           End Sub)
    End Sub

End Class
