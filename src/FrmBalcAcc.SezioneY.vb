' Draws the "SEZIONE Y" cross section of a balcony of steel profiles onto a Graphics, checks the
' balcony input data, and builds the factored load totals for each load combination.
' DisegnaSezioneYY lays out the frame, the marble, tile and fill layers, and a row of profiles,
' calling DisegnaProfilo for each one. Both read the class fields Bprof, Hprof, spesAnima, spesAli
' and ScalaDis, and they read the fill choices from My.Settings. Determ_QtotSLU and Determ_QtotSLE
' each call Determ_Qk_Combinaz first, which rebuilds the shared 1-based arrays Qk and CoefQk and
' the count nCombinaz, and then overwrite Qtot, so the last of the two to run decides what Qtot
' holds.
Imports System.IO
Imports System.Data.OleDb 'Libreria per gestione Database

Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

#Region "Dichiarazione Variabili Modulo"

#End Region

#Region "Dichiarazione Variabili Sezione"

#End Region

#Region "Sub e Fuzioni Object"

    ''' <summary>
    ''' Draws within the box at (xPic, yPic) of size Ldis × Hdis in pixels, while metre values
    ''' become pixels through ScalaDis. The mid-height line (yPic + 0.5·Hdis) is the reference:
    ''' marble sits above it, the profiles hang from it, and the tiles and fill lie below it. Lpic,
    ''' Hpic, xPtd and yPtd are reused as scratch width, height and position for each shape in turn,
    ''' so each block sets them again before use.
    ''' </summary>
    Public Sub DisegnaSezioneYY(auxPic As PictureBox, xPic As Single, yPic As Single, Ldis As Single, Hdis As Single, AreaGraf As Graphics)
        '*** Procedura che Disegna la Sezione tipo del Balcone Sul Cad2d ***'
        Dim PtA As PointF, PtB As PointF
        ' Start as the picture box size, then hold the width and height of each rectangle being
        ' drawn.
        Dim Lpic As Single, Hpic As Single                  '--->Variabili per scrivere su cad
        Dim xPtd, yPtd As Single                            '--->Variabili per scrivere su cad
        ' Profile base, profile height, flange thickness, tile thickness and fill height, all in
        ' metres, for the layout only.
        Dim Bdis, Hcor, spesAliDis, hTavDis, hClsDis As Single      '--->Variabili per Disegno
        ' Single-typed so it can step through pixel positions in the profile loop.
        Dim i As Single                                     '--->Contatore

        '--- Inserisco qualche valore per i limiti delle misure ---'
        Dim Lsup As Double : Lsup = 0.15
        ' Caps in metres on the profile base and height used for the layout, so a large profile
        ' does not push the layout out of the frame. DisegnaProfilo reads Bprof and Hprof itself,
        ' without these caps.
        Dim Hsup As Double : Hsup = 0.2
        ' intProf is in centimetres, so Iprof is the profile spacing in metres (60 cm gives 0.6).
        Dim Iprof As Single : Iprof = intProf / 100
        ' Spacing in metres that maps to the full 80% drawing band. Larger spacings are capped to
        ' it.
        Dim Icor As Double : Icor = 2.8
        Dim spesDisMar As Single
        '---> Dichiarazione Colori linee 
        Dim Lineacordolo As New Pen(Color.Black, 1)
        ' The 3-pixel width is never used below; the marble outline uses Lineacordolo.
        Dim Lineamarmo As New Pen(Color.Black, 3)
        ' Draws only the short slanted strokes of the spacing dimension ticks.
        Dim quote As New Pen(Color.Blue, 2)

        ' This brush is created and disposed at once, so the lasting effect of the block is on the
        ' settings: when the cordolo image file is missing and an image fill was chosen, the
        ' cordolo display is turned off as well as reset to "Nessuna".
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo) Then
            Dim immIn As String = DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo
            Dim imageOriginal As System.Drawing.Image = System.Drawing.Image.FromFile(immIn)
            Dim texture As New TextureBrush(imageOriginal)
            imageOriginal.Dispose() : texture.Dispose()
        Else
            Dim texture As New TextureBrush(auxPic.Image)
            texture.Dispose()
            If My.Settings.FrmDisplay_CampituraCordolo = "Immagine" Then
                My.Settings.FrmDisplay_Cordolo = False
                My.Settings.FrmDisplay_CampituraCordolo = "Nessuna"
                My.Settings.FrmDisplay_ImmagineCordolo = ""
            End If
        End If

        ' Each of the four brushes below follows the same pattern and lives until the disposals at
        ' the end of the method.
        Dim textureT As TextureBrush
        ' When the image file is missing, the brush falls back to the picture's own image and an
        ' image fill is reset to "Nessuna". The Select below then only outlines the shape.
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTrave) Then
            ' DirFileProg is joined directly to the stored file name, so the setting holds a path
            ' relative to the program folder.
            Dim immIn As String = DirFileProg + My.Settings.FrmDisplay_ImmagineTrave
            Dim imageOriginal As System.Drawing.Image = System.Drawing.Image.FromFile(immIn)
            textureT = New TextureBrush(imageOriginal)
            imageOriginal.Dispose()
        Else
            textureT = New TextureBrush(auxPic.Image)
            If My.Settings.FrmDisplay_CampituraTrave = "Immagine" Then
                My.Settings.FrmDisplay_CampituraTrave = "Nessuna"
                My.Settings.FrmDisplay_ImmagineTrave = ""
            End If
        End If

        ' Brush for the tiles. The missing-file fallback works like the one for the beam.
        Dim textureTav As TextureBrush
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni) Then
            Dim immIn As String = DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni
            Dim imageOriginal As System.Drawing.Image = System.Drawing.Image.FromFile(immIn)
            textureTav = New TextureBrush(imageOriginal)
            imageOriginal.Dispose()
        Else
            textureTav = New TextureBrush(auxPic.Image)
            If My.Settings.FrmDisplay_CampituraTavelloni = "Immagine" Then
                My.Settings.FrmDisplay_ImmagineTavelloni = ""
                My.Settings.FrmDisplay_CampituraTavelloni = "Nessuna"
            End If
        End If

        ' Brush for the fill layer above the tiles. The missing-file fallback works like the one
        ' for the beam.
        Dim textureClsR As TextureBrush
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp) Then
            Dim immIn As String = DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp
            Dim imageOriginal As System.Drawing.Image = System.Drawing.Image.FromFile(immIn)
            textureClsR = New TextureBrush(imageOriginal)
            imageOriginal.Dispose()
        Else
            textureClsR = New TextureBrush(auxPic.Image)
            If My.Settings.FrmDisplay_CampituraClsRiemp = "Immagine" Then
                My.Settings.FrmDisplay_ImmagineClsRiemp = ""
                My.Settings.FrmDisplay_CampituraClsRiemp = "Nessuna"
            End If
        End If

        ' Brush for the marble layer. The missing-file fallback works like the one for the beam.
        Dim textureMar As TextureBrush
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo) Then
            Dim immIn As String = DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo
            Dim imageOriginal As System.Drawing.Image = System.Drawing.Image.FromFile(immIn)
            textureMar = New TextureBrush(imageOriginal)
            imageOriginal.Dispose()
        Else
            textureMar = New TextureBrush(auxPic.Image)
            If My.Settings.FrmDisplay_CampituraMarmo = "Immagine" Then
                My.Settings.FrmDisplay_ImmagineMarmo = ""
                My.Settings.FrmDisplay_CampituraMarmo = "Nessuna"
            End If
        End If

        ' Fills for the "Colore" choice. SolidVuoto gives the white profile fill used for any
        ' other beam choice.
        Dim SolidCordolo As New SolidBrush(My.Settings.FrmDisplay_ColoreCordolo)
        Dim SolidTrave As New SolidBrush(My.Settings.FrmDisplay_ColoreTrave)
        Dim SolidTavelloni As New SolidBrush(My.Settings.FrmDisplay_ColoreTavelloni)
        Dim SolidClsRiemp As New SolidBrush(My.Settings.FrmDisplay_ColoreClsRiemp)
        Dim SolidMarmo As New SolidBrush(My.Settings.FrmDisplay_ColoreMarmo)
        Dim SolidVuoto As New SolidBrush(Color.White)

        ' The picture box size caps the requested drawing size on the next two lines.
        Lpic = auxPic.Width
        Hpic = auxPic.Height

        If Ldis > Lpic Then Ldis = Lpic
        If Hdis > Hpic Then Hdis = Hpic

        ' Bprof and Hprof are in millimetres, so dividing by 1000 gives metres.
        Bdis = Bprof / 1000
        Hcor = Hprof / 1000

        If Bdis > Lsup Then Bdis = Lsup
        If Hcor > Hsup Then Hcor = Hsup
        ' A zero spacing is drawn as 60 cm, so the row of profiles still has a width.
        If Iprof = 0 Then Iprof = 0.6
        If Iprof > Icor Then Iprof = Icor
        ' Iprof becomes the fraction of the band taken by one spacing: 0.6 m gives 0.6/2.8 ≈
        ' 0.214. A negative spacing passes both checks above, turns negative here and is set to 1,
        ' which gives a single profile.
        Iprof = Iprof / Icor : If Iprof <= 0 Then Iprof = 1
        ' Whole spacings that fit in the band: Int(1/0.214) = Int(4.67) = 4. Used to centre the
        ' row.
        Dim numProf As Single = Int(1 / Iprof)
        ' Flange thickness is in mm and tile thickness in cm, so both end up in metres.
        Dim spesAnimDis As Single = spesAnima / 1000
        spesAliDis = spesAli / 1000
        hTavDis = hTav / 100
        ' Fill height is what is left of the profile height after the bottom flange and the tiles:
        ' the fill runs from the reference line down to the top of the tiles. It is clamped at 0
        ' when the tiles and flange exceed the capped height.
        hClsDis = Hcor - spesAliDis - hTavDis
        If hClsDis < 0 Then hClsDis = 0

        '--->Disegno Sezione Longitudinale del Cordolo
        yPtd = 0.5 * Hdis
        ' Two dash-dot verticals at 5% and 95% of the width bound the section, from 15% to 95% of
        ' the height.
        Lineacordolo.DashStyle = Drawing2D.DashStyle.DashDot
        PtA.X = xPic + 0.05 * Ldis : PtA.Y = yPic + 0.15 * Hdis : PtB.X = xPic + 0.05 * Ldis : PtB.Y = yPic + 0.95 * Hdis
        AreaGraf.DrawLine(Lineacordolo, PtA, PtB)
        PtA.X = xPic + 0.95 * Ldis : PtA.Y = yPic + 0.15 * Hdis : PtB.X = xPic + 0.95 * Ldis : PtB.Y = yPic + 0.95 * Hdis
        AreaGraf.DrawLine(Lineacordolo, PtA, PtB)
        ' The pen goes back to solid here because every later outline reuses it.
        Lineacordolo.DashStyle = Drawing2D.DashStyle.Solid
        PtA.X = xPic + 0.05 * Ldis : PtA.Y = yPic + yPtd : PtB.X = xPic + 0.95 * Ldis : PtB.Y = PtA.Y
        AreaGraf.DrawLine(Lineacordolo, PtA, PtB)

        ' The marble is a strip 0.9·Ldis wide whose bottom edge lies on the reference line. Its
        ' thickness setting is divided by 100 like the other centimetre inputs.
        If My.Settings.FrmDisplay_Marmo = True Then
            'calcolo spessore marmo
            spesDisMar = My.Settings.FrmDisplay_SpessoreMarmo
            spesDisMar = spesDisMar / 100
            xPtd = xPic + 0.05 * Ldis
            ' yPtd becomes an absolute Y here, which is why it is reset to 0.5·Hdis after this
            ' block.
            yPtd = yPic + yPtd - spesDisMar * ScalaDis
            Lpic = 0.9 * Ldis
            Hpic = spesDisMar * ScalaDis
            ' Unlike the Select Case blocks below, the marble fill is matched by prefix, so any
            ' value that starts with "Immagine" or "Colore" fills. The outline is drawn in every
            ' case.
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 8) = "Immagine" Then
                AreaGraf.FillRectangle(textureMar, xPtd, yPtd, Lpic, Hpic)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 6) = "Colore" Then
                AreaGraf.FillRectangle(SolidMarmo, xPtd, yPtd, Lpic, Hpic)
            End If
            AreaGraf.DrawRectangle(Lineacordolo, xPtd, yPtd, Lpic, Hpic)
        End If
        yPtd = 0.5 * Hdis
        PtA.X = xPic + 0.05 * Ldis : Lpic = 0.9 * Ldis
        ' The tile and fill layers are drawn only when presTav is True.
        If presTav = True Then
            ' The tile top is placed so that its bottom rests at the depth of the lower flange's
            ' inner face, which is Hcor − spesAliDis below the reference line.
            PtA.Y = yPic + yPtd + Hcor * ScalaDis - (hTavDis + spesAliDis) * ScalaDis
            Hpic = hTavDis * ScalaDis
            Select Case My.Settings.FrmDisplay_CampituraTavelloni
                Case "Immagine" : AreaGraf.FillRectangle(textureTav, PtA.X, PtA.Y, Lpic, Hpic) : AreaGraf.DrawRectangle(Lineacordolo, PtA.X, PtA.Y, Lpic, Hpic)
                Case "Colore" : AreaGraf.FillRectangle(SolidTavelloni, PtA.X, PtA.Y, Lpic, Hpic) : AreaGraf.DrawRectangle(Lineacordolo, PtA.X, PtA.Y, Lpic, Hpic)
                Case Else : AreaGraf.DrawRectangle(Lineacordolo, PtA.X, PtA.Y, Lpic, Hpic)
            End Select
            ' The fill band starts on the reference line and reaches down to the tile top.
            PtA.Y = yPic + yPtd : Hpic = hClsDis * ScalaDis
            Select Case My.Settings.FrmDisplay_CampituraClsRiemp
                Case "Immagine" : AreaGraf.FillRectangle(textureClsR, PtA.X, PtA.Y, Lpic, Hpic) : AreaGraf.DrawRectangle(Lineacordolo, PtA.X, PtA.Y, Lpic, Hpic)
                Case "Colore" : AreaGraf.FillRectangle(SolidClsRiemp, PtA.X, PtA.Y, Lpic, Hpic) : AreaGraf.DrawRectangle(Lineacordolo, PtA.X, PtA.Y, Lpic, Hpic)
                Case Else : AreaGraf.DrawRectangle(Lineacordolo, PtA.X, PtA.Y, Lpic, Hpic)
            End Select
        End If
        '--->Disegno Trave
        Lpic = 0.8 * Ldis * Iprof : Hpic = 0.5 * Hcor * ScalaDis
        ' Starting X, relative to xPic, that centres the row: the leftover band width after
        ' numProf spacings and one profile width is split on both sides. For example, Ldis = 500,
        ' Lpic = 85.7, numProf = 4, Bdis = 0.1 and ScalaDis = 200 give 50 + 0.5·(400 − 342.9 − 20)
        ' ≈ 68.6.
        xPtd = 0.1 * Ldis + 0.5 * (0.8 * Ldis - numProf * Lpic - Bdis * ScalaDis)

        ' One profile is drawn every Lpic up to 0.9·Ldis. With the example above that gives starts
        ' at 68.6, 154.3, 240, 325.7 and 411.4, which is five profiles, one more than numProf.
        ' Each profile hangs from the reference line.
        For i = xPtd To 0.9 * Ldis Step Lpic
            Select Case My.Settings.FrmDisplay_CampituraTrave
                Case "Immagine" : DisegnaProfilo(xPic + i, yPic + yPtd, AreaGraf, textureT)
                Case "Colore" : DisegnaProfilo(xPic + i, yPic + yPtd, AreaGraf, SolidTrave)
                Case Else : DisegnaProfilo(xPic + i, yPic + yPtd, AreaGraf, SolidVuoto)
            End Select
        Next

        ' '--->Quotature Varie
        xPtd = 0.1 * Ldis + 0.5 * (0.8 * Ldis - numProf * Lpic)
        If My.Settings.FrmDisplay_DisQuote = True Then
            Dim BrushDis2 As New Pen(Color.Blue, 1)
            Dim font3 As Font
            Dim testoQuota As String
            Dim ptD, ptA2 As PointF

            font3 = New Font("Arial", 8)
            testoQuota = "i = " & Format(intProf, "0") & "cm." 'Quotatura Interasse Profili (cm)

            ' The dimension line sits 0.15·Hdis below the bottom of the profile. It spans Lpic and
            ' runs 10 pixels past each end.
            ptD.X = xPic + xPtd - 10 : ptD.Y = yPic + yPtd + Hcor * ScalaDis + 0.15 * Hdis
            ptA2.X = ptD.X + Lpic + 20 : ptA2.Y = ptD.Y
            AreaGraf.DrawLine(BrushDis2, ptD, ptA2)
            ' The label box is about 5 pixels per character plus 10 wide, centred on the line. "i
            ' = 60cm." has 9 characters, so the box is 55 pixels wide and starts 22.5 pixels left
            ' of the midpoint.
            ptD.X = 0.5 * (ptA2.X + ptD.X) - 2.5 * Len(testoQuota) : ptD.Y = ptD.Y - 8
            ' A zero spacing is drawn on yellow so the missing value stands out. The same spacing
            ' is drawn in the layout as 60 cm.
            If intProf <> 0 Then
                AreaGraf.FillRectangle(Brushes.White, ptD.X, ptD.Y, 5 * Len(testoQuota) + 10, 18)
            Else
                AreaGraf.FillRectangle(Brushes.Yellow, ptD.X, ptD.Y, 5 * Len(testoQuota) + 10, 18)
            End If
            ptD.X = ptD.X + 5
            AreaGraf.DrawString(testoQuota, font3, Brushes.Blue, ptD)
            'Frecce marcatura Interasse
            ptD.X = xPic + xPtd : ptD.Y = yPic + yPtd + Hcor * ScalaDis + 0.15 * Hdis - 5
            ptA2.X = ptD.X : ptA2.Y = ptD.Y + 10
            AreaGraf.DrawLine(BrushDis2, ptD, ptA2)
            ptD.X = ptD.X + 3 : ptD.Y = ptD.Y + 2
            ptA2.X = ptA2.X - 3 : ptA2.Y = ptA2.Y - 2
            AreaGraf.DrawLine(quote, ptD, ptA2)

            ptD.X = xPic + xPtd + Lpic : ptD.Y = yPic + yPtd + Hcor * ScalaDis + 0.15 * Hdis - 5
            ptA2.X = ptD.X : ptA2.Y = ptD.Y + 10
            AreaGraf.DrawLine(BrushDis2, ptD, ptA2)
            ptD.X = ptD.X + 3 : ptD.Y = ptD.Y + 2
            ptA2.X = ptA2.X - 3 : ptA2.Y = ptA2.Y - 2
            AreaGraf.DrawLine(quote, ptD, ptA2)
        End If

        '--->Legenda
        If My.Settings.FrmDisplay_Legenda = True Then
            Dim BrushDis As New Pen(Color.Blue, 1), font As Font, scrivi As String
            font = New Font("Arial", 12, FontStyle.Bold)
            ' Title placed at 40% of the width and 15% of the height, in the same band as the tops
            ' of the dash-dot lines.
            PtA.X = xPic + 0.4 * Ldis : PtA.Y = yPic + 0.15 * Hdis                                                           ' '--->Scrivo Legenda
            scrivi = "SEZIONE Y"
            AreaGraf.DrawString(scrivi, font, Brushes.Black, PtA)
            ' The leader starts mid-height on the first profile's centre line. It goes down and
            ' right by half the profile height plus a fixed offset, then runs 80 pixels flat, and
            ' the label sits 13 pixels above that flat part.
            PtA.X = xPic + xPtd : PtA.Y = yPic + yPtd + 0.5 * Hcor * ScalaDis
            PtB.X = PtA.X + 0.5 * Hcor * ScalaDis + 15 : PtB.Y = PtA.Y + 0.5 * Hcor * ScalaDis + 20
            AreaGraf.DrawLine(BrushDis, PtA, PtB)
            PtA.X = PtB.X : PtA.Y = PtB.Y
            PtB.X = PtA.X + 80 : PtB.Y = PtA.Y
            AreaGraf.DrawLine(BrushDis, PtA, PtB)
            font = New Font("Arial", 8)
            PtA.Y = PtA.Y - 13
            ' An empty profile code is shown as "Profilo ??" on a yellow box so the missing input
            ' is visible.
            If SiglaProf = "" Then
                scrivi = "Profilo ??"
                AreaGraf.FillRectangle(Brushes.Yellow, PtA.X, PtA.Y, 60, 12)
            Else
                scrivi = "Profilo " & SiglaProf
            End If
            '--->Scrivo Profilo
            AreaGraf.DrawString(scrivi, font, Brushes.Blue, PtA)
        End If
        ' Only the brushes made in this method are disposed. The pens and fonts are left to the
        ' garbage collector.
        textureT.Dispose() : textureTav.Dispose() : textureClsR.Dispose() : textureMar.Dispose()
        SolidCordolo.Dispose() : SolidTrave.Dispose() : SolidTavelloni.Dispose()
        SolidClsRiemp.Dispose() : SolidMarmo.Dispose() : SolidVuoto.Dispose()
    End Sub
    ''' <summary>
    ''' Draws one profile with its top-left corner at (xPin, yPin), converting mm inputs to metres
    ''' and then to pixels through ScalaDis. The profile is filled with BrushTrave and then outlined
    ''' in black edge by edge. A zero or negative height is drawn as 0.05 m so the shape stays
    ''' visible.
    ''' </summary>
    Public Sub DisegnaProfilo(xPin As Single, yPin As Single, AreaGraf As Graphics, BrushTrave As Brush)
        Dim b, d, t, s As Single
        Dim PointTrave() As PointF
        Dim EndPunto As Integer
        b = Bprof / 1000
        d = Hprof / 1000
        t = spesAnima / 1000
        s = spesAli / 1000
        If d <= 0 Then d = 0.05

        If (Mid(UCase(SiglaProf), 1, 3) = "IPN" Or Mid(UCase(SiglaProf), 1, 3) = ("IPE")) Or Mid(UCase(SiglaProf), 1, 1) = "H" Then
            '--->Disegno Profili |, IPE, HE
            ReDim PointTrave(11)
            ' Twelve corners go clockwise from the top-left: top flange, then down the right face
            ' of the web, then the bottom flange, then up the left face of the web. Each flange
            ' overhang is (b − t)/2 and the web is d − 2s tall, so for b = 0.1, t = 0.005 and s =
            ' 0.01 the web faces sit 0.0475 m in from each edge.
            PointTrave(0).X = xPin : PointTrave(0).Y = yPin
            PointTrave(1).X = PointTrave(0).X + b * ScalaDis : PointTrave(1).Y = PointTrave(0).Y
            PointTrave(2).X = PointTrave(1).X : PointTrave(2).Y = PointTrave(1).Y + s * ScalaDis
            PointTrave(3).X = PointTrave(2).X - 0.5 * (b - t) * ScalaDis : PointTrave(3).Y = PointTrave(2).Y
            PointTrave(4).X = PointTrave(3).X : PointTrave(4).Y = PointTrave(3).Y + (d - 2 * s) * ScalaDis
            PointTrave(5).X = PointTrave(4).X + 0.5 * (b - t) * ScalaDis : PointTrave(5).Y = PointTrave(4).Y
            PointTrave(6).X = PointTrave(5).X : PointTrave(6).Y = PointTrave(5).Y + s * ScalaDis
            PointTrave(7).X = PointTrave(6).X - b * ScalaDis : PointTrave(7).Y = PointTrave(6).Y
            PointTrave(8).X = PointTrave(7).X : PointTrave(8).Y = PointTrave(7).Y - s * ScalaDis
            PointTrave(9).X = PointTrave(8).X + 0.5 * (b - t) * ScalaDis : PointTrave(9).Y = PointTrave(8).Y
            PointTrave(10).X = PointTrave(9).X : PointTrave(10).Y = PointTrave(9).Y - (d - 2 * s) * ScalaDis
            PointTrave(11).X = PointTrave(10).X - 0.5 * (b - t) * ScalaDis : PointTrave(11).Y = PointTrave(10).Y
            AreaGraf.FillPolygon(BrushTrave, PointTrave)
            ' Edges 0→1 through 10→11, with the closing edge 11→0 drawn after the loop.
            For EndPunto = 0 To 10
                AreaGraf.DrawLine(Pens.Black, PointTrave(EndPunto), PointTrave(EndPunto + 1))
            Next
            AreaGraf.DrawLine(Pens.Black, PointTrave(11), PointTrave(0))

        Else
            ReDim PointTrave(3)
            PointTrave(0).X = xPin : PointTrave(0).Y = yPin
            PointTrave(1).X = PointTrave(0).X + b * ScalaDis : PointTrave(1).Y = PointTrave(0).Y
            PointTrave(2).X = PointTrave(1).X : PointTrave(2).Y = PointTrave(1).Y + d * ScalaDis
            PointTrave(3).X = PointTrave(2).X - b * ScalaDis : PointTrave(3).Y = PointTrave(2).Y
            AreaGraf.FillPolygon(BrushTrave, PointTrave)
            For EndPunto = 0 To 2
                AreaGraf.DrawLine(Pens.Black, PointTrave(EndPunto), PointTrave(EndPunto + 1))
            Next
            AreaGraf.DrawLine(Pens.Black, PointTrave(3), PointTrave(0))
        End If
    End Sub
    ''' <summary>
    ''' Fills Qk and CoefQk from index 1 with each non-zero variable load and the coefficient for
    ''' the chosen combination type. Index 0 is unused. Q1 and Q21 use the row for the building
    ''' category, while Q3 uses row 11 when Hslm ≤ 1000 (1000 included) and row 12 otherwise. A type
    ''' other than the three listed leaves the coefficient at 0.
    ''' </summary>
    Public Sub Determ_Qk_Combinaz(TipoCombin As String)
        Dim ind As Integer : ind = IndiceCategCar(CategEdif)
        nCombinaz = 0
        If Q1 <> 0 Then
            nCombinaz += 1
            ' When Q1 is non-zero, ReDim without Preserve starts the arrays fresh. Later entries
            ' are added with Preserve.
            ReDim Qk(nCombinaz)
            Qk(nCombinaz) = Q1
            ReDim CoefQk(nCombinaz)
            Select Case TipoCombin
                Case "SLU" : CoefQk(nCombinaz) = X0i(ind)
                Case "SLE_Freq" : CoefQk(nCombinaz) = X1i(ind)
                Case "SLE_QuasiP" : CoefQk(nCombinaz) = X2i(ind)
            End Select
        End If
        If Q21 <> 0 Then
            nCombinaz += 1
            ReDim Preserve Qk(nCombinaz)
            Qk(nCombinaz) = Q21
            ReDim Preserve CoefQk(nCombinaz)
            Select Case TipoCombin
                Case "SLU" : CoefQk(nCombinaz) = X0i(ind)
                Case "SLE_Freq" : CoefQk(nCombinaz) = X1i(ind)
                Case "SLE_QuasiP" : CoefQk(nCombinaz) = X2i(ind)
            End Select
        End If
        If Q3 <> 0 Then
            nCombinaz += 1
            ReDim Preserve Qk(nCombinaz)
            Qk(nCombinaz) = Q3
            ReDim Preserve CoefQk(nCombinaz)
            If Hslm <= 1000 Then
                ind = 11
            Else
                ind = 12
            End If
            Select Case TipoCombin
                Case "SLU" : CoefQk(nCombinaz) = X0i(ind)
                Case "SLE_Freq" : CoefQk(nCombinaz) = X1i(ind)
                Case "SLE_QuasiP" : CoefQk(nCombinaz) = X2i(ind)
            End Select
        End If
        ' With all loads at zero, one placeholder combination with load 0 and coefficient 0 is
        ' made, so the callers' loops still run once and Qtot gets the permanent loads.
        If nCombinaz = 0 Then
            nCombinaz = 1
            ReDim Preserve Qk(nCombinaz)
            Qk(nCombinaz) = 0
            ReDim Preserve CoefQk(nCombinaz)
            CoefQk(nCombinaz) = 0
        End If
    End Sub
    ''' <summary>
    ''' For each combination, the icomb-th variable load leads at full GammaQ and every other load
    ''' is reduced by its coefficient. Example: G1 = 2, G2 = 1, GammaG1 = 1.3, GammaG2 = 1.5, GammaQ
    ''' = 1.5, Q1 = 4 with coefficient 0.7 and Q3 = 1 with coefficient 0.5 give Qtot(1) = 4.1 + 6 +
    ''' 0.75 = 10.85 and Qtot(2) = 4.1 + 4.2 + 1.5 = 9.8.
    ''' </summary>
    Public Sub Determ_QtotSLU()
        Dim icomb, kcomb As Integer
        Determ_Qk_Combinaz("SLU")
        ReDim Qtot(nCombinaz)
        For icomb = 1 To nCombinaz
            Qtot(icomb) = GammaG1 * G1 + GammaG2 * G2
            For kcomb = 1 To nCombinaz
                If kcomb = icomb Then
                    Qtot(icomb) = Qtot(icomb) + GammaQ * Qk(kcomb)
                Else
                    Qtot(icomb) = Qtot(icomb) + GammaQ * CoefQk(kcomb) * Qk(kcomb)
                End If
            Next
        Next


    End Sub
    ''' <summary>
    ''' Same leading-load scheme without partial factors, using the quasi-permanent coefficients.
    ''' With the numbers above, Qtot(1) = 3 + 4 + 0.5 = 7.5 and Qtot(2) = 3 + 2.8 + 1 = 6.8.
    ''' </summary>
    Public Sub Determ_QtotSLE()
        Dim icomb, kcomb As Integer
        Determ_Qk_Combinaz("SLE_QuasiP")
        ReDim Qtot(nCombinaz)
        For icomb = 1 To nCombinaz
            Qtot(icomb) = G1 + G2
            For kcomb = 1 To nCombinaz
                If kcomb = icomb Then
                    Qtot(icomb) = Qtot(icomb) + Qk(kcomb)
                Else
                    Qtot(icomb) = Qtot(icomb) + CoefQk(kcomb) * Qk(kcomb)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Returns True when all required inputs are set. Otherwise it shows one critical message box
    ''' listing everything missing and returns False. With no As clause the result is typed Object,
    ''' so callers get a boxed Boolean.
    ''' </summary>
    Public Function ControllaDatiBalcAcc()
        Dim msg As String
        ' txt1 collects the missing fields and txt2 collects the values that conflict with each
        ' other. They are kept apart so the conflicts can be added after "Inoltre,".
        Dim txt1, txt2 As String

        msg = "Impossibile Procedere" & vbCrLf
        msg = msg & "I Dati del Balcone non sono  completi, Inserire:" & vbCrLf

        txt1 = "" : txt2 = ""

        If Lprof <= 0 Then txt1 = txt1 & "Luce Sbalzo (m)" & vbCrLf

        If intProf <= 0 Then txt1 = txt1 & "Interasse Profili (cm)" & vbCrLf

        ' The tile checks run only when presTav is True.
        If presTav = True Then
            If hTav <= 0 Then txt1 = txt1 & "Spessore Tavelloni (cm)" & vbCrLf
            If pSpTav <= 0 Then txt1 = txt1 & "Peso Specifico Tavelloni (daN/mc)" & vbCrLf
            If pSpCls <= 0 Then txt1 = txt1 & "Peso Specifico cls (daN/mc)" & vbCrLf
            ' hTav is in cm and Hprof in mm, so the tile thickness is multiplied by 10: 12 cm
            ' against a 100 mm profile gives 120 > 100, which is reported.
            If hTav * 10 > Hprof Then txt2 = txt2 & "Lo spessore dei tavelloni non può essere maggiore dell'altezza del profilo" & vbCrLf
        End If

        If Mat = "" Then txt1 = txt1 & "Sigla Materiale" & vbCrLf

        If fyk <= 0 Then txt1 = txt1 & "fyk (N/mm²)" & vbCrLf

        If ftk <= 0 Then txt1 = txt1 & "ftk (N/mm²)" & vbCrLf

        If Model <= 0 Then txt1 = txt1 & "E (N/mm²)" & vbCrLf

        If SiglaProf = "" Then txt1 = txt1 & "Sigla Profilo" & vbCrLf

        If Hprof <= 0 Then txt1 = txt1 & "Altezza Profilo mm" & vbCrLf

        If Bprof <= 0 Then txt1 = txt1 & "Base Profilo mm" & vbCrLf

        If spesAnima <= 0 Then txt1 = txt1 & "Spessore Anima Profilo mm" & vbCrLf

        If spesAli <= 0 Then txt1 = txt1 & "Spessore Ali Profilo mm" & vbCrLf

        If AreaProf <= 0 Then txt1 = txt1 & "Area Profilo mm²" & vbCrLf

        If pspProf <= 0 Then txt1 = txt1 & "Peso Specifico Profilo daN/m" & vbCrLf

        If Iy <= 0 Then txt1 = txt1 & "Momento Inerzia Profilo" & vbCrLf

        If Wy <= 0 Then txt1 = txt1 & "Modulo Resistenza Profilo" & vbCrLf

        If CategEdif = "" Then txt1 = txt1 & "Categoria Edicicio" & vbCrLf

        'finalizzo msg
        If txt1 <> "" Or txt2 <> "" Then
            If txt1 <> "" And txt2 <> "" Then
                msg = msg & txt1 & "Inoltre," & vbCrLf & txt2
            Else
                If txt1 <> "" Then msg = msg & txt1
                If txt2 <> "" Then msg = msg & txt2
            End If
            MsgBox(msg, MsgBoxStyle.Critical, "Dati")
            ControllaDatiBalcAcc = False
        Else
            ControllaDatiBalcAcc = True
        End If

    End Function

#End Region

End Class
