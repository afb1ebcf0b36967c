' Draws a scaled cross-section of a cantilevered balcony onto a supplied Graphics: the masonry
' wall, the reinforced curb with its bars and stirrup, the steel profile with optional hollow
' tiles and concrete infill, an anchor bar, a marble cover, a length dimension and a legend.
' DisegnaSezioneXX reads the profile sizes from form-level fields (Bprof, Hprof, Lprof, spesAli,
' hTav, presTav, SiglaProf) and the display options from My.Settings, and clamps them to drawable
' ranges. It then derives a pixel-per-metre scale, stored in the class member ScalaDis, and places
' every shape relative to (xPic, yPic) inside an Ldis by Hdis box, with the profile's mid-height
' fixed at 40% of Hdis. Where a shape is both filled and outlined, the fill is painted first so
' the border stays visible, and every pen, brush and font created in the call is disposed before
' it returns.
Imports System.Drawing.Drawing2D

Partial Public Class FrmBalcAcc
    Inherits Form

#Region " Dichiarazione variabili globali"

#End Region

    'DISEGNO DELLA SEZIONE  ****************************************************************************************

#Region "Disegna la sezione X del balcone/Aggetto"


    ''*********************************************************************************
    ''* Procedura per disegnare la sezione X del Balcone/Aggetto                      *
    ''*********************************************************************************
    Public Sub DisegnaSezioneXX(auxPic As PictureBox, xPic As Single, yPic As Single, Ldis As Single, Hdis As Single, AreaGraf As Graphics)

        Dim auxLarghPic, auxAltezPic As Single
        ' These caps bound the curb strip and the profile depth used for scaling, so an oversized
        ' profile cannot shrink the whole drawing.
        Dim cordMaxB As Double = 0.15   'larghezza massima cordolo (m)
        Dim cordMaxH As Double = 0.2    'Altezza massima cordolo (m)

        Dim maxLprof As Double = 1.5    'sbalzo massimo (m)
        Dim auxB, auxH, baseCord, altCord, auxLprof, auxBarra, auxSpessMarmo As Single
        Dim auxSpesAli, auxSpesAnima, auxHTav, auxL As Single
        Dim xDis, yDis, dltaXDis, dltaYDis As Single
        Dim pDis As Drawing.Pen = New Drawing.Pen(Color.Black, 1)
        Dim pDisCord As Drawing.Pen = New Drawing.Pen(Color.Black, 3)
        Dim pDisQ As Drawing.Pen = New Drawing.Pen(Color.Blue, 2)
        Dim pDisBarra As Drawing.Pen
        Dim fontDis As Drawing.Font
        Dim testo As String

        'Condizioni per riempimento sezione con immagine / colore 
        Dim auxImageCordolo As TextureBrush
        Dim auxImageMuratura As TextureBrush
        Dim auxImageTrave As TextureBrush
        Dim auxImageTavelloni As TextureBrush
        Dim auxImageClsRiemp As TextureBrush
        Dim auxImageMarmo As TextureBrush

        ' Each texture brush comes from its configured image file under DirFileProg when that file
        ' exists, and otherwise from the picture box's current image, so every "Immagine" fill
        ' below always has a brush to paint with.
        If IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo) Then
            Using imgCordolo As Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo)
                auxImageCordolo = New TextureBrush(imgCordolo)
            End Using
        Else
            auxImageCordolo = New TextureBrush(auxPic.Image)
        End If
        If IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura) Then
            Using imgMuratura As Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura)
                auxImageMuratura = New TextureBrush(imgMuratura)
            End Using
        Else
            auxImageMuratura = New TextureBrush(auxPic.Image)
        End If
        If IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTrave) Then
            Using imgTrave As Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineTrave)
                auxImageTrave = New TextureBrush(imgTrave)
            End Using
        Else
            auxImageTrave = New TextureBrush(auxPic.Image)
        End If
        If IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni) Then
            Using imgTavelloni As Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)
                auxImageTavelloni = New TextureBrush(imgTavelloni)
            End Using
        Else
            auxImageTavelloni = New TextureBrush(auxPic.Image)
        End If
        If IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp) Then
            Using imgClsRiemp As Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
                auxImageClsRiemp = New TextureBrush(imgClsRiemp)
            End Using
        Else
            auxImageClsRiemp = New TextureBrush(auxPic.Image)
        End If
        If IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo) Then
            Using imgMarmo As Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo)
                auxImageMarmo = New TextureBrush(imgMarmo)
            End Using
        Else
            auxImageMarmo = New TextureBrush(auxPic.Image)
        End If

        ' Solid brushes for the "Colore" fill mode, one per element, in the colours chosen in the
        ' settings.
        Dim AuxBrushC As New SolidBrush(My.Settings.FrmDisplay_ColoreCordolo)
        Dim AuxBrushM As New SolidBrush(My.Settings.FrmDisplay_ColoreMuratura)
        Dim AuxBrushT As New SolidBrush(My.Settings.FrmDisplay_ColoreTrave)
        Dim AuxBrushTav As New SolidBrush(My.Settings.FrmDisplay_ColoreTavelloni)
        Dim AuxBrushCRiemp As New SolidBrush(My.Settings.FrmDisplay_ColoreClsRiemp)
        Dim AuxBrushMarmo As New SolidBrush(My.Settings.FrmDisplay_ColoreMarmo)

        '==================
        ' ADIMENSIONAMENTO
        '==================
        auxLarghPic = auxPic.Width
        auxAltezPic = auxPic.Height
        ' Ldis and Hdis are passed by value, so shrinking them to the picture size affects only
        ' this drawing, never the caller.
        If Ldis > auxLarghPic Then Ldis = auxLarghPic
        If Hdis > auxAltezPic Then Hdis = auxAltezPic
        'dimensioni profilo (m) che verranno poi convertite in cm:
        auxB = Bprof / 1000
        ' Bprof, Hprof, spesAnima and spesAli arrive in mm and are divided by 1000 to get metres;
        ' Lprof is used directly as metres.
        auxH = Hprof / 1000
        If auxB > cordMaxB Then
        End If
        ' The drawn depth is kept within (0, 0.20] m, so an empty or zero height still draws a 5
        ' cm profile.
        If auxH > cordMaxH Then auxH = cordMaxH
        If auxH <= 0 Then auxH = 0.05
        ' The overhang is checked for <= 0 before the upper cap, so a missing length draws as 1 m
        ' and anything beyond 1.5 m draws as 1.5 m.
        auxLprof = Lprof
        If auxLprof <= 0 Then auxLprof = 1
        If auxLprof > maxLprof Then auxLprof = maxLprof

        auxSpesAnima = spesAnima / 1000    'spessore trave (m)
        auxSpesAli = spesAli / 1000        'spessore ali (m) fra interni e parte tavelloni
        ' hTav is in cm, so it is divided by 100.
        auxHTav = hTav / 100               'spessore tavelloni (m)
        'decurtazione cls dovuto alla formazione interno tralicci/tavelloni
        Dim decurt = auxH - auxSpesAli - auxHTav
        If decurt < 0 Then decurt = 0


        'dimensioni cordolo:
        baseCord = My.Settings.FrmDisplay_BaseCordolo
        ' Zero or negative curb settings fall back to a 0.30 m by 0.50 m curb.
        If baseCord <= 0 Then baseCord = 0.3
        altCord = My.Settings.FrmDisplay_AltezzaCordolo
        If altCord <= 0 Then altCord = 0.5
        ' The bar diameter setting is in mm, kept within (0, 30] with a default of 8, then turned
        ' into metres for scaling.
        auxBarra = My.Settings.FrmDisplay_FBarraAncoraggio
        If auxBarra > 30 Then auxBarra = 30 'se barra maggiore di 30mm pone max 30mm
        If auxBarra <= 0 Then auxBarra = 8
        auxBarra = auxBarra / 1000 'diametro barra in m
        auxL = My.Settings.FrmDisplay_LBarraAncoraggio

        'SCALA DEL DISEGNO:
        ScalaDis = 0.9 * Ldis / (baseCord + maxLprof)
        If ScalaDis > Hdis / cordMaxH Then
            ScalaDis = Hdis / cordMaxH
        End If
        If ScalaDis > 0.5 * Hdis / altCord Then
            ScalaDis = 0.5 * Hdis / altCord
        End If

        'coordinate in pixel del disegno:
        ' assunto: disegno posto alla quota del 100% della larghezza, in "alto" e al 5% della larghezza da sx
        xDis = xPic + 0.05 * Ldis - 0.5
        ' The dashed frame surrounds the wall and curb strip, which runs from 5% to 95% of Hdis;
        ' the half-pixel shift and the extra pixel keep it just outside the filled area.
        yDis = yPic + 0.05 * Hdis - 0.5
        dltaXDis = baseCord * ScalaDis + 1
        dltaYDis = 0.9 * Hdis + 1
        pDis.DashStyle = DashStyle.Dash
        AreaGraf.DrawRectangle(pDis, xDis, yDis, dltaXDis, dltaYDis)    'rettangolo tratteggiato che delimita l'area di disegno

        pDis.DashStyle = DashStyle.Solid
        Dim pIn, pFin As PointF
        'Disegna il modello della sezione:
        pIn.X = xPic + 0.05 * Ldis + (baseCord * ScalaDis)
        ' The thick vertical line marks the wall face at the right edge of the curb strip, from 5%
        ' to 95% of the height; pIn and pFin also feed the wall fills below.
        pIn.Y = yPic + 0.05 * Hdis
        pFin.X = pIn.X
        pFin.Y = yPic + 0.95 * Hdis
        AreaGraf.DrawLine(pDisCord, pIn, pFin) 'linea vert che staglia sinistra della muratura


        'MURATURA
        If My.Settings.FrmDisplay_Muratura = True Then
            'alla larghezza del cordolo, viene fatto un cumulo della muratura per ottener un effetto pastone tridim
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 8) = "Immagine" Then

                ' The wall is filled in two parts, above and below the curb, so the curb rectangle
                ' drawn later sits in a gap. The upper part ends at the curb top, which lies two
                ' bar diameters above the profile top.
                xDis = xPic + 0.05 * Ldis
                yDis = pIn.Y
                dltaXDis = 0.99 * baseCord * ScalaDis
                dltaYDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis - 2 * auxBarra * ScalaDis - yDis
                AreaGraf.FillRectangle(auxImageMuratura, xDis, yDis, dltaXDis, dltaYDis)
                ' The lower part starts one curb height below the upper part's end, which is the
                ' curb bottom, and runs down to the 95% line.
                yDis = pIn.Y + dltaYDis + altCord * ScalaDis
                dltaYDis = pFin.Y - yDis
                AreaGraf.FillRectangle(auxImageMuratura, xDis, yDis, dltaXDis, dltaYDis)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 6) = "Colore" Then
                xDis = xPic + 0.05 * Ldis
                yDis = pIn.Y
                dltaXDis = 0.99 * baseCord * ScalaDis
                dltaYDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis - 2 * auxBarra * ScalaDis - yDis
                AreaGraf.FillRectangle(AuxBrushM, xDis, yDis, dltaXDis, dltaYDis)
                yDis = pIn.Y + dltaYDis + altCord * ScalaDis
                dltaYDis = pFin.Y - yDis
                AreaGraf.FillRectangle(AuxBrushM, xDis, yDis, dltaXDis, dltaYDis)
            End If
            ' In "Incastro" mode the wall face is hatched with short slanted ticks instead of
            ' filled. Each tick runs from the face, at a fixed X, down-left by 1/30 of the strip
            ' height and 2.5% of Ldis.
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 8) = "Incastro" Then
                'aggiunge sagoma link muratura
                pIn.X = xPic + 0.05 * Ldis + (baseCord * ScalaDis)
                pIn.Y = yPic + 0.05 * Hdis
                pFin.X = pIn.X - (0.025 * Ldis)
                pFin.Y = yPic + 0.95 * Hdis
                ' The loop variable yDis only counts the steps; the tick position advances through
                ' pIn.Y and pFin.Y.
                dltaYDis = (pFin.Y - pIn.Y) / 30
                For yDis = yPic + 0.05 * Hdis To yPic + 0.95 * Hdis Step dltaYDis
                    pFin.Y = pIn.Y + dltaYDis
                    AreaGraf.DrawLine(pDis, pIn, pFin)
                    pIn.Y = pFin.Y
                Next
            End If
        End If 'muratura

        'CORDOLO/IMPALATURA
        If My.Settings.FrmDisplay_Cordolo = True Then
            ' The curb top is two bar diameters above the profile top, so the profile enters the
            ' curb below its upper bars.
            xDis = xPic + 0.05 * Ldis
            yDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis - 2 * auxBarra * ScalaDis
            dltaXDis = 0.99 * baseCord * ScalaDis
            dltaYDis = altCord * ScalaDis

            'sagoma cordolo, se prevista campitura immagine
            If Mid(My.Settings.FrmDisplay_CampituraCordolo, 1, 8) = "Immagine" Then
                AreaGraf.FillRectangle(auxImageCordolo, xDis, yDis, dltaXDis, dltaYDis)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraCordolo, 1, 6) = "Colore" Then
                AreaGraf.FillRectangle(AuxBrushC, xDis, yDis, dltaXDis, dltaYDis)
            End If
            AreaGraf.DrawRectangle(pDis, xDis, yDis, dltaXDis, dltaYDis)    'rect cordolo in sezione

            'inserisce barre cordolo.. 2 in alto e 2 in basso, per mantenere testata tra tavellone e cordolo
            dltaXDis = auxBarra * ScalaDis
            dltaYDis = dltaXDis
            xDis = xPic + 0.05 * Ldis + dltaXDis
            yDis = yDis + dltaYDis
            AreaGraf.FillEllipse(Brushes.Blue, xDis, yDis, dltaXDis, dltaYDis) 'barra in alto a sx
            AreaGraf.DrawEllipse(pDis, xDis, yDis, dltaXDis, dltaYDis) 'barra in alto a sx
            xDis = xPic + 0.05 * Ldis + (baseCord * ScalaDis) - 2 * dltaXDis
            AreaGraf.FillEllipse(Brushes.Blue, xDis, yDis, dltaXDis, dltaYDis) 'barra in alto a dx
            AreaGraf.DrawEllipse(pDis, xDis, yDis, dltaXDis, dltaYDis) 'barra in alto a dx

            ' The curb bottom is at profile top minus 2 diameters plus the curb height;
            ' subtracting 4 diameters places the lower bars one diameter above that bottom,
            ' mirroring the upper pair.
            xDis = xPic + 0.05 * Ldis + dltaXDis
            yDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis + altCord * ScalaDis - (4 * dltaYDis)
            AreaGraf.FillEllipse(Brushes.Blue, xDis, yDis, dltaXDis, dltaYDis) 'barra in basso a sx
            AreaGraf.DrawEllipse(pDis, xDis, yDis, dltaXDis, dltaYDis) 'barra in basso a sx
            xDis = xPic + 0.05 * Ldis + (baseCord * ScalaDis) - 2 * dltaXDis
            AreaGraf.FillEllipse(Brushes.Blue, xDis, yDis, dltaXDis, dltaYDis) 'barra in basso a dx
            AreaGraf.DrawEllipse(pDis, xDis, yDis, dltaXDis, dltaYDis) 'barra in basso a dx

            'trasla di bif in tutte la direz.. crea finestra di collegamento trave-cordolo-muratura
            pDisBarra = New Pen(Color.Blue, 0.3 * dltaXDis)
            xDis = xPic + 0.05 * Ldis + dltaXDis
            yDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis - 2 * auxBarra * ScalaDis + dltaYDis
            dltaXDis = baseCord * ScalaDis - 2 * dltaXDis
            dltaYDis = altCord * ScalaDis - 2 * dltaYDis
            AreaGraf.DrawRectangle(pDisBarra, xDis, yDis, dltaXDis, dltaYDis)   'staffa cordolo
            pDisBarra.Dispose()
        End If

        'TAVELLONI + CLS RIEMPIMENTO
        xDis = xPic + 0.05 * Ldis + 0.5 * baseCord * ScalaDis
        yDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis
        dltaXDis = (0.5 * baseCord + auxLprof) * ScalaDis
        dltaYDis = auxH * ScalaDis
        If Mid(My.Settings.FrmDisplay_CampituraTrave, 1, 8) = "Immagine" Then
            AreaGraf.FillRectangle(auxImageTrave, xDis, yDis, dltaXDis, dltaYDis)
        End If
        If Mid(My.Settings.FrmDisplay_CampituraTrave, 1, 6) = "Colore" Then
            AreaGraf.FillRectangle(AuxBrushT, xDis, yDis, dltaXDis, dltaYDis)
        End If

        If presTav Then 'calcola la sagoma solo se ci sono tavelloni
            ' The tiles start at the wall face and rest on the bottom flange: their top is the
            ' profile bottom minus the flange thickness minus the tile height. Here the fill mode
            ' must match "Immagine" or "Colore" exactly; any other value draws only an outline.
            xDis = xPic + 0.05 * Ldis + (baseCord * ScalaDis)
            yDis = yPic + 0.4 * Hdis + 0.5 * auxH * ScalaDis - auxSpesAli * ScalaDis - auxHTav * ScalaDis
            dltaXDis = auxLprof * ScalaDis
            dltaYDis = auxHTav * ScalaDis
            Select Case My.Settings.FrmDisplay_CampituraTavelloni
                Case "Immagine"
                    AreaGraf.FillRectangle(auxImageTavelloni, xDis, yDis, dltaXDis, dltaYDis)
                Case "Colore"
                    AreaGraf.FillRectangle(AuxBrushTav, xDis, yDis, dltaXDis, dltaYDis)
                Case Else
                    AreaGraf.DrawRectangle(pDis, xDis, yDis, dltaXDis, dltaYDis)
            End Select
            ' The concrete infill sits directly above the tiles with height decurt, so it reaches
            ' the profile top.
            yDis = yDis + -decurt * ScalaDis
            dltaYDis = decurt * ScalaDis
            Select Case My.Settings.FrmDisplay_CampituraClsRiemp
                Case "Immagine"
                    AreaGraf.FillRectangle(auxImageClsRiemp, xDis, yDis, dltaXDis, dltaYDis)
                Case "Colore"
                    AreaGraf.FillRectangle(AuxBrushCRiemp, xDis, yDis, dltaXDis, dltaYDis)
                Case Else
                    AreaGraf.DrawRectangle(pDis, xDis, yDis, dltaXDis, dltaYDis)
            End Select
        End If


        ' The profile outline is redrawn after the tile and infill fills so its border is not
        ' painted over.
        xDis = xPic + 0.05 * Ldis + 0.5 * baseCord * ScalaDis
        yDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis
        dltaXDis = (0.5 * baseCord + auxLprof) * ScalaDis
        dltaYDis = auxH * ScalaDis
        AreaGraf.DrawRectangle(pDis, xDis, yDis, dltaXDis, dltaYDis)

        ' For section names starting with "IP" or "HE", two horizontal lines mark the inner faces
        ' of the flanges, one spesAli below the top and one spesAli above the bottom.
        If (Mid(SiglaProf, 1, 2) = "IP" Or Mid(SiglaProf, 1, 2) = "HE") Then
            pIn.X = xPic + 0.05 * Ldis + 0.5 * baseCord * ScalaDis
            pIn.Y = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis + (auxSpesAli * ScalaDis)
            pFin.X = pIn.X + (0.5 * baseCord + auxLprof) * ScalaDis
            pFin.Y = pIn.Y
            AreaGraf.DrawLine(pDis, pIn, pFin)
            pIn.Y = pIn.Y + (auxH - (2 * auxSpesAli)) * ScalaDis
            pFin.Y = pIn.Y
            AreaGraf.DrawLine(pDis, pIn, pFin)
        End If


        If My.Settings.FrmDisplay_BarraAncoraggio = True Then 'traccia la bielletta in semplice
            ' The anchor length is kept between 5 cm and the full embedded-plus-overhang length of
            ' the profile, so the bar never runs past the profile tip.
            If auxL <= 0 Then auxL = 0.05
            If auxL >= 0.5 * baseCord + auxLprof Then auxL = 0.5 * baseCord + auxLprof
            ' The bar is drawn as a line half its scaled diameter wide. It starts at the curb's
            ' mid-width, half a diameter below the top flange line, runs auxL to the right, then
            ' bends down-left by 0.4 curb widths and half the curb height.
            pDisBarra = New Pen(Color.Blue, 0.5 * auxBarra * ScalaDis)
            pIn.X = xPic + 0.05 * Ldis + 0.5 * baseCord * ScalaDis
            pIn.Y = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis + (auxSpesAli * ScalaDis) + (0.5) * auxBarra * ScalaDis
            pFin.X = pIn.X + (auxL * ScalaDis)
            pFin.Y = pIn.Y
            AreaGraf.DrawLine(pDisBarra, pIn, pFin) 'pezzo orizzontale
            pFin.X = pIn.X - (0.4 * baseCord * ScalaDis)
            pFin.Y = pIn.Y + (0.5 * altCord * ScalaDis)
            AreaGraf.DrawLine(pDisBarra, pIn, pFin) 'pezzo piegato verso il basso
            pDisBarra.Dispose()
        End If


        If My.Settings.FrmDisplay_Marmo = True Then
            ' The marble thickness setting is in cm. The slab sits on the profile top, starting 5
            ' mm past the wall face and ending at the profile tip.
            auxSpessMarmo = My.Settings.FrmDisplay_SpessoreMarmo
            auxSpessMarmo = auxSpessMarmo / 100 'spessore (m) marmo
            xDis = xPic + 0.05 * Ldis + ((baseCord + 0.005) * ScalaDis)
            yDis = yPic + 0.4 * Hdis - 0.5 * auxH * ScalaDis - auxSpessMarmo * ScalaDis
            dltaXDis = (auxLprof - 0.005) * ScalaDis
            dltaYDis = auxSpessMarmo * ScalaDis
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 8) = "Immagine" Then
                AreaGraf.FillRectangle(auxImageMarmo, xDis, yDis, dltaXDis, dltaYDis)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 6) = "Colore" Then
                AreaGraf.FillRectangle(AuxBrushMarmo, xDis, yDis, dltaXDis, dltaYDis)
            End If
            AreaGraf.DrawRectangle(pDis, xDis, yDis, dltaXDis, dltaYDis)
        End If


        'indica la quota di interesse nel disegno della sezione X
        If My.Settings.FrmDisplay_DisQuote = True Then
            pDisBarra = New Pen(Color.Blue, 1)
            fontDis = New Drawing.Font("Arial", 9)
            ' The label shows the entered Lprof, while the dimension line uses the clamped
            ' auxLprof; for example Lprof 2.0 draws a 1.5 m line labelled "L = 2.00m.".
            testo = "L = " & Format(Lprof, "0.00") & "m."
            xDis = xPic + 0.05 * Ldis + (baseCord * ScalaDis)
            yDis = yPic + 0.85 * Hdis
            pIn.X = xDis
            pIn.Y = yDis
            pFin.X = xDis + (auxLprof * ScalaDis)
            pFin.Y = pIn.Y
            AreaGraf.DrawLine(pDisBarra, pIn, pFin)
            ' The dimension line at 85% of the height starts at the wall face with a slanted tick
            ' 0.02 m long in drawing units.
            pIn.X = xDis + (0.01 * ScalaDis)
            pIn.Y = yDis - (0.01 * ScalaDis)
            pFin.X = xDis - (0.01 * ScalaDis)
            pFin.Y = yDis + (0.01 * ScalaDis)
            AreaGraf.DrawLine(pDisQ, pIn, pFin)
            ' The end of the dimension line gets a vertical tick 0.04 m tall plus a slanted tick
            ' like the one at the start.
            pIn.X = xDis + (auxLprof * ScalaDis)
            pIn.Y = yDis - (0.02 * ScalaDis)
            pFin.X = xDis + (auxLprof * ScalaDis)
            pFin.Y = yDis + (0.02 * ScalaDis)
            AreaGraf.DrawLine(pDisBarra, pIn, pFin)
            pIn.X = xDis + (1.01 * auxLprof * ScalaDis)
            pIn.Y = yDis - (0.01 * ScalaDis)
            pFin.X = xDis + (0.99 * auxLprof * ScalaDis)
            pFin.Y = yDis + (0.01 * ScalaDis)
            AreaGraf.DrawLine(pDisQ, pIn, pFin)

            ' The label box is 80 by 18 px, centred on the dimension line by starting 40 px left
            ' of its midpoint; the text is then moved 12 px further right.
            dltaXDis = 40
            pIn.X = xDis + (0.5 * auxLprof * ScalaDis) - dltaXDis
            pIn.Y = yDis - (0.015 * ScalaDis)
            ' A zero length gets a yellow box to flag a missing value, even though the line is
            ' drawn at the 1 m fallback.
            If Lprof <> 0 Then
                AreaGraf.FillRectangle(Brushes.White, pIn.X, pIn.Y, 80, 18)    ' disegna rettangolo per etichetta L 
            Else
                AreaGraf.FillRectangle(Brushes.Yellow, pIn.X, pIn.Y, 80, 18)    ' disegna rettangolo per etichetta L 
            End If
            pIn.X = pIn.X + (0.3 * dltaXDis)
            AreaGraf.DrawString(testo, fontDis, Brushes.Blue, pIn)
            pDisBarra.Dispose()
            fontDis.Dispose()
        End If 'Indica quote
        If My.Settings.FrmDisplay_Legenda = True Then
            pDisBarra = New Pen(Color.Blue, 1)
            fontDis = New Drawing.Font("Arial", 12, FontStyle.Bold)
            ' The title is placed at 40% of the width and 5% of the height.
            pIn.X = xPic + 0.4 * Ldis
            pIn.Y = yPic + 0.05 * Hdis
            testo = "SEZIONE X"
            AreaGraf.DrawString(testo, fontDis, Brushes.Black, pIn)


            fontDis.Dispose()
            fontDis = New Drawing.Font("Arial", 8)
            ' The profile leader starts inside the profile near the wall, runs diagonally
            ' down-right by 0.4 curb widths, then 80 px horizontally, with its label 13 px above
            ' the horizontal segment.
            pIn.X = xPic + 0.05 * Ldis + 0.8 * baseCord * ScalaDis
            pIn.Y = yPic + 0.4 * Hdis + 0.3 * auxH * ScalaDis
            dltaXDis = 0.4 * baseCord * ScalaDis
            dltaYDis = dltaXDis
            pFin.X = pIn.X + dltaXDis
            pFin.Y = pIn.Y + dltaYDis
            AreaGraf.DrawLine(pDisBarra, pIn, pFin)         'linea inclinata 1
            pIn.X = pFin.X
            pIn.Y = pFin.Y
            pFin.X = pIn.X + 80
            pFin.Y = pIn.Y
            AreaGraf.DrawLine(pDisBarra, pIn, pFin)         'linea orizzont

            pIn.Y = pIn.Y - 13
            ' An empty section name shows "Profilo ??" over a yellow 60 by 12 px box.
            If SiglaProf = "" Then
                testo = "Profilo ??"
                AreaGraf.FillRectangle(Brushes.Yellow, pIn.X, pIn.Y, 60, 12)    ' disegna rettangolo per etichetta SiglaProfilo 
            Else
                testo = "Profilo " & SiglaProf
            End If
            AreaGraf.DrawString(testo, fontDis, Brushes.Blue, pIn)

            If My.Settings.FrmDisplay_BarraAncoraggio Then
                ' The anchor-bar leader uses a longer diagonal of 0.8 curb widths and a 120 px
                ' horizontal segment.
                pIn.X = xPic + 0.05 * Ldis + 0.4 * baseCord * ScalaDis
                pIn.Y = yPic + 0.37 * Hdis
                dltaXDis = 0.8 * baseCord * ScalaDis
                dltaYDis = dltaXDis
                pFin.X = pIn.X + dltaXDis
                pFin.Y = pIn.Y + dltaYDis
                AreaGraf.DrawLine(pDisBarra, pIn, pFin)         'linea inclinata 2
                pIn.X = pFin.X
                pIn.Y = pFin.Y
                pFin.X = pIn.X + 120
                pFin.Y = pIn.Y
                AreaGraf.DrawLine(pDisBarra, pIn, pFin)         'linea orizzont
                ' The label uses the clamped diameter in mm, for example 8; Str adds a leading
                ' space to positive numbers.
                testo = "Barra Ancoraggio ø" & Str(auxBarra * 1000)
                pIn.Y = pIn.Y - 13
                AreaGraf.DrawString(testo, fontDis, Brushes.Blue, pIn)
            End If 'indica anche la bb di ancoraggio
            pDisBarra.Dispose()
            fontDis.Dispose()
        End If 'legenda
        ' Pens, fonts and brushes hold GDI+ resources, so each one created in this call is
        ' disposed here or right after the block that used it.
        pDis.Dispose()
        pDisCord.Dispose()
        pDisQ.Dispose()
        auxImageCordolo.Dispose()
        auxImageMuratura.Dispose()
        auxImageTrave.Dispose()
        auxImageTavelloni.Dispose()
        auxImageClsRiemp.Dispose()
        auxImageMarmo.Dispose()
        AuxBrushC.Dispose()
        AuxBrushM.Dispose()
        AuxBrushT.Dispose()
        AuxBrushTav.Dispose()
        AuxBrushCRiemp.Dispose()
        AuxBrushMarmo.Dispose()
    End Sub 'Disegna la sezione


#End Region


End Class
