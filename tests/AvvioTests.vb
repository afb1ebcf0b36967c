Public Class AvvioTests

    <Fact>
    Public Sub LaFinestraPrincipaleSiApreConTitoloEMenu()
        Dim Frm As MdiFrmAvvio = Global.FENRATRA._2024.My.MyProject.Forms.MdiFrmAvvio
        Frm.Show()
        Application.DoEvents()
        Assert.Equal(Global.FENRATRA._2024.My.MyProject.Application.Info.Description & " Vers. 1.0.0", Frm.Text)
        Assert.True(Frm.Panel1.Visible)
        Assert.True(Frm.Btn2NewAc.Visible And Frm.Btn2NewCa.Visible And Frm.Btn2Apri.Visible)
        Assert.False(Frm.Salva.Enabled)
    End Sub

End Class
