' Draws the Y section of the balcony by turning every shape into a pipe-delimited key=value string
' and passing it to Filestampa through stampaLinea, StampaSuperficie or StampaTesto. Form values
' in millimetres or centimetres are converted to metres and multiplied by Scala, while fixed
' distances in centimetres are multiplied by Scala/100, all measured from x = 10 and from the y
' offset dbalaustra. The drawing order is fixed: the outline and an optional marble strip come
' first, then the tile band and the filler band between profile positions, then the profiles via
' StampaProfilo, then the spacing dimension and the legend. Each filled band takes its fill from
' My.Settings: an image re-saved through PicTmp as a bmp in DirImage, a solid colour, or white.
' Errors do not stop the drawing; the error left in Err is shown once at the end.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Math

Partial Public Class FrmBalcAcc
    Inherits Form

#Region "DISEGNO Sezione XY"
    ' *********************************************************
    '   SUB STAMPA SEZIONZ  VISTA XY
    ' *********************************************************
    Public Sub StampaSezioneY()
        '
        Dim dp As Single                ' spessore profilo
        ' Hp, Bp and dp become profile height, base and web thickness in metres after the division
        ' by 1000 below, so they can be multiplied directly by Scala.
        Dim Hp As Single                ' altezza profilo
        Dim Bp As Single                ' base profilo
        Dim Hprof_a As Single
        Dim Hprof_aa As Single          'altezza senza angolari
        Dim tav_prof As Single          ' altezza tavelloni
        Dim spes_ali As Single          ' spessore ali profliato
        ' intProf is in centimetres, so 60 gives 0.6 m; when intProf is not positive this is
        ' replaced by 0.7 further down, which keeps the loop step positive.
        Dim interasse As Single = intProf / 100     ' interasse profili in metri
        '
        Dim i As Single
        ' Loop step in drawing units, interasse * Scala, that is the distance between two profile
        ' axes on the sheet.
        Dim passo As Single
        Dim L As Single
        ' Leftover of the 190 cm width after fitting whole spacings; half of it becomes the margin
        ' before the first profile, so the row of profiles is centred.
        Dim F1 As Single
        ' Scratch vertex arrays using indices 1 to 4; later blocks rely on the x values left here
        ' by earlier blocks, so the order of assignments matters.
        Dim ctX(), ctY() As Single
        Dim Testo As String
        Dim altezzaTestoY As Single
        Dim Referenza As String
        ' Holds a colour packed the way RGB returns it, R + 256*G + 65536*B; blue (0,0,255) gives
        ' 16711680, which is written as text into the Col and ColoreOpaco keys.
        Dim ColoreLinea As Long             ' colore corrente linea di testo
        Dim ColoreCampitura As Long         ' colore corrente campitura
        Dim colore As Color                 ' colore letto dalle impostazioni

        '*** ATTRIBUTI LINEA ***
        ColoreLinea = RGB(Color.Blue.R.ToString, Color.Blue.G.ToString, Color.Blue.B.ToString)
        '
        'CONVERTO LE GRANDEZZE
        Bp = Bprof / 1000
        ' Millimetres to metres.
        Hp = Hprof / 1000
        ' A zero or negative height falls back to 0.05 m so the outline, the bands and the leader
        ' keep a visible height.
        If (Hp <= 0) Then Hp = 0.05
        Hprof_a = Lprof
        If Hprof_a <= 0 Then Hprof_a = 1
        '
        dp = spesAnima / 1000
        ' Flange thickness, also in millimetres, used to place the tile band right under the top
        ' flange.
        spes_ali = spesAli / 1000
        '
        tav_prof = hTav / 100
        ' Height left for the filler band. Example: Hp 0.16 m, flange 0.01 m and tiles 0.06 m
        ' leave 0.09 m.
        Hprof_aa = Hp - spes_ali - tav_prof
        ' A negative height would flip the filler rectangle; zero makes it flat instead.
        If Hprof_aa < 0 Then Hprof_aa = 0
        '
        '       STAMPO LA BALAUSTRA
        'Default
        Dim BCord As Single = My.Settings.FrmDisplay_BaseCordolo
        ' Outline sizes come from the display settings, with defaults applied below when they are
        ' not positive.
        Dim HCord As Single = My.Settings.FrmDisplay_AltezzaCordolo
        Dim FBarra As Single = My.Settings.FrmDisplay_FBarraAncoraggio
        Dim LBarra As Single = My.Settings.FrmDisplay_LBarraAncoraggio
        Dim SpesMarmo As Single
        '
        If BCord <= 0 Then BCord = 0.3
        ' HCord falls back to 0.5 and feeds the vertical offset dbalaustra as 3 * HCord * Scala.
        If HCord <= 0 Then HCord = 0.5
        ' The bar value is capped at 50, replaced by 8 when it is not positive, then converted
        ' from millimetres to metres.
        If FBarra > 50 Then FBarra = 50
        If FBarra <= 0 Then FBarra = 8
        FBarra = FBarra / 1000
        '
        Dim dbalaustra = 10 + 3 * HCord * Scala + 20 * Scala / 100
        '
        '
        '*** DISEGNA LO SPESSORE DELLA BALAUSTRA ***
        '
        On Error Resume Next
        ' Indices 1 to 4 are used, so five slots are allocated; with Resume Next active, a failing
        ' statement is skipped and the report is deferred to the end of the method.
        ReDim ctX(4)
        ReDim ctY(4)
        ' The left edge is at x = 10, and dbalaustra = 10 + 3*HCord*Scala + 20*Scala/100 is the
        ' lowest y used. Example: HCord 0.5 and Scala 100 give 10 + 150 + 20 = 180.
        ctX(1) = 10
        ctY(1) = dbalaustra
        ctX(2) = 10
        ' The edge spans 40 cm plus the profile height: 20 cm up to the base line, Hp for the
        ' profile, and 20 cm beyond the profile top.
        ctY(2) = dbalaustra + 40 * Scala / 100 + Hp * Scala
        Specifica = "|x1=" & Format(ctX(1), "0.00") _
        & "|y1=" & Format(ctY(1), "0.00") _
        & "|x2=" & Format(ctX(2), "0.00") _
        & "|y2=" & Format(ctY(2), "0.00") _
        & "|Col=0|TipoCont=1|SpesCont=0|"
        ' Both side edges are sent with TipoCont=1, while the base line below uses TipoCont=0.
        Filestampa.stampaLinea(Specifica, True)
        ' The right edge is 190 cm to the right of the left one; ctY is kept, so both edges have
        ' the same length.
        ctX(1) = 10 + 190 * Scala / 100
        ctX(2) = ctX(1)
        Specifica = "|x1=" & Format(ctX(1), "0.00") _
        & "|y1=" & Format(ctY(1), "0.00") _
        & "|x2=" & Format(ctX(2), "0.00") _
        & "|y2=" & Format(ctY(2), "0.00") _
        & "|Col=0|TipoCont=1|SpesCont=0|"
        Filestampa.stampaLinea(Specifica, True)
        ctX(1) = 10
        ' The base line is 20 cm above dbalaustra; the profiles, tiles, filler and marble are all
        ' positioned from this y.
        ctY(1) = dbalaustra + 20 * Scala / 100
        ctX(2) = 10 + 190 * Scala / 100
        ctY(2) = ctY(1)
        Specifica = "|x1=" & Format(ctX(1), "0.00") _
        & "|y1=" & Format(ctY(1), "0.00") _
        & "|x2=" & Format(ctX(2), "0.00") _
        & "|y2=" & Format(ctY(2), "0.00") _
        & "|Col=0|TipoCont=0|SpesCont=0|"
        Filestampa.stampaLinea(Specifica, True)
        '
        'MARMO
        If My.Settings.FrmDisplay_Marmo = True Then
            SpesMarmo = My.Settings.FrmDisplay_SpessoreMarmo
            ' The setting is in centimetres; after the division it is in metres, so SpesMarmo *
            ' Scala gives the strip height on the sheet.
            SpesMarmo = SpesMarmo / 100       ' Diventa in metri
            ctX(1) = 10
            ctY(1) = dbalaustra + 20 * Scala / 100
            ctX(2) = 10 + 190 * Scala / 100
            ctY(2) = ctY(1)
            ctX(3) = ctX(2)
            ' The strip extends from the base line by -SpesMarmo*Scala, the opposite sign to the
            ' profile height, which is added.
            ctY(3) = ctY(2) - SpesMarmo * Scala
            ctX(4) = ctX(1)
            ctY(4) = ctY(3)
            Select Case My.Settings.FrmDisplay_CampituraMarmo
                ' Image fill: the configured file under DirFileProg is loaded through
                ' CaricaImmagineTmp into PicTmp and saved as a bitmap in DirImage, and that path
                ' goes into FileImgBrush with Campitura=8.
                Case "Immagine"
                    If (File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo)) Then
                        CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo)
                        Referenza = DirImage + "tmpMarmo.bmp"
                        PicTmp.Image.Save(Referenza, ImageFormat.Bmp)
                    Else
                        ' When the image file is missing, FileImgBrush is sent empty while
                        ' Campitura=8 is still requested.
                        Referenza = ""
                    End If
                    Specifica = "|nVert=4|x1=" & Format(ctX(1), "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|x3=" & Format(ctX(3), "0.00") _
                        & "|y3=" & Format(ctY(3), "0.00") _
                        & "|x4=" & Format(ctX(4), "0.00") _
                        & "|y4=" & Format(ctY(4), "0.00")
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & Referenza & "|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)
                Case "Colore"
                    colore = My.Settings.FrmDisplay_ColoreMarmo
                    ' Colour fill: the stored Color components pass through ToString and are
                    ' converted back to integers by RGB, then sent as ColCamp with Campitura=6.
                    ColoreCampitura = RGB(colore.R.ToString, colore.G.ToString, colore.B.ToString)
                    Specifica = "|nVert=4|x1=" & Format(ctX(1), "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|x3=" & Format(ctX(3), "0.00") _
                        & "|y3=" & Format(ctY(3), "0.00") _
                        & "|x4=" & Format(ctX(4), "0.00") _
                        & "|y4=" & Format(ctY(4), "0.00")
                    ' Str puts a leading space before positive numbers, and Trim removes it so the
                    ' key reads ColCamp=16711680 rather than ColCamp= 16711680.
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColoreCampitura)) & "|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)
                ' Any other setting value, an empty one included, fills with Campitura=7 and
                ' white, RGB(255,255,255) = 16777215.
                Case Else
                    Specifica = "|nVert=4|x1=" & Format(ctX(1), "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|x3=" & Format(ctX(3), "0.00") _
                        & "|y3=" & Format(ctY(3), "0.00") _
                        & "|x4=" & Format(ctX(4), "0.00") _
                        & "|y4=" & Format(ctY(4), "0.00")
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=" & RGB(255, 255, 255) & "|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)
            End Select
        End If

        '
        '       STAMPO I PROFILI SUL PROSPETTO
        'Default
        L = 0.5 * Bp * Scala
        ' F1 is the remainder of 190 divided by the spacing in whole centimetres. Example: intProf
        ' 60 gives Int(190/60) = 3 and 3*60 = 180, so F1 = 10; the axes then fall at 5, 65, 125
        ' and 185 cm from the left edge.
        If (intProf > 0) Then
            F1 = 190 - Int(190 / intProf) * intProf
        Else
            ' With no spacing, 0.7 m is assumed only for the layout: 190 - 2*70 leaves F1 = 50,
            ' and the profiles themselves are skipped later because intProf is not positive.
            interasse = 0.7
            F1 = 190 - Int(190 / (interasse * 100)) * (interasse * 100)
        End If
        ' deltax is the first axis and xf the right edge of the walk; both are reset before each
        ' of the two band loops.
        Dim xf As Single
        Dim deltax As Single
        '
        '*** STAMPO I TAVELLONI ***
        If presTav = True Then
            ' For a sigla starting with IPN, IPE or H, L becomes half the web thickness instead of
            ' half the base, so tiles and filler reach the web instead of stopping at the flange
            ' tips; UCase makes the prefix match case-insensitive.
            If Mid(UCase(SiglaProf), 1, 3) = "IPN" Or Mid(UCase(SiglaProf), 1, 3) = "IPE" Or Mid(UCase(SiglaProf), 1, 1) = "H" Then
                'NON CAMBIANO MAI DI SEGNO
                L = 0.5 * dp * Scala
            End If
            '
            ctX(1) = 10
            ' The tile band's upper edge is the profile top minus the flange thickness, and the
            ' band extends tav_prof * Scala from there, so it sits just under the top flange.
            ctY(1) = dbalaustra + 20 * Scala / 100 + Hp * Scala - spes_ali * Scala
            ctX(2) = 10 + 190 * Scala / 100
            ctY(2) = ctY(1)
            ctX(3) = ctX(2)
            ctY(3) = ctY(2) - tav_prof * Scala
            ctX(4) = ctX(1)
            ctY(4) = ctY(3)
            ' First profile axis: the left edge plus half of F1, converted from cm. With Scala 100
            ' and F1 10 this is 15.
            deltax = ctX(1) + 0.5 * F1 * Scala / 100
            xf = ctX(2)
            passo = interasse * Scala
            ' One pass per profile axis i, up to the right edge; because i is a Single advanced by
            ' a fractional step, the first axis is recognised with a tolerance instead of
            ' equality.
            For i = deltax To xf Step passo
                ' True only on the first axis: the margin strip from the left edge to i - L is
                ' built, filled and printed here, before the strip to the right of this axis.
                If (Abs(i - ctX(1) - 0.5 * F1 * Scala / 100) < 0.01) Then
                    Specifica = "|nVert=4|x1=" & Format(ctX(1), "0.00") _
                    & "|y1=" & Format(ctY(1), "0.00") _
                    & "|x2=" & Format(i - L, "0.00") _
                    & "|y2=" & Format(ctY(2), "0.00") _
                    & "|x3=" & Format(i - L, "0.00") _
                    & "|y3=" & Format(ctY(3), "0.00") _
                    & "|x4=" & Format(ctX(1), "0.00") _
                    & "|y4=" & Format(ctY(4), "0.00")
                    '
                    Select Case My.Settings.FrmDisplay_CampituraTavelloni
                        ' The fill modes are the same three as for the marble, read from the
                        ' Tavelloni settings and saved as tmpTavelloni.bmp.
                        Case "Immagine"
                            If (File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)) Then
                                CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)
                                Referenza = DirImage + "tmpTavelloni.bmp"
                                PicTmp.Image.Save(Referenza, ImageFormat.Bmp)
                            Else
                                Referenza = ""
                            End If
                            Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & Referenza & "|hBrush=0|"
                        Case "Colore"
                            colore = My.Settings.FrmDisplay_ColoreTavelloni
                            ColoreCampitura = RGB(colore.R.ToString, colore.G.ToString, colore.B.ToString)
                            Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColoreCampitura)) & "|FileImgBrush=|hBrush=0|"
                        Case Else
                            Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=" & RGB(255, 255, 255) & "|FileImgBrush=|hBrush=0|"
                    End Select
                    Filestampa.StampaSuperficie(Specifica, False)
                    ' Last-axis test: when one more spacing would pass the right edge, the strip
                    ' runs from i + L to the edge. Example with Scala 100 and intProf 60: the edge
                    ' is 200 and the threshold 140, so at i = 195 the strip is 195+L to 200, and
                    ' at i = 135 it is 135+L to 195-L.
                    If i > ctX(2) - interasse * Scala Then
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|x3=" & Format(ctX(2), "0.00") _
                        & "|y3=" & Format(ctY(3), "0.00") _
                        & "|x4=" & Format(i + L, "0.00") _
                        & "|y4=" & Format(ctY(4), "0.00")
                    Else
                        ' Regular span between two profiles, from the right side of this one, i +
                        ' L, to the left side of the next, i + passo - L.
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                            & "|y1=" & Format(ctY(1), "0.00") _
                            & "|x2=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y2=" & Format(ctY(2), "0.00") _
                            & "|x3=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y3=" & Format(ctY(3), "0.00") _
                            & "|x4=" & Format(i + L, "0.00") _
                            & "|y4=" & Format(ctY(4), "0.00")
                    End If
                Else
                    ' Later axes make the same last-or-regular choice, without the left margin
                    ' strip.
                    If i > ctX(2) - interasse * Scala Then
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|x3=" & Format(ctX(2), "0.00") _
                        & "|y3=" & Format(ctY(3), "0.00") _
                        & "|x4=" & Format(i + L, "0.00") _
                        & "|y4=" & Format(ctY(4), "0.00")
                    Else
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                            & "|y1=" & Format(ctY(1), "0.00") _
                            & "|x2=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y2=" & Format(ctY(2), "0.00") _
                            & "|x3=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y3=" & Format(ctY(3), "0.00") _
                            & "|x4=" & Format(i + L, "0.00") _
                            & "|y4=" & Format(ctY(4), "0.00")
                    End If
                End If
                '
                '
                Select Case My.Settings.FrmDisplay_CampituraTavelloni
                    Case "Immagine"
                        If (File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)) Then
                            CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)
                            Referenza = DirImage + "tmpTavelloni.bmp"
                            PicTmp.Image.Save(Referenza, ImageFormat.Bmp)
                        Else
                            Referenza = ""
                        End If
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & Referenza & "|hBrush=0|"
                    Case "Colore"
                        colore = My.Settings.FrmDisplay_ColoreTavelloni
                        ColoreCampitura = RGB(colore.R.ToString, colore.G.ToString, colore.B.ToString)
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColoreCampitura)) & "|FileImgBrush=|hBrush=0|"
                    Case Else
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=" & RGB(255, 255, 255) & "|FileImgBrush=|hBrush=0|"
                End Select
                ' Each iteration ends with exactly one print here, for the strip to the right of
                ' the current axis; the first iteration has already printed its left margin.
                Filestampa.StampaSuperficie(Specifica, False)
                '
            Next i
            ' Spacing over 380 cm: after the per-axis strips, a rectangle covering the whole 190
            ' cm band is drawn over them with the same fill.
            If intProf > 380 Then
                Specifica = "|nVert=4|x1=" & Format(ctX(1), "0.00") _
                & "|y1=" & Format(ctY(1), "0.00") _
                & "|x2=" & Format(ctX(2), "0.00") _
                & "|y2=" & Format(ctY(2), "0.00") _
                & "|x3=" & Format(ctX(3), "0.00") _
                & "|y3=" & Format(ctY(3), "0.00") _
                & "|x4=" & Format(ctX(4), "0.00") _
                & "|y4=" & Format(ctY(4), "0.00")
                '
                Select Case My.Settings.FrmDisplay_CampituraTavelloni
                    Case "Immagine"
                        If (File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)) Then
                            CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)
                            Referenza = DirImage + "tmpTavelloni.bmp"
                            PicTmp.Image.Save(Referenza, ImageFormat.Bmp)
                        Else
                            Referenza = ""
                        End If
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & Referenza & "|hBrush=0|"
                    Case "Colore"
                        colore = My.Settings.FrmDisplay_ColoreTavelloni
                        ColoreCampitura = RGB(colore.R.ToString, colore.G.ToString, colore.B.ToString)
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColoreCampitura)) & "|FileImgBrush=|hBrush=0|"
                    Case Else
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=" & RGB(255, 255, 255) & "|FileImgBrush=|hBrush=0|"
                End Select
                Filestampa.StampaSuperficie(Specifica, False)
            End If
            '
            '*** DISEGNO GLI ANGOLARI ***
            ctX(1) = 10
            ' The filler band starts below the tile band and extends Hprof_aa * Scala; since
            ' Hprof_aa = Hp - spes_ali - tav_prof, its far edge lands exactly on the base line
            ' unless Hprof_aa was clamped to zero.
            ctY(1) = dbalaustra + 20 * Scala / 100 + Hp * Scala - (tav_prof + spes_ali) * Scala
            ctX(2) = 10 + 190 * Scala / 100
            ctY(2) = ctY(1)
            ctX(3) = ctX(2)
            ctY(3) = ctY(2) - Hprof_aa * Scala
            ctX(4) = ctX(1)
            ctY(4) = ctY(3)
            ' Same axis walk as the tiles with the same L, but filled from the ClsRiemp settings
            ' and saved as tmpCls.bmp.
            deltax = ctX(1) + 0.5 * F1 * Scala / 100
            xf = ctX(2)
            passo = interasse * Scala
            For i = deltax To xf Step passo
                If (Abs(i - ctX(1) - 0.5 * F1 * Scala / 100) < 0.01) Then
                    Specifica = "|nVert=4|x1=" & Format(ctX(1), "0.00") _
                    & "|y1=" & Format(ctY(1), "0.00") _
                    & "|x2=" & Format(i - L, "0.00") _
                    & "|y2=" & Format(ctY(2), "0.00") _
                    & "|x3=" & Format(i - L, "0.00") _
                    & "|y3=" & Format(ctY(3), "0.00") _
                    & "|x4=" & Format(ctX(1), "0.00") _
                    & "|y4=" & Format(ctY(4), "0.00")
                    '
                    Select Case My.Settings.FrmDisplay_CampituraClsRiemp
                        Case "Immagine"
                            If (File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)) Then
                                CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
                                Referenza = DirImage + "tmpCls.bmp"
                                PicTmp.Image.Save(Referenza, ImageFormat.Bmp)
                            Else
                                Referenza = ""
                            End If
                            Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & Referenza & "|hBrush=0|"
                        Case "Colore"
                            colore = My.Settings.FrmDisplay_ColoreClsRiemp
                            ColoreCampitura = RGB(colore.R.ToString, colore.G.ToString, colore.B.ToString)
                            Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColoreCampitura)) & "|FileImgBrush=|hBrush=0|"
                        Case Else
                            Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=" & RGB(255, 255, 255) & "|FileImgBrush=|hBrush=0|"
                    End Select
                    Filestampa.StampaSuperficie(Specifica, False)
                    '
                    If i > ctX(2) - interasse * Scala Then
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|x3=" & Format(ctX(2), "0.00") _
                        & "|y3=" & Format(ctY(3), "0.00") _
                        & "|x4=" & Format(i + L, "0.00") _
                        & "|y4=" & Format(ctY(4), "0.00")
                    Else
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                            & "|y1=" & Format(ctY(1), "0.00") _
                            & "|x2=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y2=" & Format(ctY(2), "0.00") _
                            & "|x3=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y3=" & Format(ctY(3), "0.00") _
                            & "|x4=" & Format(i + L, "0.00") _
                            & "|y4=" & Format(ctY(4), "0.00")
                    End If
                Else
                    If i > ctX(2) - interasse * Scala Then
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|x3=" & Format(ctX(2), "0.00") _
                        & "|y3=" & Format(ctY(3), "0.00") _
                        & "|x4=" & Format(i + L, "0.00") _
                        & "|y4=" & Format(ctY(4), "0.00")
                    Else
                        Specifica = "|nVert=4|x1=" & Format(i + L, "0.00") _
                            & "|y1=" & Format(ctY(1), "0.00") _
                            & "|x2=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y2=" & Format(ctY(2), "0.00") _
                            & "|x3=" & Format(i + interasse * Scala - L, "0.00") _
                            & "|y3=" & Format(ctY(3), "0.00") _
                            & "|x4=" & Format(i + L, "0.00") _
                            & "|y4=" & Format(ctY(4), "0.00")
                    End If
                End If
                '
                Select Case My.Settings.FrmDisplay_CampituraClsRiemp
                    Case "Immagine"
                        If (File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)) Then
                            CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
                            Referenza = DirImage + "tmpCls.bmp"
                            PicTmp.Image.Save(Referenza, ImageFormat.Bmp)
                        Else
                            Referenza = ""
                        End If
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & Referenza & "|hBrush=0|"
                    Case "Colore"
                        colore = My.Settings.FrmDisplay_ColoreClsRiemp
                        ColoreCampitura = RGB(colore.R.ToString, colore.G.ToString, colore.B.ToString)
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColoreCampitura)) & "|FileImgBrush=|hBrush=0|"
                    Case Else
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=" & RGB(255, 255, 255) & "|FileImgBrush=|hBrush=0|"
                End Select
                Filestampa.StampaSuperficie(Specifica, False)
            Next i

            ' Same full-width rectangle for spacings over 380 cm, this time for the filler band.
            If intProf > 380 Then
                Specifica = "|nVert=4|x1=" & Format(ctX(1), "0.00") _
                & "|y1=" & Format(ctY(1), "0.00") _
                & "|x2=" & Format(ctX(2), "0.00") _
                & "|y2=" & Format(ctY(2), "0.00") _
                & "|x3=" & Format(ctX(3), "0.00") _
                & "|y3=" & Format(ctY(3), "0.00") _
                & "|x4=" & Format(ctX(4), "0.00") _
                & "|y4=" & Format(ctY(4), "0.00")
                '
                Select Case My.Settings.FrmDisplay_CampituraClsRiemp
                    Case "Immagine"
                        If (File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)) Then
                            CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
                            Referenza = DirImage + "tmpCls.bmp"
                            PicTmp.Image.Save(Referenza, ImageFormat.Bmp)
                        Else
                            Referenza = ""
                        End If
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & Referenza & "|hBrush=0|"
                    Case "Colore"
                        colore = My.Settings.FrmDisplay_ColoreClsRiemp
                        ColoreCampitura = RGB(colore.R.ToString, colore.G.ToString, colore.B.ToString)
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColoreCampitura)) & "|FileImgBrush=|hBrush=0|"
                    Case Else
                        Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=" & RGB(255, 255, 255) & "|FileImgBrush=|hBrush=0|"
                End Select
                Filestampa.StampaSuperficie(Specifica, False)
            End If
            '
            '
        End If
        ' Back to the base line; on every path through the blocks above, ctX(1) is 10 and ctX(2)
        ' is the right edge at this point.
        ctY(1) = dbalaustra + 20 * Scala / 100
        '
        If (intProf > 0 And intProf <= 190 - 0.5 * F1) Then
            ' Profiles are drawn only for a positive spacing not above 190 - F1/2 cm. Example: 60
            ' passes with a limit of 185, while 200 gives F1 = 190 and a limit of 95, so nothing
            ' is drawn.
            deltax = ctX(1) + 0.5 * F1 * Scala / 100
            xf = ctX(2)
            passo = interasse * Scala
            For i = deltax To xf Step passo
                ' A profile is drawn only if its whole base fits before the right edge, with 0.999
                ' letting one that exactly touches the edge through; StampaProfilo gets its left
                ' side, the axis minus half the base, and the base line y.
                If (i <= ctX(2) - 0.999 * Bp * Scala) Then StampaProfilo(i - 0.5 * Bp * Scala, ctY(1))
            Next i
        End If
        '
        ' disegno delle misure parziali superiori
        '
        If My.Settings.FrmDisplay_DisQuote = True Then
            ' The dimension line starts 2 cm before the first axis, 15 cm beyond the profile top.
            ctX(1) = 10 + 0.5 * F1 * Scala / 100 - 2 * Scala / 100
            ctY(1) = dbalaustra + 20 * Scala / 100 + Hp * Scala + 15 * Scala / 100
            'NUOVO
            If (intProf > 0 And intProf <= 190 - 0.5 * F1) Then
                ' With profiles, the line reaches 2 cm past the second axis, one spacing plus 4 cm
                ' in length; otherwise it spans the full 190 cm outline.
                ctX(2) = ctX(1) + interasse * Scala + 4 * Scala / 100
            Else
                ctX(1) = 10
                ctX(2) = 10 + 190 * Scala / 100
            End If
            ctY(2) = ctY(1)
            Specifica = "|x1=" & Format(ctX(1), "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2), "0.00") _
                        & "|Col=" & Trim(Str(ColoreLinea)) _
                        & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
            ' Tick positions: the first axis and the next one; without profiles both become the
            ' outline edges, overriding the value just set.
            ctX(1) = 10 + 0.5 * F1 * Scala / 100
            '
            If (intProf > 0 And intProf <= 190 - 0.5 * F1) Then
                ctX(2) = ctX(1) + interasse * Scala
            Else
                ctX(1) = 10
                ctX(2) = 10 + 190 * Scala / 100
            End If
            '
            Specifica = "|x1=" & Format(ctX(1), "0.00") _
                        & "|y1=" & Format(ctY(1) - 2 * Scala / 100, "0.00") _
                        & "|x2=" & Format(ctX(1), "0.00") _
                        & "|y2=" & Format(ctY(1) + 2 * Scala / 100, "0.00") _
                        & "|Col=" & Trim(Str(ColoreLinea)) _
                        & "|TipoCont=0|SpesCont=0|"
            ' Vertical tick of ±2 cm at the left end.
            Filestampa.stampaLinea(Specifica, True)
            '
            ' disegno quote frecce
            Specifica = "|x1=" & Format(ctX(1) + 1 * Scala / 100, "0.00") _
                        & "|y1=" & Format(ctY(1) - 1 * Scala / 100, "0.00") _
                        & "|x2=" & Format(ctX(1) - 1 * Scala / 100, "0.00") _
                        & "|y2=" & Format(ctY(1) + 1 * Scala / 100, "0.00") _
                        & "|Col=" & Trim(Str(ColoreLinea)) _
                        & "|TipoCont=0" _
                        & "|SpesCont=" & Format(0.5 * Scala / 100, "0.00") _
                        & "|"
            ' Diagonal ±1 cm stroke through the left end, drawn with SpesCont of 0.5 cm scaled, as
            ' the dimension arrow mark.
            Filestampa.stampaLinea(Specifica, True)
            '
            Specifica = "|x1=" & Format(ctX(2), "0.00") _
                        & "|y1=" & Format(ctY(2) - 2 * Scala / 100, "0.00") _
                        & "|x2=" & Format(ctX(2), "0.00") _
                        & "|y2=" & Format(ctY(2) + 2 * Scala / 100, "0.00") _
                        & "|Col=" & Trim(Str(ColoreLinea)) _
                        & "|TipoCont=0|SpesCont=0|"
            ' Matching vertical tick at the right end.
            Filestampa.stampaLinea(Specifica, True)

            '
            ' disegno quote frecce
            Specifica = "|x1=" & Format(ctX(2) + 1 * Scala / 100, "0.00") _
                        & "|y1=" & Format(ctY(2) - 1 * Scala / 100, "0.00") _
                        & "|x2=" & Format(ctX(2) - 1 * Scala / 100, "0.00") _
                        & "|y2=" & Format(ctY(2) + 1 * Scala / 100, "0.00") _
                        & "|Col=" & Trim(Str(ColoreLinea)) _
                        & "|TipoCont=0" _
                        & "|SpesCont=" & Format(0.5 * Scala / 100, "0.00") _
                        & "|"
            ' Matching diagonal stroke at the right end.
            Filestampa.stampaLinea(Specifica, True)
            '
            '
            '*** DISEGNA LA QUOTA DI INTERASSE
            Testo = " i = " & Format(intProf, "0") & "cm."
            ' The label starts 5 cm left of the midpoint of the ticked span and is placed 2.5 cm
            ' below the line, with a 10 cm scaled height.
            ctX(1) = 0.5 * (ctX(1) + ctX(2)) - 5 * Scala / 100
            altezzaTestoY = 10 * Scala / 100
            ' A zero spacing shows the label inverted, white text on an opaque box in the line
            ' colour; any other spacing uses line-colour text on white.
            If intProf = 0 Then
                Specifica = "|Testo=" & Testo _
                            & "|x1=" & Format(ctX(1), "0.00") _
                            & "|y1=" & Format(ctY(1) - 2.5 * Scala / 100, "0.00") _
                            & "|Carattere=Arial" _
                            & "|Altezza=" & Format(altezzaTestoY, "0.00") _
                            & "|Col=" & RGB(255, 255, 255) _
                            & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False" _
                            & "|Opaco=True" _
                            & "|ColoreOpaco=" & Trim(Str(ColoreLinea)) _
                            & "|NCar=0|"
            Else
                Specifica = "|Testo=" & Testo _
                            & "|x1=" & Format(ctX(1), "0.00") _
                            & "|y1=" & Format(ctY(1) - 2.5 * Scala / 100, "0.00") _
                            & "|Carattere=Arial" _
                            & "|Altezza=" & Format(altezzaTestoY, "0.00") _
                            & "|Col=" & Trim(Str(ColoreLinea)) _
                            & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False" _
                            & "|Opaco=True" _
                            & "|ColoreOpaco=" & RGB(255, 255, 255) _
                            & "|NCar=0|"
            End If
            Filestampa.StampaTesto(Specifica, False)
        End If
        '
        '
        If My.Settings.FrmDisplay_Legenda = True Then
            ' The title goes 80 cm from the left edge at y = dbalaustra, in bold with a 12 cm
            ' scaled height.
            ctX(1) = 10 + 80 * Scala / 100
            ctY(1) = dbalaustra
            Testo = "SEZIONE Y"
            altezzaTestoY = 12 * Scala / 100
            '*** DISEGNA TESTO ***
            Specifica = "|Testo=" & Testo _
                & "|x1=" & Format(ctX(1), "0.00") _
                & "|y1=" & Format(ctY(1), "0.00") _
                & "|Carattere=Arial" _
                & "|Altezza=" & Format(altezzaTestoY, "0.00") _
                & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False" _
                & "|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            '
            '*** legenda profili/tavelloni/marmo ***
            If intProf > 0 And intProf <= 190 - 0.5 * F1 Then
                ' The leader starts on the first axis at half the profile height, under the same
                ' condition used for drawing the profiles, so it points at a drawn profile.
                ctX(1) = 10 + 0.5 * F1 * Scala / 100                                            'x1
                ctY(1) = dbalaustra + 20 * Scala / 100 + 0.5 * Hp * Scala                       'y1
                'NUOVO
                ctX(2) = ctX(1) + 0.5 * Hp * Scala + 8 * Scala / 100                 'x2
                ' The diagonal moves equal amounts in x and y, half the profile height plus 8 cm,
                ' so it runs at 45 degrees.
                ctY(2) = ctY(1) + 0.5 * Hp * Scala + 8 * Scala / 100 'y2
                '
                Specifica = "|x1=" & Format(ctX(1), "0.00") _
                                & "|y1=" & Format(ctY(1), "0.00") _
                                & "|x2=" & Format(ctX(2), "0.00") _
                                & "|y2=" & Format(ctY(2), "0.00") _
                                & "|Col=" & Trim(Str(ColoreLinea)) _
                                & "|TipoCont=0|SpesCont=0|"
                Filestampa.stampaLinea(Specifica, True)
                '
                ctX(1) = ctX(2)                                     'x1
                ctY(1) = ctY(2)                                     'y1
                ctX(2) = ctX(1) + 25 * Scala / 100                  'x2
                ctY(2) = ctY(1)                                     'y2
                Specifica = "|x1=" & Format(ctX(1), "0.00") _
                & "|y1=" & Format(ctY(1), "0.00") _
                & "|x2=" & Format(ctX(2), "0.00") _
                & "|y2=" & Format(ctY(2), "0.00") _
                & "|Col=" & Trim(Str(ColoreLinea)) _
                & "|TipoCont=0|SpesCont=0|"
                Filestampa.stampaLinea(Specifica, True)
                '
                ctX(1) = ctX(1) + 1 * Scala / 100
                ctY(1) = ctY(1) - 4 * Scala / 100
                altezzaTestoY = 10 * Scala / 100
                ' An empty SiglaProf prints "Profilo ??" inverted, white on an opaque line-colour
                ' box, so the missing name stands out.
                If SiglaProf = "" Then
                    Testo = "Profilo ??"
                    Specifica = "|Testo=" & Testo _
                        & "|x1=" & Format(ctX(1), "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|Carattere=Arial" _
                        & "|Altezza=" & Format(altezzaTestoY, "0.00") _
                        & "|Col=" & RGB(255, 255, 255) _
                        & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False" _
                        & "|Opaco=True" _
                        & "|ColoreOpaco=" & Trim(Str(ColoreLinea)) _
                        & "|NCar=0|"
                Else
                    Testo = "Profilo " & SiglaProf
                    Specifica = "|Testo=" & Testo _
                        & "|x1=" & Format(ctX(1), "0.00") _
                        & "|y1=" & Format(ctY(1), "0.00") _
                        & "|Carattere=Arial" _
                        & "|Altezza=" & Format(altezzaTestoY, "0.00") _
                        & "|Col=" & Trim(Str(ColoreLinea)) _
                        & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False" _
                        & "|Opaco=False|ColoreOpaco=0|NCar=0|"
                End If
                Filestampa.StampaTesto(Specifica, False)
            End If
        End If
        '
        If Err.Number <> 0 Then
            ' Any error recorded while drawing is reported once here with its description; shapes
            ' printed before it stay printed, and the later ones were still attempted.
            Referenza = "Errore nella Stampa del Prospetto." & vbCrLf
            Referenza = Referenza & Err.Description & vbCrLf
            MsgBox(Referenza, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Stampa Particolari")
            Exit Sub
        End If
        ' Restores normal error handling when no error was recorded.
        On Error GoTo 0
    End Sub
#End Region

End Class
