' Stand-in for the maker's reinforced-concrete section library SIM_VSCASL20, which cannot be had.
' Written from its callers in FENRATRA: it keeps the sections of a check, reads bar strings
' ("2f12 + 3f14") and sizes the bars of a face. Units: mm, mm², N/mm², kN, kN·m.
Imports System.Math

Public Enum PosizioneFerri
    As_inf
    As_sup
End Enum

Public Class clsGenVerSez
    Public Sezioni As New List(Of clsSezRett)
    Public SezioneCorrente As Integer

    Private Shared ReadOnly Diametri() As Integer = {6, 8, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30, 32, 36, 40}

    Public Sub CreaSezRett(NomeSez As String, DescrSez As String, Base As Single, Altezza As Single, c1 As Single, c2 As Single,
                           Med_y As Single, Med_z As Single, Ned As Single, Taglio_y As Single, Taglio_z As Single,
                           minNFer As Integer, minDFer As Integer, maxDFer As Integer)
        Aggiungi(New clsSezRett, DescrSez, Base, Base, Altezza, Altezza, c1, c2, Med_y, Taglio_z, minNFer, minDFer, maxDFer)
    End Sub

    Public Sub CreaSezT(NomeSez As String, DescrSez As String, Base As Single, BaseInf As Single, Altezza As Single, SpessoreT As Single,
                        c1 As Single, c2 As Single, Med_y As Single, Med_z As Single, Ned As Single, Taglio_y As Single, Taglio_z As Single,
                        minNFer As Integer, minDFer As Integer, maxDFer As Integer)
        Aggiungi(New clsSezT, DescrSez, Base, BaseInf, Altezza, SpessoreT, c1, c2, Med_y, Taglio_z, minNFer, minDFer, maxDFer)
    End Sub

    Private Sub Aggiungi(s As clsSezRett, DescrSez As String, Base As Single, BaseInf As Single, Altezza As Single, SpessoreT As Single,
                         c1 As Single, c2 As Single, Med_y As Single, Taglio_z As Single, minNFer As Integer, minDFer As Integer, maxDFer As Integer)
        s.mDescr = DescrSez
        s.mBase = Base : s.mBaseInf = BaseInf : s.mAltezza = Altezza : s.mSpessoreT = SpessoreT
        s.c1 = c1 : s.c2 = c2
        s.Med_y = Med_y : s.Taglio_z = Taglio_z
        s.minNFer = minNFer : s.minDFer = minDFer : s.maxDFer = maxDFer
        Sezioni.Add(s)
    End Sub

    'Materiali della sezione creata per ultima
    Public Sub CreaMateriale_Sezione(ClasseCls As String, Rck As Single, Fck As Single, gammaC As Single, alfaCC As Single, Fcm As Single,
                                     Fctm As Single, Fctk05 As Single, Fctk95 As Single, Ec As Single, eps_c2 As Single, eps_cu As Single,
                                     Fcd As Single, Fctd As Single, ClasseAcciaio As String, Fyk As Single, gammaS As Single, Es As Single,
                                     Fyd As Single, eps_yd As Single, eps_ud As Single)
        With Sezioni(Sezioni.Count - 1)
            .Fck = Fck : .gammaC = gammaC : .Fcd = Fcd : .Fctm = Fctm : .Ec = Ec
            .eps_c2 = eps_c2 : .eps_cu = eps_cu
            .Fyk = Fyk : .Fyd = Fyd : .Es = Es : .eps_ud = eps_ud
        End With
    End Sub

    Public Function SezRet(n As Integer) As clsSezRett
        Return Sezioni(n - 1)
    End Function

    Public Function SezT(n As Integer) As clsSezT
        Return CType(Sezioni(n - 1), clsSezT)
    End Function

    'Area in mm² di una stringa di ferri: Σ n·π·φ²/4
    Public Function EstraiAs(strAs As String) As Single
        Dim a As Double = 0
        For Each t As Integer() In clsSezRett.Ferri(strAs)
            a += t(0) * PI * t(1) ^ 2 / 4
        Next
        Return CSng(Round(a))
    End Function

    'Porta l'armatura della faccia al minimo da normativa: As >= max(0,26·fctm·b·d/fyk; 0,0013·b·d), As < 0,04·Ac
    Public Sub ImpostaFerriNorm(pos As PosizioneFerri, ByRef Ok As Boolean, ByRef ErrTxt As String)
        Dim s As clsSezRett = Sezioni(SezioneCorrente - 1)
        Dim b As Double = s.LarghezzaFaccia(pos)
        Dim d As Double = s.mAltezza - s.Copriferro(pos)
        Dim AsMin As Double = Max(0.26 * s.Fctm * b * d / s.Fyk, 0.0013 * b * d)
        Ok = True
        Do While s.AreaFaccia(pos) < AsMin
            aumentaFerri(pos, Ok, ErrTxt)
            If Not Ok Then Exit Sub
        Loop
        If s.AreaFaccia(pos) >= 0.04 * s.AreaCls Then
            Ok = False
            ErrTxt = "Armatura minima As = " & Format(s.AreaFaccia(pos), "0") & " mm² non inferiore a 0,04·Ac = " & Format(0.04 * s.AreaCls, "0") & " mm²"
        End If
    End Sub

    'Aumenta l'area di una faccia: un ferro in più dello stesso diametro finché entrano nella larghezza,
    'poi il diametro successivo, entro minNFer, minDFer e maxDFer
    Public Sub aumentaFerri(pos As PosizioneFerri, ByRef Ok As Boolean, ByRef ErrTxt As String)
        Dim s As clsSezRett = Sezioni(SezioneCorrente - 1)
        Dim area As Double = 0, D As Integer = 0
        For Each t As Integer() In clsSezRett.Ferri(s.StringaFaccia(pos))
            area += t(0) * PI * t(1) ^ 2 / 4
            D = Max(D, t(1))
        Next
        Dim b As Double = s.LarghezzaFaccia(pos) - 2 * s.Copriferro(pos)
        For Each Dn As Integer In Diametri
            If Dn >= Max(D, s.minDFer) And Dn <= s.maxDFer Then
                Dim n As Integer = Max(s.minNFer, CInt(Floor(area / (PI * Dn ^ 2 / 4) + 0.000001)) + 1)
                If n * Dn + (n - 1) * Max(Dn, 20) <= b Then
                    Dim str As String = n & "f" & Dn
                    If pos = PosizioneFerri.As_inf Then
                        s.stringaAs_inf = str : s.As_inf = EstraiAs(str)
                    Else
                        s.stringaAs_sup = str : s.As_sup = EstraiAs(str)
                    End If
                    Ok = True
                    Exit Sub
                End If
            End If
        Next
        Ok = False
        ErrTxt = "Impossibile aumentare l'armatura " & If(pos = PosizioneFerri.As_inf, "inferiore", "superiore") & " (" & s.StringaFaccia(pos) & "):" & vbCrLf &
                 "nella larghezza di " & Format(s.LarghezzaFaccia(pos), "0") & " mm non entrano altri ferri fino al diametro massimo ø" & s.maxDFer
    End Sub
End Class
