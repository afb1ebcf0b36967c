' Stand-in for the maker's section library SIM_VSCASL20 (see clsGenVerSez.vb): a rectangular
' section checked to NTC 2018, bending at N = 0 (4.1.2.3.4), shear (4.1.2.3.5) and crack width
' (Circolare C4.1.2.2.4). A positive Med_y stretches the As_inf face.
Imports System.Math

Public Class clsSezRett
    Public As_inf, As_sup As Single
    Public stringaAs_inf As String = "", stringaAs_sup As String = ""
    Public Med_y, MrdY, Taglio_z, Med_Fes As Single
    Public fStaffe, passoStaffe As Single
    Public nBracciaStaffe As Integer

    Friend mDescr As String
    Friend mBase, mBaseInf, mAltezza, mSpessoreT, c1, c2 As Single
    Friend minNFer, minDFer, maxDFer As Integer
    Friend Fck, gammaC, Fcd, Fctm, Ec, eps_c2, eps_cu, Fyk, Fyd, Es, eps_ud As Single
    Private mEPSsm, mDELTAsm, mWk As Single

    Public ReadOnly Property Base As Single
        Get
            Return mBase
        End Get
    End Property

    Public ReadOnly Property Altezza As Single
        Get
            Return mAltezza
        End Get
    End Property

    Public ReadOnly Property DescrSezione As String
        Get
            Return mDescr
        End Get
    End Property

    Public ReadOnly Property EPSsm As Single
        Get
            Return mEPSsm
        End Get
    End Property

    Public ReadOnly Property DELTAsm As Single
        Get
            Return mDELTAsm
        End Get
    End Property

    Public ReadOnly Property Wk As Single
        Get
            Return mWk
        End Get
    End Property

    'Rapporto geometrico dell'armatura inferiore As/Ac e limiti 1,4/fyk e A's/Ac + 3,5/fyk
    Public ReadOnly Property percAs As Single
        Get
            Return As_inf / AreaCls
        End Get
    End Property

    Public ReadOnly Property percMinAs As Single
        Get
            Return 1.4 / Fyk
        End Get
    End Property

    Public ReadOnly Property percMaxAs As Single
        Get
            Return As_sup / AreaCls + 3.5 / Fyk
        End Get
    End Property

    'Taglio sollecitante Ved (kN)
    Default Public ReadOnly Property Item(asse As String) As Single
        Get
            Return Abs(Taglio_z)
        End Get
    End Property

    Friend Function AreaCls() As Double
        Return mBase * mSpessoreT + mBaseInf * (mAltezza - mSpessoreT)
    End Function

    'Larghezza alla profondità y dal lembo superiore
    Private Function Larghezza(y As Double) As Double
        Return If(y <= mSpessoreT, mBase, mBaseInf)
    End Function

    Friend Function LarghezzaFaccia(pos As PosizioneFerri) As Double
        Return If(pos = PosizioneFerri.As_inf, mBaseInf, mBase)
    End Function

    Friend Function Copriferro(pos As PosizioneFerri) As Double
        Return If(pos = PosizioneFerri.As_inf, c1, c2)
    End Function

    Friend Function AreaFaccia(pos As PosizioneFerri) As Double
        Return If(pos = PosizioneFerri.As_inf, As_inf, As_sup)
    End Function

    Friend Function StringaFaccia(pos As PosizioneFerri) As String
        Return If(pos = PosizioneFerri.As_inf, stringaAs_inf, stringaAs_sup)
    End Function

    'Termini {numero, diametro} di una stringa come "2f12 + 3f14"
    Friend Shared Function Ferri(strAs As String) As List(Of Integer())
        Dim l As New List(Of Integer())
        For Each t As String In Split(Replace(Replace(strAs & "", " ", ""), "F", "f"), "+")
            Dim p As Integer = InStr(t, "f")
            If p > 1 Then
                Dim n As Integer = CInt(Val(Left(t, p - 1))), D As Integer = CInt(Val(Mid(t, p + 1)))
                If n > 0 And D > 0 Then l.Add({n, D})
            End If
        Next
        Return l
    End Function

    'Faccia tesa secondo il segno del momento: compressione dal lembo opposto
    Private Function FacciaTesaInf(M As Single) As Boolean
        Return M >= 0
    End Function

    'Larghezza alla profondità z dal lembo compresso
    Private Function LarghezzaCompr(z As Double, tesaInf As Boolean) As Double
        Return If(tesaInf, Larghezza(z), Larghezza(mAltezza - z))
    End Function

    Private Sub Armature(tesaInf As Boolean, ByRef At As Double, ByRef dt As Double, ByRef Ac As Double, ByRef dc As Double)
        If tesaInf Then
            At = As_inf : dt = mAltezza - c1 : Ac = As_sup : dc = c2
        Else
            At = As_sup : dt = mAltezza - c2 : Ac = As_inf : dc = c1
        End If
    End Sub

    Private Function SigmaCls(eps As Double) As Double
        If eps <= 0 Then Return 0
        If eps >= eps_c2 Then Return Fcd
        Return Fcd * (1 - (1 - eps / eps_c2) ^ 2)
    End Function

    Private Function SigmaAcc(eps As Double) As Double
        Return Sign(eps) * Min(Abs(eps) * Es, Fyd)
    End Function

    'Sforzo normale (N, compressione positiva) e momento rispetto al lembo compresso (N·mm)
    'a rottura con asse neutro x: acciaio teso a eps_ud o calcestruzzo a eps_cu
    Private Sub Rottura(x As Double, tesaInf As Boolean, ByRef N As Double, ByRef M As Double)
        Dim At, dt, Ac, dc As Double
        Armature(tesaInf, At, dt, Ac, dc)
        Dim epsc As Double = If(x < dt, Min(eps_cu, eps_ud * x / (dt - x)), eps_cu)
        Dim k As Double = epsc / x
        Dim nStr As Integer = 400, hc As Double = Min(x, mAltezza), dz As Double = hc / nStr
        N = 0 : M = 0
        For i As Integer = 0 To nStr - 1
            Dim z As Double = (i + 0.5) * dz
            Dim F As Double = SigmaCls(k * (x - z)) * LarghezzaCompr(z, tesaInf) * dz
            N += F : M += F * z
        Next
        Dim Fc As Double = Ac * SigmaAcc(k * (x - dc)), Ft As Double = At * SigmaAcc(k * (x - dt))
        N += Fc + Ft
        M += Fc * dc + Ft * dt
    End Sub

    'Momento resistente MrdY (kN·m) a N = 0 dal dominio N-M
    Public Function CalcolaNMDominioSezRett(asse As String, ByRef Ok As Boolean, ByRef ErrTxt As String) As Long
        Dim tesaInf As Boolean = FacciaTesaInf(Med_y)
        Dim At, dt, Ac, dc As Double
        Armature(tesaInf, At, dt, Ac, dc)
        Ok = False
        If Fcd <= 0 Or Fyd <= 0 Or Es <= 0 Or eps_c2 <= 0 Or eps_cu <= 0 Or eps_ud <= 0 Then
            ErrTxt = "Caratteristiche dei materiali non assegnate"
            Return 1
        End If
        If At <= 0 Then
            ErrTxt = "Armatura tesa nulla: momento resistente non determinabile"
            Return 1
        End If
        Dim N, M As Double
        Dim xa As Double = 0.000001, xb As Double = mAltezza
        Rottura(xb, tesaInf, N, M)
        If N < 0 Then
            ErrTxt = "Sezione con armatura tesa eccessiva: asse neutro fuori dalla sezione"
            Return 1
        End If
        For i As Integer = 1 To 60
            Dim xm As Double = (xa + xb) / 2
            Rottura(xm, tesaInf, N, M)
            If N < 0 Then xa = xm Else xb = xm
        Next
        Rottura(xb, tesaInf, N, M)
        MrdY = CSng(Abs(M) / 1000000.0)
        Ok = True
        ErrTxt = ""
        Return 0
    End Function

    Private Sub DatiTaglio(ByRef bw As Double, ByRef d As Double, ByRef Asl As Double)
        Dim dc, Ac As Double
        Armature(FacciaTesaInf(Med_y), Asl, d, Ac, dc)
        bw = Min(mBase, mBaseInf)
    End Sub

    'Resistenza a taglio senza armature trasversali (kN), NTC 2018 4.1.2.3.5.1
    Public Function Vrd_cls(asse As String) As Single
        Dim bw, d, Asl As Double
        DatiTaglio(bw, d, Asl)
        Dim k As Double = Min(1 + Sqrt(200 / d), 2)
        Dim ro As Double = Min(Asl / (bw * d), 0.02)
        Dim vmin As Double = 0.035 * k ^ 1.5 * Sqrt(Fck)
        Return CSng(Max(0.18 * k * (100 * ro * Fck) ^ (1 / 3) / gammaC, vmin) * bw * d / 1000)
    End Function

    'Resistenza a taglio con armature trasversali fStaffe/passoStaffe/nBracciaStaffe (kN),
    'NTC 2018 4.1.2.3.5.2: min(VRsd; VRcd) con 1 <= cotθ <= 2,5
    Public Function Vrcd(asse As String) As Single
        Dim bw, d, Asl As Double
        DatiTaglio(bw, d, Asl)
        Dim Asw As Double = nBracciaStaffe * PI * fStaffe ^ 2 / 4
        If Asw <= 0 Or passoStaffe <= 0 Then Return 0
        Dim cot As Double = Sqrt(Max(0, 0.5 * Fcd * bw * passoStaffe / (Asw * Fyd) - 1))
        cot = Min(Max(cot, 1), 2.5)
        Dim VRsd As Double = 0.9 * d * Asw / passoStaffe * Fyd * cot
        Dim VRbielle As Double = 0.9 * d * bw * 0.5 * Fcd * cot / (1 + cot ^ 2)
        Return CSng(Min(VRsd, VRbielle) / 1000)
    End Function

    'Ampiezza delle fessure per Med_Fes: EPSsm = εsm - εcm, DELTAsm = Δs,max (mm), Wk = EPSsm·DELTAsm (mm)
    Public Function CalcolaWkFessure(ByRef Ok As Boolean, ByRef ErrTxt As String) As Long
        Dim tesaInf As Boolean = FacciaTesaInf(If(Med_y <> 0, Med_y, Med_Fes))
        Dim At, dt, Ac, dc As Double
        Armature(tesaInf, At, dt, Ac, dc)
        Ok = False
        If At <= 0 Or Ec <= 0 Or Es <= 0 Then
            ErrTxt = "Armatura tesa nulla o materiali non assegnati: fessurazione non calcolabile"
            Return 1
        End If
        Dim ae As Double = Es / Ec
        Dim xa As Double = 0, xb As Double = mAltezza, x As Double, S, I As Double
        For it As Integer = 1 To 60
            x = (xa + xb) / 2
            Elastica(x, tesaInf, ae, S, I)
            If S < 0 Then xa = x Else xb = x
        Next
        Elastica(x, tesaInf, ae, S, I)
        Dim sigmaS As Double = ae * Abs(Med_Fes) * 1000000.0 * (dt - x) / I
        Dim sumN, sumD As Double
        For Each t As Integer() In Ferri(If(tesaInf, stringaAs_inf, stringaAs_sup))
            sumN += t(0) * t(1) ^ 2 : sumD += t(0) * t(1)
        Next
        Dim fi As Double = If(sumD > 0, sumN / sumD, 0)
        Dim hEff As Double = Min(Min(2.5 * (mAltezza - dt), (mAltezza - x) / 3), mAltezza / 2)
        Dim roEff As Double = At / (If(tesaInf, mBaseInf, mBase) * hEff)
        Dim eps As Double = Max((sigmaS - 0.4 * Fctm / roEff * (1 + ae * roEff)) / Es, 0.6 * sigmaS / Es)
        Dim c As Double = (mAltezza - dt) - fi / 2
        mDELTAsm = CSng(3.4 * c + 0.8 * 0.5 * 0.425 * fi / roEff)
        mEPSsm = CSng(eps)
        mWk = CSng(eps * mDELTAsm)
        Ok = True
        ErrTxt = ""
        Return 0
    End Function

    'Momento statico (S) e d'inerzia (I) della sezione fessurata omogeneizzata rispetto all'asse neutro x
    Private Sub Elastica(x As Double, tesaInf As Boolean, ae As Double, ByRef S As Double, ByRef I As Double)
        Dim At, dt, Ac, dc As Double
        Armature(tesaInf, At, dt, Ac, dc)
        Dim nStr As Integer = 400, dz As Double = x / nStr
        S = 0 : I = 0
        For k As Integer = 0 To nStr - 1
            Dim z As Double = (k + 0.5) * dz
            Dim a As Double = LarghezzaCompr(z, tesaInf) * dz
            S += a * (x - z) : I += a * (x - z) ^ 2
        Next
        S += ae * Ac * (x - dc) - ae * At * (dt - x)
        I += ae * Ac * (x - dc) ^ 2 + ae * At * (dt - x) ^ 2
    End Sub
End Class
