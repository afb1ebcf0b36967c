Public Class AvvioTests

    Private Declare Function XTranslateCoordinates Lib "libX11" (d As IntPtr, da As IntPtr, a As IntPtr, x As Integer, y As Integer, ByRef xa As Integer, ByRef ya As Integer, ByRef figlio As IntPtr) As Boolean

    'Finestra X che riceve il clic nel punto p della finestra principale: la finestra intera di
    'ciascun controllo contiene quella di Handle
    Private Function SottoIlMouse(Frm As Form, p As Point) As IntPtr
        Dim x, y As Integer, intera, interna As IntPtr
        XTranslateCoordinates(SchermoX, Frm.Handle, Frm.Handle, p.X, p.Y, x, y, intera)
        XTranslateCoordinates(SchermoX, Frm.Handle, intera, p.X, p.Y, x, y, interna)
        Return interna
    End Function

    <Fact>
    Public Sub LaFinestraPrincipaleSiApreConTitoloEMenu()
        UI(Sub()
            Dim Frm As MdiFrmAvvio = Avvia()
            Assert.Equal(Global.FENRATRA._2024.My.MyProject.Application.Info.Description & " Vers. 1.0.0", Frm.Text)
            Assert.True(Frm.Panel1.Visible)
            Assert.True(Frm.Btn2NewAc.Visible And Frm.Btn2NewCa.Visible And Frm.Btn2Apri.Visible)
            Assert.Equal(Frm.ListBoxProgAttivi.Items.Count > 0, Frm.Salva.Enabled)
            'il clic sul pulsante Impostazioni arriva alla sua barra, non all'area MDI
            Dim Centro As Rectangle = Frm.Impostazioni.Bounds
            Assert.Equal(Frm.BarraOrizz.Handle, SottoIlMouse(Frm, Frm.PointToClient(Frm.BarraOrizz.PointToScreen(New Point(Centro.X + Centro.Width \ 2, Centro.Y + Centro.Height \ 2)))))
           End Sub)
    End Sub

End Class
