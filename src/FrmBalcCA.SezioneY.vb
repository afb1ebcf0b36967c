' Draws a cross-section onto a caller-supplied Graphics: a filled band with an optional marble
' layer above it, then either two rows of bar circles across the full width or lightening blocks
' with bars grouped in the ribs between them, blue transverse lines, and optional dimension lines
' and a legend. Sizes, steel strings and flags come from form fields, fills and toggles from
' My.Settings, and scale and folder from ModFENRATRA. The method runs in a fixed order, and later
' stages reuse values left by earlier ones, such as Ns, Lavets, LN, Ntav and ARoriz. It can also
' rewrite fill settings when a texture file is absent.
Partial Public Class FrmBalcCA
    Inherits Form

    ''' <summary>
    ''' Draws section Y into AreaGraf. xPic and yPic give the top-left offset, and Ldis and Hdis the
    ''' drawing box in pixels. Field lengths are in cm (Dstaffe and Pstaffe in mm); they are
    ''' converted to metres and multiplied by ModFENRATRA.ScalaDis, so ScalaDis is pixels per metre.
    ''' The section spans 5%–95% of Ldis, and its top face lies at half of Hdis.
    ''' </summary>
    Public Sub DisegnaSezioneY(ByVal auxPic As PictureBox, ByVal xPic As Single, ByVal yPic As Single, ByVal Ldis As Single, ByVal Hdis As Single, ByVal AreaGraf As Graphics)

        Dim PntA As PointF, PntB As PointF
        Dim Ls As Single, i As Integer
        Dim xDR As Single
        Dim xDR2 As Single
        ' Bar count for the row being drawn; the dimension stage reads whatever value the last bar
        ' row left here.
        Dim Ns As Integer
        ' Number of whole block spacings that fit in 90% of the width; it sets where the block
        ' pattern, the dimensions and the legend leaders begin.
        Dim Ntav As Integer
        Dim Lavets As Single
        Dim LN As Single
        Dim yPigna As Single
        Dim ySez As Single
        Dim xSez As Single
        Dim LSez As Single
        Dim HSez As Single
        Dim ySacca As Single
        Dim yRiempCLS As Single
        Dim hriemp As Single
        Dim ARoriz As Single
        Dim DiamFerro As Single
        Dim hStaffe As Single

        ' Upper limit, in metres, on the drawn depth of the section, so that deep inputs still fit
        ' the box.
        Dim hStaffeMax As Double = 0.3
        ' Upper limit, in metres, on the drawn block spacing.
        Dim LNmax As Double = 2.8

        Dim DiamStaffa As Single, IntStaffe As Single
        ' Converted from mm to metres so that DiamStaffa * ScalaDis gives the transverse line's
        ' pen width in pixels.
        DiamStaffa = Dstaffe / 1000
        IntStaffe = Pstaffe / 1000

        ' penna1 outlines shapes, and pennaS draws the short blue slashes across the dimension
        ' ticks.
        Dim penna1 = New Pen(Color.Black, 1)
        Dim penna3 = New Pen(Color.Black, 3)
        Dim pennaS = New Pen(Color.Blue, 2)

        Dim puntini As Pen
        Dim Fnt As Font
        Dim stringa As String

        Dim TelaioB As Single, TelaioH As Single
        ' The drawing box is clamped to the picture box, so an Ldis of 800 in a 600-pixel-wide box
        ' becomes 600.
        TelaioB = auxPic.Width : TelaioH = auxPic.Height

        If Ldis > TelaioB Then Ldis = TelaioB
        If Hdis > TelaioH Then Hdis = TelaioH

        Dim BT As TextureBrush
        ' If the texture file is missing, the brush is built from the picture box's current image,
        ' which must then be set. An image fill is also reset to "Nessuna", so no texture branch
        ' below ever paints with that fallback brush.
        If System.IO.File.Exists(ModFENRATRA.DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni) Then
            Using ImgTav As Image = Image.FromFile(ModFENRATRA.DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)
                BT = New TextureBrush(ImgTav)
            End Using
        Else
            BT = New TextureBrush(auxPic.Image)
            If My.Settings.FrmDisplay_CampituraTavelloni = "Immagine" Then
                My.Settings.FrmDisplay_ImmagineTavelloni = ""
                My.Settings.FrmDisplay_CampituraTavelloni = "Nessuna"
            End If
        End If

        Dim CT As TextureBrush
        ' Same pattern as the block texture, for the band fill: the file gives the brush, or else
        ' the picture box image is used and an image fill setting is reset.
        If System.IO.File.Exists(ModFENRATRA.DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp) Then
            Using ImgCls As Image = Image.FromFile(ModFENRATRA.DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
                CT = New TextureBrush(ImgCls)
            End Using
        Else
            CT = New TextureBrush(auxPic.Image)
            If My.Settings.FrmDisplay_CampituraClsRiemp = "Immagine" Then
                My.Settings.FrmDisplay_ImmagineClsRiemp = ""
                My.Settings.FrmDisplay_CampituraClsRiemp = "Nessuna"
            End If
        End If

        Dim MT As TextureBrush
        ' Same pattern again, for the marble texture.
        If System.IO.File.Exists(ModFENRATRA.DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo) Then
            Using ImgMarmo As Image = Image.FromFile(ModFENRATRA.DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo)
                MT = New TextureBrush(ImgMarmo)
            End Using
        Else
            MT = New TextureBrush(auxPic.Image)
            If My.Settings.FrmDisplay_CampituraMarmo = "Immagine" Then
                My.Settings.FrmDisplay_ImmagineMarmo = ""
                My.Settings.FrmDisplay_CampituraMarmo = "Nessuna"
            End If
        End If

        ' The solid colours are used when a fill setting is "Colore", and Wbrush paints blocks
        ' whose fill setting is anything other than "Immagine" or "Colore".
        Dim SbrushTavell As New SolidBrush(My.Settings.FrmDisplay_ColoreTavelloni)
        Dim SbrushCLS As New SolidBrush(My.Settings.FrmDisplay_ColoreClsRiemp)
        Dim SbrushMarmo As New SolidBrush(My.Settings.FrmDisplay_ColoreMarmo)
        Dim Wbrush As New SolidBrush(Color.White)

        'Calcolo delle coordinate e dimensioni del disegno
        yPigna = bPign / 100    'conversione cm -> m.
        ' Section depth in metres; for example hBalc = 35 cm gives 0.35, which is capped to 0.30.
        hStaffe = hBalc / 100
        If hStaffe > hStaffeMax Then hStaffe = hStaffeMax

        ' Block spacing: 0 becomes 0.6 m, anything above 2.8 becomes 2.8, and a negative value
        ' becomes 1.0 m before it is scaled to pixels; for example 50 cm at ScalaDis 400 gives 200
        ' px.
        LN = interTrav / 100    'conversione cm -> m.
        If LN = 0 Then LN = 0.6
        If LN > LNmax Then LN = LNmax 'm.
        If LN <= 0 Then LN = 1.0
        LN *= ModFENRATRA.ScalaDis

        ' Int truncates, so with Ldis = 600 and LN = 200 px, 540/200 = 2.7 gives Ntav = 2.
        Ntav = Int(0.9 * Ldis / LN)

        ' hriemp is the block height and yRiempCLS the cover, both in metres; the cover offsets
        ' each bar row inward from the top and bottom faces.
        hriemp = hPign / 100    'conversione cm -> m.
        yRiempCLS = Coprif / 100

        ' DiamFerro is never assigned before this point, so every bar is drawn at 0.016 m; at
        ' ScalaDis 400 that is 6.4 px.
        If DiamFerro <= 0 Then DiamFerro = 0.016

        ' Held relative to yPic here; the marble block turns it into an absolute value, and later
        ' stages reassign it.
        ySez = 0.5 * Hdis

        'Tratteggio dei contorni (CENTRINO) 
        penna1.DashStyle = Drawing2D.DashStyle.DashDot
        ' Dash-dot centre lines at the 5% and 95% edges, from 15% to 95% of the height; the pen is
        ' set back to solid afterwards for the outlines.
        PntA.X = xPic + 0.05 * Ldis : PntA.Y = yPic + 0.15 * Hdis : PntB.X = xPic + 0.05 * Ldis : PntB.Y = yPic + 0.95 * Hdis
        AreaGraf.DrawLine(penna1, PntA, PntB)

        PntA.X = xPic + 0.95 * Ldis : PntA.Y = yPic + 0.15 * Hdis : PntB.X = xPic + 0.95 * Ldis : PntB.Y = yPic + 0.95 * Hdis
        AreaGraf.DrawLine(penna1, PntA, PntB)

        penna1.DashStyle = Drawing2D.DashStyle.Solid

        'DISEGNO DEL MARMO D'ARREDO
        If My.Settings.FrmDisplay_Marmo Then
            ' Marble thickness from settings, in cm converted to metres; the rectangle sits above
            ' the top face, and ARoriz stays 0 when marble is off, which shortens the legend
            ' leaders.
            ARoriz = My.Settings.FrmDisplay_SpessoreMarmo
            ARoriz /= 100
            xSez = xPic + 0.05 * Ldis
            ySez = yPic + ySez - (ARoriz) * ModFENRATRA.ScalaDis
            LSez = 0.9 * Ldis
            HSez = ARoriz * ModFENRATRA.ScalaDis
            ' Unlike the exact Select Case used for the other fills, these tests match only the
            ' setting's leading characters.
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 8) = "Immagine" Then
                AreaGraf.FillRectangle(MT, xSez, ySez, LSez, HSez)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 6) = "Colore" Then
                AreaGraf.FillRectangle(SbrushMarmo, xSez, ySez, LSez, HSez)
            End If
            AreaGraf.DrawRectangle(penna1, xSez, ySez, LSez, HSez)
        End If

        'DISEGNO DEL CLS RIEMPIMENTO TRE MANI
        xSez = xPic + 0.05 * Ldis : ySez = yPic + 0.5 * Hdis : LSez = 0.9 * Ldis : HSez = hStaffe * ModFENRATRA.ScalaDis
        Select Case My.Settings.FrmDisplay_CampituraClsRiemp
            Case "Immagine" : AreaGraf.FillRectangle(CT, xSez, ySez, LSez, HSez)
            Case "Colore" : AreaGraf.FillRectangle(SbrushCLS, xSez, ySez, LSez, HSez)
        End Select
        AreaGraf.DrawRectangle(penna1, xSez, ySez, LSez, HSez)

        'DISEGNO DELLE ARMATURE
        LSez = DiamFerro * ModFENRATRA.ScalaDis

        ' The full-slab case spreads bars over the whole width, while the other case draws blocks
        ' and puts bars only in the ribs between them.
        If SolettaPiena Then
            'DISEGNO DELLE ARMATURE PER TUTTA LA SOLETTA
            'Calcolo e disegno allineamento Sup
            Ns = DetermNferri_daStringa(strAsSup)
            'se i ferri corretti sono quelli inf. forzo
            If ArmForchettoni And AsInf > AsSup Then
                ' With ArmForchettoni, the top row takes its count from strAsInf when AsInf is the
                ' larger area.
                Ns = DetermNferri_daStringa(strAsInf)
            End If

            ' The top row sits one cover depth below the top face.
            ySez = yPic + 0.5 * Hdis + yRiempCLS * ModFENRATRA.ScalaDis
            If Ns > 0 Then
                ' Pitch for the full-width rows, with Ns > 0 guarding the division; for example
                ' Ldis 600, ScalaDis 400, Ns 5 and LSez 6.4 give 2160/5/6.4 = 67.5 px.
                Lavets = 0.9 * Ldis * ModFENRATRA.ScalaDis / 100 / Ns / LSez
                xSez = xPic + 0.05 * Ldis + 0.5 * Lavets
                ' The first circle is half a pitch in and the bound is inclusive; with the example
                ' above, x runs 33.75, 101.25 … 506.25 past the left edge, so 8 circles are drawn.
                For xDR = xSez To xPic + 0.95 * Ldis Step Lavets
                    ' xDR and ySez are the circle's top-left corner, and LSez is both its width
                    ' and its height.
                    AreaGraf.FillEllipse(Brushes.Blue, xDR, ySez, LSez, LSez)
                    AreaGraf.DrawEllipse(penna1, xDR, ySez, LSez, LSez)
                Next
            End If

            'Calcolo e disegno allineamento Inf
            Ns = DetermNferri_daStringa(strAsInf)
            'se i ferri corretti sono quelli sup. forzo
            If ArmForchettoni And AsInf < AsSup Then
                ' Mirror of the top-row rule: with ArmForchettoni, the bottom row uses strAsSup
                ' when AsSup is the larger area.
                Ns = DetermNferri_daStringa(strAsSup)
            End If

            ' Subtracting the cover and one bar diameter puts each circle's lower edge one cover
            ' depth above the bottom face.
            ySez = yPic + 0.5 * Hdis + hStaffe * ModFENRATRA.ScalaDis - yRiempCLS * ModFENRATRA.ScalaDis - LSez
            If Ns > 0 Then
                Lavets = 0.9 * Ldis * ModFENRATRA.ScalaDis / 100 / Ns / LSez
                xSez = xPic + 0.05 * Ldis + 0.5 * Lavets
                For xDR = xSez To xPic + 0.95 * Ldis Step Lavets
                    AreaGraf.FillEllipse(Brushes.Blue, xDR, ySez, LSez, LSez)
                    AreaGraf.DrawEllipse(penna1, xDR, ySez, LSez, LSez)
                Next
            End If

            'DISEGNO DELL'ARMATURA MINIMA TRASV. (SLU)
            PntA.X = xPic + 0.05 * Ldis : PntA.Y = ySez + LSez
            PntB.X = xPic + 0.95 * Ldis : PntB.Y = PntA.Y

            ' A blue line as thick as the transverse bar, drawn along the lower edge of the bottom
            ' row; the pen is disposed at once because puntini is created again below.
            puntini = New Pen(Color.Blue, DiamStaffa * ModFENRATRA.ScalaDis)
            AreaGraf.DrawLine(puntini, PntA, PntB)
            puntini.Dispose()

        Else
            'DISEGNO DELLE TAVELLINE D'ALLEGGERIMENTO
            HSez = hriemp * ModFENRATRA.ScalaDis
            ' xDR marks rib centres, starting half the leftover width in; with Ldis 600, LN 200
            ' and Ntav 2 it starts at 30 + 0.5·(540 − 400) = 100 and runs 100, 300, 500, 700
            ' (bound 770).
            For xDR = 0.05 * Ldis + 0.5 * (0.9 * Ldis - Ntav * LN) To 0.95 * Ldis + LN Step LN
                ' Each block spans from half a rib past the previous centre to half a rib before
                ' this one, so consecutive blocks leave a gap of bTrav around each centre.
                PntA.X = xPic + xDR - LN + 0.5 * (bTrav / 100) * ModFENRATRA.ScalaDis : PntB.X = xPic + xDR - 0.5 * (bTrav / 100) * ModFENRATRA.ScalaDis
                ' The first and last blocks are clipped to the 5%–95% edges; at xDR = 100, PntA =
                ' 100 − 200 + bt/2 is raised to 30.
                If PntA.X < xPic + 0.05 * Ldis Then PntA.X = xPic + 0.05 * Ldis
                If PntB.X > xPic + 0.95 * Ldis Then PntB.X = xPic + 0.95 * Ldis
                ' Blocks are bottom-aligned: their top is hStaffe − hriemp below the top face, and
                ' they extend hriemp down to the bottom face.
                ySez = 0.5 * Hdis + (hStaffe - hriemp) * ModFENRATRA.ScalaDis
                Select Case My.Settings.FrmDisplay_CampituraTavelloni
                    ' Unlike the band, blocks get white paint when no fill setting matches.
                    Case "Immagine" : AreaGraf.FillRectangle(BT, PntA.X, yPic + ySez, PntB.X - PntA.X, HSez)
                    Case "Colore" : AreaGraf.FillRectangle(SbrushTavell, PntA.X, yPic + ySez, PntB.X - PntA.X, HSez)
                    Case Else : AreaGraf.FillRectangle(Wbrush, PntA.X, yPic + ySez, PntB.X - PntA.X, HSez)
                End Select

                ' A block clipped to the right edge has its PntB.X exactly at 95%, and testing
                ' against 94.9% skips it, because no rib follows it.
                If PntB.X < xPic + 0.949 * Ldis Then
                    'DISEGNO DELLE ARMATURE PER IL CENTRINO
                    'Calcolo e disegno allineamento Sup
                    Ns = DetermNferri_daStringa(strAsSup)
                    'se i ferri corretti sono quelli inf. forzo
                    If ArmForchettoni And AsInf > AsSup Then
                        Ns = DetermNferri_daStringa(strAsInf)
                    End If

                    ySez = yPic + 0.5 * Hdis + yRiempCLS * ModFENRATRA.ScalaDis
                    If Ns > 0 Then
                        ' Bars are spread evenly over the rib with equal gaps at both sides; for
                        ' example bTrav 12 cm at ScalaDis 400 gives 48 px, and with Ns 2 and LSez
                        ' 6.4 the gap is (48 − 12.8)/3 ≈ 11.73.
                        Lavets = ((bTrav / 100 * ModFENRATRA.ScalaDis - Ns * LSez) / (Ns + 1))
                        xSez = PntB.X + Lavets
                        ' Starting at PntB.X + 11.73 with a step of 18.13, the bound 48 − 11.73 =
                        ' 36.27 keeps exactly the 2 circles at 11.73 and 29.87.
                        For xDR2 = xSez To PntB.X + bTrav / 100 * ModFENRATRA.ScalaDis - Lavets Step LSez + Lavets
                            AreaGraf.FillEllipse(Brushes.Blue, xDR2, ySez, LSez, LSez)
                            AreaGraf.DrawEllipse(penna1, xDR2, ySez, LSez, LSez)
                        Next

                    End If

                    'Calcolo e disegno allineamento Inf
                    Ns = DetermNferri_daStringa(strAsInf)
                    'se i ferri corretti sono quelli sup. forzo
                    If ArmForchettoni And AsInf < AsSup Then
                        Ns = DetermNferri_daStringa(strAsSup)
                    End If

                    ' The bottom row in the rib uses the same depth rule as the full-slab bottom
                    ' row.
                    ySez = yPic + 0.5 * Hdis + hStaffe * ModFENRATRA.ScalaDis - yRiempCLS * ModFENRATRA.ScalaDis - LSez
                    If Ns > 0 Then
                        Lavets = ((bTrav / 100 * ModFENRATRA.ScalaDis - Ns * LSez) / (Ns + 1))
                        xSez = PntB.X + Lavets
                        For xDR2 = xSez To PntB.X + bTrav / 100 * ModFENRATRA.ScalaDis - Lavets Step LSez + Lavets
                            AreaGraf.FillEllipse(Brushes.Blue, xDR2, ySez, LSez, LSez)
                            AreaGraf.DrawEllipse(penna1, xDR2, ySez, LSez, LSez)
                        Next

                    End If
                End If

            Next

        End If

        'DISEGNO DELL'ARMATURA MINIMA TRASV. (SLE)
        PntA.X = xPic + 0.05 * Ldis : PntA.Y = yPic + 0.5 * Hdis + yRiempCLS * ModFENRATRA.ScalaDis - 0.5 * DiamStaffa * ModFENRATRA.ScalaDis
        ' The top transverse line lies at cover depth below the top face, centred there by
        ' subtracting half the pen width; the thick pen stays in use until the dimension stage
        ' replaces it.
        PntB.X = xPic + 0.95 * Ldis : PntB.Y = PntA.Y

        puntini = New Pen(Color.Blue, DiamStaffa * ModFENRATRA.ScalaDis)
        AreaGraf.DrawLine(puntini, PntA, PntB)

        'DISEGNO DELLE QUOTE
        If My.Settings.FrmDisplay_DisQuote Then
            ' The dimension rows hang below the bottom face, using ySez relative to yPic.
            ySez = 0.5 * Hdis + hStaffe * ModFENRATRA.ScalaDis
            ' The old thick pen is disposed before being replaced by a 1 px line.
            puntini.Dispose() : puntini = New Pen(Color.Blue, 1)
            Fnt = New Font("Arial", 8)

            If SolettaPiena Then
                'quota INTERASSE
                stringa = "i = 1,00 m."
                ' Lavets is recomputed from the bottom row's Ns; if that is 0, the pitch left from
                ' the bar drawing stays in place.
                If Ns > 0 Then
                    Lavets = 0.9 * Ldis * ModFENRATRA.ScalaDis / 100 / Ns / LSez
                End If
                ' Places a 1 m span starting at 0.05·Ldis + 0.5·Ns·Lavets − 0.5·ScalaDis; the
                ' earlier example gives 30 + 168.75 − 200 = −1.25.
                xDR = 0.05 * Ldis + 0.5 * Ns * Lavets - 0.5 * ModFENRATRA.ScalaDis

                ' Each dimension follows one pattern: a line extended 10 px past both ends, a
                ' centred label, then a 10 px tick at each end crossed by a short slash.
                PntA.X = xPic + xDR - 10 : PntA.Y = yPic + ySez + 0.2 * Hdis
                PntB.X = PntA.X + 1 * ModFENRATRA.ScalaDis + 20 : PntB.Y = PntA.Y
                AreaGraf.DrawLine(puntini, PntA, PntB)
                ' Text width is estimated at 5 px per character, so the white box 5·len + 10 px
                ' wide covers the label with a 5 px margin.
                PntA.X = 0.5 * (PntB.X + PntA.X) - 5 / 2 * Len(stringa) : PntA.Y = PntA.Y + -8
                AreaGraf.FillRectangle(Brushes.White, PntA.X, PntA.Y, 5 * Len(stringa) + 10, 18)
                PntA.X = PntA.X + 5
                AreaGraf.DrawString(stringa, Fnt, Brushes.Blue, PntA)
                PntA.X = xPic + xDR : PntA.Y = yPic + ySez + 0.2 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                ' The slash runs from 3 px right and 2 px down of the tick's top to 3 px left and
                ' 2 px up of its bottom.
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)
                PntA.X = PntA.X + 1 * ModFENRATRA.ScalaDis : PntA.Y = yPic + ySez + 0.2 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)
            Else
                'quota bTrav
                stringa = "bt = " & Format(bTrav, "0.00") & "cm."
                ' The same rib-centre start as the block loop, so these dimensions mark the first
                ' rib.
                xDR = 0.05 * Ldis + 0.5 * (0.9 * Ldis - Ntav * LN)

                ' The rib width is dimensioned at 0.1·Hdis below the bottom face, from its left
                ' edge to its right edge.
                PntA.X = xPic + xDR - 0.5 * (bTrav / 100) * ModFENRATRA.ScalaDis - 10 : PntA.Y = yPic + ySez + 0.1 * Hdis
                PntB.X = PntA.X + (bTrav / 100) * ModFENRATRA.ScalaDis + 20 : PntB.Y = PntA.Y
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = 0.5 * (PntB.X + PntA.X) - 5 / 2 * Len(stringa) : PntA.Y = PntA.Y + -20
                If bTrav <= 0 Then AreaGraf.FillRectangle(Brushes.White, PntA.X, PntA.Y, 5 * Len(stringa) + 10, 18)
                PntA.X = PntA.X + 5
                AreaGraf.DrawString(stringa, Fnt, Brushes.Blue, PntA)
                PntA.X = xPic + xDR - 0.5 * (bTrav / 100) * ModFENRATRA.ScalaDis : PntA.Y = yPic + ySez + 0.1 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)
                ' PntA.X already carries +3 from the slash, so adding bt − 3 lands the second tick
                ' exactly on the rib's right edge.
                PntA.X = PntA.X + ((bTrav / 100) * ModFENRATRA.ScalaDis - 3) : PntA.Y = yPic + ySez + 0.1 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)

                'quota bPign
                stringa = "bp = " & Format(bPign, "0.00") & "cm."
                ' The block width is dimensioned from the first rib's right edge, on the same row
                ' as bt.
                PntA.X = xPic + xDR + 0.5 * (bTrav / 100) * ModFENRATRA.ScalaDis - 10 : PntA.Y = yPic + ySez + 0.1 * Hdis
                PntB.X = PntA.X + ((bPign / 100) * ModFENRATRA.ScalaDis) + 20 : PntB.Y = PntA.Y
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = 0.5 * (PntB.X + PntA.X) - 5 / 2 * Len(stringa) : PntA.Y = PntA.Y + -8
                ' A yellow label background flags a zero value.
                If bPign <> 0 Then
                    AreaGraf.FillRectangle(Brushes.White, PntA.X, PntA.Y, 5 * Len(stringa) + 10, 18)
                Else
                    AreaGraf.FillRectangle(Brushes.Yellow, PntA.X, PntA.Y, 5 * Len(stringa) + 10, 18)
                End If
                PntA.X = PntA.X + 5
                AreaGraf.DrawString(stringa, Fnt, Brushes.Blue, PntA)
                PntA.X = xPic + xDR + 0.5 * (bTrav / 100) * ModFENRATRA.ScalaDis : PntA.Y = yPic + ySez + 0.1 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)
                PntA.X = PntA.X + ((bPign / 100) * ModFENRATRA.ScalaDis - 3) : PntA.Y = yPic + ySez + 0.1 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)

                'quota INTERASSE
                stringa = "i = " & Format(interTrav, "0") & "cm."
                ' The spacing dimension sits one row lower, at 0.2·Hdis, from the first rib centre
                ' across LN pixels; when interTrav is 0, LN still uses the 0.6 m default while the
                ' label shows 0.
                PntA.X = xPic + xDR - 10 : PntA.Y = yPic + ySez + 0.2 * Hdis
                PntB.X = PntA.X + LN + 20 : PntB.Y = PntA.Y
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = 0.5 * (PntB.X + PntA.X) - 5 / 2 * Len(stringa) : PntA.Y = PntA.Y + -8
                If interTrav <> 0 Then
                    AreaGraf.FillRectangle(Brushes.White, PntA.X, PntA.Y, 5 * Len(stringa) + 10, 18)
                Else
                    AreaGraf.FillRectangle(Brushes.Yellow, PntA.X, PntA.Y, 5 * Len(stringa) + 10, 18)
                End If
                PntA.X = PntA.X + 5
                AreaGraf.DrawString(stringa, Fnt, Brushes.Blue, PntA)
                PntA.X = xPic + xDR : PntA.Y = yPic + ySez + 0.2 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)
                PntA.X = PntA.X + LN : PntA.Y = yPic + ySez + 0.2 * Hdis - 5 : PntB.X = PntA.X : PntB.Y = PntA.Y + 10
                AreaGraf.DrawLine(puntini, PntA, PntB)
                PntA.X = PntA.X + 3 : PntA.Y = PntA.Y + 2 : PntB.X = PntB.X + -3 : PntB.Y = PntB.Y + -2
                AreaGraf.DrawLine(pennaS, PntA, PntB)

            End If

        End If

        If My.Settings.FrmDisplay_Legenda Then
            'DISEGNO DELLE LEGENDE
            puntini.Dispose() : puntini = New Pen(Color.Blue, 1)
            ' Fnt is still Nothing here when dimensions are off, hence the check.
            If Fnt IsNot Nothing Then Fnt.Dispose()
            Fnt = New Font("Arial", 12, FontStyle.Bold)
            PntA.X = xPic + 0.4 * Ldis : PntA.Y = yPic + 0.15 * Hdis
            stringa = "SEZIONE Y"
            AreaGraf.DrawString(stringa, Fnt, Brushes.Black, PntA)

            'Disegno delle leggende sugli allineamenti
            'Allineamento Sup
            xDR = 0.05 * Ldis + 0.5 * (0.9 * Ldis - Ntav * LN) + LN
            ' The top-bar leader starts at the centre of the top row, on the second rib centre
            ' (xDR + LN).
            ySez = 0.5 * Hdis + yRiempCLS * ModFENRATRA.ScalaDis + 0.5 * DiamFerro * ModFENRATRA.ScalaDis
            PntA.X = xPic + xDR : PntA.Y = yPic + ySez
            ' The leader climbs 0.1·Hdis plus the marble thickness, so it clears any marble layer
            ' before its 100 px shelf; the label sits 13 px above the shelf.
            PntB.X = PntA.X + 0.1 * Hdis : PntB.Y = PntA.Y - ARoriz * ModFENRATRA.ScalaDis - 0.1 * Hdis
            AreaGraf.DrawLine(puntini, PntA, PntB)

            PntA.X = PntB.X : PntA.Y = PntB.Y
            PntB.X = PntA.X + 100 : PntB.Y = PntA.Y
            AreaGraf.DrawLine(puntini, PntA, PntB)
            Fnt.Dispose() : Fnt = New Font("Arial", 8)
            PntA.Y = PntA.Y + -13
            ' An empty steel string shows "??" on a 60×12 yellow box.
            If strAsSup = "" Then
                stringa = "As = ??"
                AreaGraf.FillRectangle(Brushes.Yellow, PntA.X, PntA.Y, 60, 12)
            Else
                ' With ArmForchettoni, the label shows the string with the larger area, and ties
                ' go to strAsInf; the suffix is per metre for a full slab, or per spacing in cm
                ' otherwise.
                If ArmForchettoni Then
                    If AsSup > AsInf Then
                        If SolettaPiena Then
                            stringa = "As = " & Replace(strAsSup, "f", "ø") & " /ml."
                        Else
                            stringa = "As = " & Replace(strAsSup, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                        End If
                    Else
                        If SolettaPiena Then
                            stringa = "As = " & Replace(strAsInf, "f", "ø") & " /ml."
                        Else
                            stringa = "As = " & Replace(strAsInf, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                        End If
                    End If
                Else
                    If SolettaPiena Then
                        stringa = "As = " & Replace(strAsSup, "f", "ø") & " /ml."
                    Else
                        stringa = "As = " & Replace(strAsSup, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                    End If
                End If
            End If
            AreaGraf.DrawString(stringa, Fnt, Brushes.Blue, PntA)

            'Disegno delle leggende sugli allineamenti
            'Allineamento Inf
            PntA.X = PntB.X : PntA.Y = yPic + 0.5 * Hdis + yRiempCLS * ModFENRATRA.ScalaDis - 0.5 * DiamStaffa * ModFENRATRA.ScalaDis
            ' The stirrup leader starts at the end of the previous shelf, at the depth of the top
            ' transverse line, and rises to the top leader's height.
            PntB.X = PntA.X + 0.1 * Hdis : PntB.Y = yPic + ySez - ARoriz * ModFENRATRA.ScalaDis - 0.1 * Hdis
            AreaGraf.DrawLine(puntini, PntA, PntB)

            PntA.X = PntB.X : PntA.Y = PntB.Y
            PntB.X = PntA.X + 100 : PntB.Y = PntA.Y
            AreaGraf.DrawLine(puntini, PntA, PntB)
            Fnt.Dispose() : Fnt = New Font("Arial", 8)
            PntA.Y = PntA.Y + -13
            ' Dstaffe is shown in mm and Pstaffe divided by 10; for example Pstaffe 200 gives
            ' "20cm".
            stringa = "Rip. 1" & "ø" & FormatNumber(Dstaffe, "0") & " / " & FormatNumber(Pstaffe / 10, "0") & "cm."
            AreaGraf.DrawString(stringa, Fnt, Brushes.Blue, PntA)

            xDR = 0.05 * Ldis + 0.5 * (0.9 * Ldis - Ntav * LN) + LN

            ' The bottom leader starts at the centre of the bottom bar row, on the same rib, and
            ' descends by the same amount the top leader rose.
            ySez = 0.5 * Hdis + hStaffe * ModFENRATRA.ScalaDis - yRiempCLS * ModFENRATRA.ScalaDis - 0.5 * DiamFerro * ModFENRATRA.ScalaDis
            PntA.X = xPic + xDR : PntA.Y = yPic + ySez
            PntB.X = PntA.X + 0.1 * Hdis : PntB.Y = PntA.Y + ARoriz * ModFENRATRA.ScalaDis + 0.1 * Hdis
            AreaGraf.DrawLine(puntini, PntA, PntB)

            PntA.X = PntB.X : PntA.Y = PntB.Y
            PntB.X = PntA.X + 100 : PntB.Y = PntA.Y
            AreaGraf.DrawLine(puntini, PntA, PntB)
            Fnt.Dispose() : Fnt = New Font("Arial", 8)
            PntA.Y = PntA.Y + -13
            If strAsInf = "" Then
                stringa = "A's = ??"
                AreaGraf.FillRectangle(Brushes.Yellow, PntA.X, PntA.Y, 60, 12)
            Else
                ' With ArmForchettoni, the larger area is chosen here too; without it, the bottom
                ' label uses strAsInf.
                If ArmForchettoni Then
                    If AsSup > AsInf Then
                        If SolettaPiena Then
                            stringa = "A's = " & Replace(strAsSup, "f", "ø") & " /ml."
                        Else
                            stringa = "A's = " & Replace(strAsSup, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                        End If
                    Else
                        If SolettaPiena Then
                            stringa = "A's = " & Replace(strAsInf, "f", "ø") & " /ml."
                        Else
                            stringa = "A's = " & Replace(strAsInf, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                        End If
                    End If
                Else
                    If SolettaPiena Then
                        stringa = "A's = " & Replace(strAsInf, "f", "ø") & " /ml."
                    Else
                        stringa = "A's = " & Replace(strAsInf, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                    End If
                End If
            End If
            AreaGraf.DrawString(stringa, Fnt, Brushes.Blue, PntA)

        End If

        ' puntini is always assigned by this point, while Fnt may not be; everything created above
        ' is released here.
        BT.Dispose() : CT.Dispose() : MT.Dispose()
        SbrushTavell.Dispose() : SbrushCLS.Dispose() : SbrushMarmo.Dispose() : Wbrush.Dispose()
        penna1.Dispose() : penna3.Dispose() : pennaS.Dispose() : puntini.Dispose()
        If Fnt IsNot Nothing Then Fnt.Dispose()

    End Sub
End Class
