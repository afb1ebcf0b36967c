Imports SIM_VSCASL20

'La libreria delle sezioni in c.a. confrontata con il calcolo a mano: soletta b 1000, H 160, c 30,
'C25/30 (fcd 14,11) e B450C (fyd 391,3), momento positivo che tende As_inf
Public Class SezioniCaTests

    Private Function Soletta(Med As Single, Optional strAs As String = "5f12", Optional maxDFer As Integer = 32) As clsGenVerSez
        Dim g As New clsGenVerSez
        g.CreaSezRett("Trave", "Sezione Incastro", 1000, 160, 30, 30, Med, 0, 0, 0, 20, 1, 8, maxDFer)
        g.CreaMateriale_Sezione("C25/30", 30, 24.9, 1.5, 0.85, 32.9, 2.56, 1.79, 3.33, 31447.16, 0.002, 0.0035, 14.11, 1.19,
                                "B450C", 450, 1.15, 210000, 391.3, 0.00186, 0.01)
        g.SezioneCorrente = g.Sezioni.Count
        With g.SezRet(1)
            .stringaAs_inf = strAs
            .As_inf = g.EstraiAs(strAs)
        End With
        Return g
    End Function

    <Fact>
    Public Sub EstraeLAreaDaiFerri()
        Dim g As New clsGenVerSez
        Assert.Equal(688.0F, g.EstraiAs("2f12 + 3F14"))
        Assert.Equal(565.0F, g.EstraiAs("5f12"))
    End Sub

    <Fact>
    Public Sub MomentoResistenteDelDominioNM()
        Dim s As clsSezRett = Soletta(10).SezRet(1)
        Dim Ok As Boolean, Err As String = ""
        Assert.Equal(0L, s.CalcolaNMDominioSezRett("Y", Ok, Err))
        Assert.True(Ok)
        ' parabola-rettangolo a mano: x = 22,8 mm, Mrd = 26,83 kN·m; As·fyd·0,9·d = 25,87 kN·m
        Assert.InRange(s.MrdY, 26.83 * 0.98, 26.83 * 1.02)
        Assert.InRange(s.MrdY, 25.87, 25.87 * 1.06)
        s.As_inf = 0
        s.CalcolaNMDominioSezRett("Y", Ok, Err)
        Assert.False(Ok)
    End Sub

    <Fact>
    Public Sub AumentaFerriFinoAlMomentoDiCalcolo()
        Dim g As clsGenVerSez = Soletta(40, "1f8")
        Dim s As clsSezRett = g.SezRet(1)
        Dim Ok As Boolean = True, Err As String = "", prima As Single
        s.CalcolaNMDominioSezRett("Y", Ok, Err)
        Do While s.MrdY < s.Med_y
            prima = s.As_inf
            g.aumentaFerri(PosizioneFerri.As_inf, Ok, Err)
            Assert.True(Ok)
            Assert.True(s.As_inf > prima)
            Assert.Equal(g.EstraiAs(s.stringaAs_inf), s.As_inf)
            s.CalcolaNMDominioSezRett("Y", Ok, Err)
        Loop
        Assert.True(s.MrdY >= 40)
        Assert.InRange(s.As_inf, 40000000.0 / (391.3 * 0.95 * 130), 40000000.0 / (391.3 * 0.85 * 130))
    End Sub

    <Fact>
    Public Sub AumentaFerriSegnalaIlLimite()
        ' ferri al più da 8 mm: nella larghezza utile di 940 mm ne entrano 34
        Dim g As clsGenVerSez = Soletta(40, "34f8", 8)
        Dim Ok As Boolean = True, Err As String = ""
        g.aumentaFerri(PosizioneFerri.As_inf, Ok, Err)
        Assert.False(Ok)
        Assert.Contains("ø8", Err)
        Assert.Equal("34f8", g.SezRet(1).stringaAs_inf)
    End Sub

    <Fact>
    Public Sub ArmaturaMinimaDaNormativa()
        Dim g As clsGenVerSez = Soletta(10, "1f8")
        Dim Ok As Boolean, Err As String = ""
        g.ImpostaFerriNorm(PosizioneFerri.As_inf, Ok, Err)
        Assert.True(Ok)
        ' max(0,26·2,56·1000·130/450 = 192; 0,0013·1000·130 = 169), primo passo oltre il minimo
        Dim s As clsSezRett = g.SezRet(1)
        Assert.InRange(s.As_inf, 192.3, 192.3 + 50.3)
        Assert.Equal(1.4 / 450, s.percMinAs, 6)
    End Sub

    <Fact>
    Public Sub TaglioConESenzaArmatureTrasversali()
        Dim s As clsSezRett = Soletta(10).SezRet(1)
        ' k = 2, ρ = 565/130000: 0,18·2·(100·ρ·24,9)^(1/3)/1,5 = 0,531 N/mm² su 1000·130
        Assert.Equal(69.0, s.Vrd_cls("Z"), 0)
        Assert.Equal(20.0F, s("Z"))
        s.fStaffe = 8 : s.passoStaffe = 200 : s.nBracciaStaffe = 1
        ' cotθ = 2,5: 0,9·130·50,27/200·391,3·2,5 = 28,8 kN, sotto le bielle (284,6 kN)
        Assert.Equal(28.8, s.Vrcd("Z"), 1)
        s.passoStaffe = 0
        Assert.Equal(0.0F, s.Vrcd("Z"))
    End Sub

    <Fact>
    Public Sub AmpiezzaDelleFessure()
        Dim s As clsSezRett = Soletta(20).SezRet(1)
        Dim Ok As Boolean, Err As String = ""
        s.Med_Fes = 10
        s.CalcolaWkFessure(Ok, Err)
        Assert.True(Ok)
        ' x = 27,8 mm, σs = 146,6 N/mm²; εsm-εcm = 0,6·σs/Es; Δs,max = 3,4·24 + 0,17·12/ρeff = 240,7 mm
        Assert.Equal(0.000419, s.EPSsm, 5)
        Assert.Equal(240.7, s.DELTAsm, 0)
        Assert.Equal(0.101, s.Wk, 3)
    End Sub

End Class
