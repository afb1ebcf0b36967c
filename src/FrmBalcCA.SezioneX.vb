Imports System.IO
Imports System.Drawing.Drawing2D
Imports FENRATRA._2024.DegreeNewFunctions
Imports FENRATRA._2024.ModFENRATRA
Imports FENRATRA._2024.ModFunzioni

Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

#Region "GRAFICA"

    ''' <summary>
    ''' Draws the x-direction section of the balcony slab where it meets the wall: the wall face,
    ''' the beam under it, the slab, its bars, an optional marble layer, dimension lines and a
    ''' legend. It draws onto AreaGraf inside the box at (xPic, yPic) of size Ldis by Hdis. Every
    ''' length is worked in metres and turned into pixels by multiplying by ScalaDis. The left edge
    ''' of the drawing is xPic + 0.05*Ldis, and the wall face lies b*ScalaDis to its right. auxPic
    ''' only bounds the box size and supplies the fallback texture.
    ''' </summary>
    Public Sub DisegnaSezioneX(ByVal auxPic As PictureBox, ByVal xPic As Single, ByVal yPic As Single,
                               ByVal Ldis As Single, ByVal Hdis As Single, ByVal AreaGraf As Graphics)
        '------------------------------------------------------------------
        ' Disegna sezione in asse x
        '

        Dim larPic As Single
        Dim hPic As Single
        '
        Dim bCord As Single
        Dim hCord As Single
        '
        Dim hPignata As Single
        ' Shadows the form's Coprif. It is set from Me.Coprif divided by 100, so within this
        ' method the cover is in metres, like every other length multiplied by ScalaDis.
        Dim Coprif As Single
        '
        Dim coeffAFF As Single = 0.016
        '
        Dim diamStaffe As Single = Dstaffe / 1000.0!
        ' Holds Pstaffe, not a diameter. It is used as the step between distribution-bar dots and
        ' as the leader offset in the legend. Example: Pstaffe 200 gives 0.2 m, which is 60 px at
        ' a scale of 300.
        Dim diamArma As Single = Pstaffe / 1000.0!
        '
        Dim baseMin As Double = 0.3
        Dim baseMax As Double = 1.5

        '
        Dim h As Single  ' altezza cordolo
        Dim b As Single  ' base
        '
        Dim PenR1 As New Pen(Color.Black, 1)
        Dim PenR2 As New Pen(Color.Black, 3)
        Dim PenBlu As New Pen(Color.Blue, 2)
        ' auxPen is recreated several times with different widths. Each replacement disposes the
        ' previous pen first, and the last one is disposed at the end.
        Dim auxPen As Pen = Nothing
        '
        Dim pFont As Font = Nothing
        '
        Dim ppStringa As String
        '
        Dim pBrushCordolo As System.Drawing.Brush
        Dim pBrushMuratura As System.Drawing.Brush
        Dim pBrushTrave As System.Drawing.Brush
        Dim pBrushTavelloni As System.Drawing.Brush
        Dim pBrushClsRip As System.Drawing.Brush
        Dim pBrushMarmo As System.Drawing.Brush
        Dim SolBrushCordolo As SolidBrush
        Dim SolBrushMuratura As SolidBrush
        Dim SolBrushTrave As SolidBrush
        Dim SolBrushTavelloni As SolidBrush
        Dim SolBrushClsRip As SolidBrush
        Dim SolBrushMarmo As SolidBrush
        '
        Dim SpessoreMarmo As Single
        '
        Dim PTO1 As PointF
        Dim PTO2 As PointF
        '
        Dim PicRettX, PicRettY As Single
        Dim PicRettL, PicRettH As Single
        '


        '
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo) Then
            ' When the configured image file is absent, the picture box's own image becomes the
            ' texture. Each texture brush is therefore set on both branches before the fills below
            ' use it.
            Using imgTex As System.Drawing.Image = System.Drawing.Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo)
                ' The path is DirFileProg joined directly to the setting, with no separator added
                ' between them.
                pBrushCordolo = New System.Drawing.TextureBrush(imgTex)
            End Using
        Else
            pBrushCordolo = New System.Drawing.TextureBrush(auxPic.Image)
        End If
        '
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura) Then
            Using imgTex As System.Drawing.Image = System.Drawing.Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura)
                pBrushMuratura = New System.Drawing.TextureBrush(imgTex)
            End Using
        Else
            pBrushMuratura = New System.Drawing.TextureBrush(auxPic.Image)
        End If
        '
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTrave) Then
            Using imgTex As System.Drawing.Image = System.Drawing.Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineTrave)
                pBrushTrave = New System.Drawing.TextureBrush(imgTex)
            End Using
        Else
            pBrushTrave = New System.Drawing.TextureBrush(auxPic.Image)
        End If
        '
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni) Then
            Using imgTex As System.Drawing.Image = System.Drawing.Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)
                pBrushTavelloni = New System.Drawing.TextureBrush(imgTex)
            End Using
        Else
            pBrushTavelloni = New System.Drawing.TextureBrush(auxPic.Image)
        End If
        '
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp) Then
            Using imgTex As System.Drawing.Image = System.Drawing.Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
                pBrushClsRip = New System.Drawing.TextureBrush(imgTex)
            End Using
        Else
            pBrushClsRip = New System.Drawing.TextureBrush(auxPic.Image)
        End If
        '
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo) Then
            Using imgTex As System.Drawing.Image = System.Drawing.Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo)
                pBrushMarmo = New System.Drawing.TextureBrush(imgTex)
            End Using
        Else
            pBrushMarmo = New System.Drawing.TextureBrush(auxPic.Image)
        End If
        '
        SolBrushCordolo = New SolidBrush(My.Settings.FrmDisplay_ColoreCordolo)
        SolBrushMuratura = New SolidBrush(My.Settings.FrmDisplay_ColoreMuratura)
        SolBrushTrave = New SolidBrush(My.Settings.FrmDisplay_ColoreTrave)
        SolBrushTavelloni = New SolidBrush(My.Settings.FrmDisplay_ColoreTavelloni)
        SolBrushClsRip = New SolidBrush(My.Settings.FrmDisplay_ColoreClsRiemp)
        SolBrushMarmo = New SolidBrush(My.Settings.FrmDisplay_ColoreMarmo)
        '
        larPic = auxPic.Width
        hPic = auxPic.Height
        '
        If Ldis > larPic Then Ldis = larPic
        If Hdis > hPic Then Hdis = hPic
        '
        hCord = hBalc / 100.0!
        If hCord > baseMin Then hCord = baseMin
        If hCord <= 0.05 Then hCord = 0.05
        '
        bCord = lBalc
        If bCord <= 0 Then bCord = 1.0
        If bCord > larPic Then bCord = larPic
        '
        hPignata = hPign / 100.0!
        '
        Coprif = Me.Coprif / 100.0!
        '
        b = My.Settings.FrmDisplay_BaseCordolo
        If b <= 0 Then b = 0.3
        '
        h = My.Settings.FrmDisplay_AltezzaCordolo
        If h <= 0 Then h = 0.5
        '
        ScalaDis = 0.9 * (Ldis) / (b + baseMax)
        '
        If ScalaDis > Hdis / baseMin Then
            ScalaDis = Hdis / baseMin
        End If
        If ScalaDis > 0.5 * Hdis / h Then
            ScalaDis = 0.5 * Hdis / h
        End If
        '
        PicRettX = xPic + 0.05 * Ldis - 0.5
        PicRettY = yPic + 0.05 * Hdis - 0.5
        PicRettL = b * ScalaDis + 1
        PicRettH = 0.9 * Hdis + 1
        PenR1.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        '
        AreaGraf.DrawRectangle(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
        ' Back to solid, so every later PenR1 outline is unbroken.
        PenR1.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        '
        PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis
        PTO1.Y = yPic + 0.05 * Hdis
        PTO2.X = PTO1.X
        PTO2.Y = yPic + 0.95 * Hdis
        '
        AreaGraf.DrawLine(PenR2, PTO1, PTO2)
        '
        If My.Settings.FrmDisplay_Muratura = True Then
            ' The fill mode is picked by the setting's prefix: "Immagine" for texture, "Colore"
            ' for solid colour, "Incastro" for hatching. The wall is filled above and below the
            ' beam, leaving a gap of h*ScalaDis for it.
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 8) = "Immagine" Then
                PicRettX = xPic + 0.05 * Ldis
                PicRettY = PTO1.Y
                PicRettL = 0.99 * b * ScalaDis
                PicRettH = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis - PicRettY
                AreaGraf.FillRectangle(pBrushMuratura, PicRettX, PicRettY, PicRettL, PicRettH)
                PicRettY = PTO1.Y + PicRettH + h * ScalaDis
                PicRettH = PTO2.Y - PicRettY
                AreaGraf.FillRectangle(pBrushMuratura, PicRettX, PicRettY, PicRettL, PicRettH)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 6) = "Colore" Then
                PicRettX = xPic + 0.05 * Ldis
                PicRettY = PTO1.Y
                PicRettL = 0.99 * b * ScalaDis
                PicRettH = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis - PicRettY
                AreaGraf.FillRectangle(SolBrushMuratura, PicRettX, PicRettY, PicRettL, PicRettH)
                PicRettY = PTO1.Y + PicRettH + h * ScalaDis
                PicRettH = PTO2.Y - PicRettY
                AreaGraf.FillRectangle(SolBrushMuratura, PicRettX, PicRettY, PicRettL, PicRettH)
            End If
            ' Hatching: each stroke runs from the face down-left to 0.025*Ldis inside the wall,
            ' one thirtieth of the strip lower. The next stroke starts at the face at that lower
            ' y, giving parallel diagonal marks. The loop variable only counts steps; PTO1.Y
            ' carries the position.
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 8) = "Incastro" Then
                ' PTO1 and PTO2 are set again here because this branch moves them. Later blocks
                ' set them afresh before use.
                PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis
                PTO1.Y = yPic + 0.05 * Hdis
                PTO2.X = PTO1.X - 0.025 * Ldis
                PTO2.Y = yPic + 0.95 * Hdis
                '
                PicRettH = (PTO2.Y - PTO1.Y) / 30.0!
                '
                For PicRettY = yPic + 0.05 * Hdis To yPic + 0.95 * Hdis Step PicRettH
                    PTO2.Y = PTO1.Y + PicRettH
                    AreaGraf.DrawLine(PenR1, PTO1, PTO2)
                    PTO1.Y = PTO2.Y
                Next
            End If
        End If
        '
        If My.Settings.FrmDisplay_Cordolo = True Then
            PicRettX = xPic + 0.05 * Ldis
            ' The beam top is set at the slab top (0.4*Hdis is the slab mid-plane). Its width is
            ' 0.99*b so it stops short of the thick face line.
            PicRettY = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis
            PicRettL = 0.99 * b * ScalaDis
            PicRettH = h * ScalaDis
            '
            If Mid(My.Settings.FrmDisplay_CampituraCordolo, 1, 8) = "Immagine" Then
                AreaGraf.FillRectangle(pBrushCordolo, PicRettX, PicRettY, PicRettL, PicRettH)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraCordolo, 1, 6) = "Colore" Then
                AreaGraf.FillRectangle(SolBrushCordolo, PicRettX, PicRettY, PicRettL, PicRettH)
            End If
            AreaGraf.DrawRectangle(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
        End If
        '
        ' CLS RIEMP.
        PicRettX = xPic + 0.05 * Ldis + b * ScalaDis - 0.01 * ScalaDis
        PicRettY = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis
        PicRettL = bCord * ScalaDis + 0.01 * ScalaDis
        PicRettH = hCord * ScalaDis
        ' "Immagine" and "Colore" fill the slab and "Nessuna" paints it white; any other value
        ' leaves it unpainted.
        If Mid(My.Settings.FrmDisplay_CampituraClsRiemp, 1, 8) = "Immagine" Then
            AreaGraf.FillRectangle(pBrushClsRip, PicRettX, PicRettY, PicRettL, PicRettH)
        End If
        If Mid(My.Settings.FrmDisplay_CampituraClsRiemp, 1, 6) = "Colore" Then
            AreaGraf.FillRectangle(SolBrushClsRip, PicRettX, PicRettY, PicRettL, PicRettH)
        End If
        If Mid(My.Settings.FrmDisplay_CampituraClsRiemp, 1, 7) = "Nessuna" Then
            AreaGraf.FillRectangle(Brushes.White, PicRettX, PicRettY, PicRettL, PicRettH)
        End If
        ' Only the top, the free end and the bottom are outlined. The side at the wall is left
        ' open, so the slab reads as continuous with the beam.
        AreaGraf.DrawLine(PenR1, PicRettX, PicRettY, PicRettX + PicRettL, PicRettY)
        AreaGraf.DrawLine(PenR1, PicRettX + PicRettL, PicRettY, PicRettX + PicRettL, PicRettY + PicRettH)
        AreaGraf.DrawLine(PenR1, PicRettX, PicRettY + PicRettH, PicRettX + PicRettL, PicRettY + PicRettH)

        '
        If My.Settings.FrmDisplay_Cordolo = True Then
            ' copriferro cordolo
            PicRettL = coeffAFF * ScalaDis
            PicRettH = PicRettL
            '
            PicRettX = xPic + 0.05 * Ldis + Coprif * ScalaDis
            PicRettY = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis
            AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
            AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
            PicRettX = xPic + 0.05 * Ldis + b * ScalaDis - Coprif * ScalaDis - PicRettL
            AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
            AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
            '
            PicRettX = xPic + 0.05 * Ldis + Coprif * ScalaDis
            PicRettY = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + h * ScalaDis - Coprif * ScalaDis - PicRettH
            AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
            AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
            PicRettX = xPic + 0.05 * Ldis + b * ScalaDis - Coprif * ScalaDis - PicRettL
            AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
            AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
            '
            auxPen = New Pen(Color.Blue, 0.8 * diamStaffe * ScalaDis)
            PicRettX = xPic + 0.05 * Ldis + Coprif * ScalaDis
            PicRettY = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis
            PicRettL = b * ScalaDis - 2 * Coprif * ScalaDis
            PicRettH = h * ScalaDis - 2 * Coprif * ScalaDis
            AreaGraf.DrawRectangle(auxPen, PicRettX, PicRettY, PicRettL, PicRettH)
        End If
        '
        If auxPen IsNot Nothing Then auxPen.Dispose()
        auxPen = New Pen(Color.Blue, 0.8 * coeffAFF * ScalaDis)
        '
        If Not ArmForchettoni Then
            PTO1.X = xPic + 0.05 * Ldis + 0.5 * b * ScalaDis
            PTO1.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis
            PTO2.X = PTO1.X + (bCord + 0.5 * b - Coprif) * ScalaDis
            PTO2.Y = PTO1.Y
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            PTO2.X = PTO1.X
            PTO2.Y = PTO1.Y + 0.1 * h * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            '
            PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + (bCord - Coprif) * ScalaDis
            PTO1.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis
            PTO2.X = PTO1.X
            PTO2.Y = PTO1.Y + 0.1 * h * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
        Else
            PTO1.X = xPic + 0.05 * Ldis + Coprif * ScalaDis
            PTO1.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis
            PTO2.X = PTO1.X + (b + bCord - 2 * Coprif) * ScalaDis
            PTO2.Y = PTO1.Y
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            PTO2.X = PTO1.X
            PTO2.Y = PTO1.Y + 0.6 * h * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            '
            PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + (bCord - Coprif) * ScalaDis
            PTO1.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis
            PTO2.X = PTO1.X
            PTO2.Y = PTO1.Y + hCord * ScalaDis - 2 * Coprif * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
        End If
        '
        PTO1.X = xPic + 0.05 * Ldis + 0.5 * b * ScalaDis
        PTO1.Y = yPic + 0.4 * Hdis + 0.5 * hCord * ScalaDis - Coprif * ScalaDis
        PTO2.X = PTO1.X + (bCord + 0.5 * b - Coprif) * ScalaDis
        PTO2.Y = PTO1.Y
        AreaGraf.DrawLine(auxPen, PTO1, PTO2)
        ' Without hairpins, each end gets a 0.1*h hook bent upward, mirroring the top bar's hooks.
        If Not ArmForchettoni Then
            PTO2.X = PTO1.X
            PTO2.Y = PTO1.Y - 0.1 * h * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            '
            PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + (bCord - Coprif) * ScalaDis
            PTO1.Y = yPic + 0.4 * Hdis + 0.5 * hCord * ScalaDis - Coprif * ScalaDis
            PTO2.X = PTO1.X
            PTO2.Y = PTO1.Y - 0.1 * h * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
        Else
            ' In hairpin mode the bottom bar ends with a 45° tail of 0.1*h running down into the
            ' beam.
            PTO2.X = PTO1.X - 0.1 * h * ScalaDis
            PTO2.Y = PTO1.Y + 0.1 * h * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
        End If
        '
        ' COPRIS AS.
        PicRettL = diamStaffe * ScalaDis
        PicRettH = PicRettL
        PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis
        ' The upper row sits directly above the top bar line, half a bar diameter plus one dot
        ' higher. The lower row, drawn only for a solid slab, sits the same way above the bottom
        ' bar.
        PTO1.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis - 0.5 * coeffAFF * ScalaDis - PicRettH
        PTO2.X = PTO1.X + (bCord - Coprif) * ScalaDis
        PTO2.Y = yPic + 0.4 * Hdis + 0.5 * hCord * ScalaDis - Coprif * ScalaDis - 0.5 * coeffAFF * ScalaDis - PicRettH
        ' Distribution bars are dots of diameter Dstaffe (mm), spaced Pstaffe (mm) along the slab.
        ' With Pstaffe at zero the step is too, so only the last bar is drawn. Example: bCord 1.2, Coprif
        ' 0.03, scale 300 gives a 351 px run and a 60 px step, so dots fall at 0, 60 … 300.
        If diamArma > 0 Then
            For PicRettX = PTO1.X To PTO2.X - 1 Step diamArma * ScalaDis
                PicRettY = PTO1.Y
                AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
                AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
                If SolettaPiena Then
                    PicRettY = PTO2.Y
                    AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
                    AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
                End If
            Next
        End If
        ' DISEGNA ULTIMA STAFFA
        PicRettX = PTO2.X - 1.5 * PicRettL
        PicRettY = PTO1.Y
        AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
        AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
        If SolettaPiena Then
            PicRettY = PTO2.Y
            AreaGraf.FillEllipse(Brushes.Blue, PicRettX, PicRettY, PicRettL, PicRettH)
            AreaGraf.DrawEllipse(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
        End If
        '
        ' marmo
        If My.Settings.FrmDisplay_Marmo = True Then
            SpessoreMarmo = My.Settings.FrmDisplay_SpessoreMarmo
            SpessoreMarmo /= 100.0!
            ' The marble layer sits on top of the slab. It starts 5 mm right of the wall face and
            ' ends flush with the slab end. Its thickness setting is in cm.
            PicRettX = xPic + 0.05 * Ldis + (b + 0.005) * ScalaDis
            PicRettY = yPic + 0.4 * Hdis - (0.5 * hCord * ScalaDis) - (SpessoreMarmo * ScalaDis)
            PicRettL = (bCord - 0.005) * ScalaDis
            PicRettH = SpessoreMarmo * ScalaDis
            '
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 8) = "Immagine" Then
                AreaGraf.FillRectangle(pBrushMarmo, PicRettX, PicRettY, PicRettL, PicRettH)
            End If
            If Mid(My.Settings.FrmDisplay_CampituraMarmo, 1, 6) = "Colore" Then
                AreaGraf.FillRectangle(SolBrushMarmo, PicRettX, PicRettY, PicRettL, PicRettH)
            End If
            '
            AreaGraf.DrawRectangle(PenR1, PicRettX, PicRettY, PicRettL, PicRettH)
        End If
        '
        If My.Settings.FrmDisplay_DisQuote = True Then
            ' The dimensions use a fresh 1 px pen and a 9 pt font; the main-bar pen is disposed
            ' first.
            auxPen.Dispose()
            auxPen = New Pen(Color.Blue, 1)
            pFont = New Font("Arial", 9)
            '
            ppStringa = "L = " & Format(lBalc, "0.00") & "m."
            ' The length line runs at 85% of Hdis, from the wall face to the slab end,
            ' bCord*ScalaDis long.
            PicRettX = xPic + 0.05 * Ldis + b * ScalaDis
            PicRettY = yPic + 0.85 * Hdis
            PTO1.X = PicRettX
            PTO1.Y = PicRettY
            PTO2.X = PicRettX + bCord * ScalaDis
            PTO2.Y = PTO1.Y
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            ' The end ticks are 45° strokes drawn with the 2 px pen.
            PTO1.X = PicRettX + 0.01 * ScalaDis
            PTO1.Y = PicRettY - 0.01 * ScalaDis
            PTO2.X = PicRettX - 0.01 * ScalaDis
            PTO2.Y = PicRettY + 0.01 * ScalaDis
            AreaGraf.DrawLine(PenBlu, PTO1, PTO2)
            ' At the slab end, a 0.04 m vertical stroke closes the length line before its 45°
            ' tick.
            PTO1.X = PicRettX + bCord * ScalaDis
            PTO1.Y = PicRettY - 0.02 * ScalaDis
            PTO2.X = PicRettX + bCord * ScalaDis
            PTO2.Y = PicRettY + 0.02 * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            PTO1.X = PicRettX + bCord * ScalaDis + 0.01 * ScalaDis
            PTO1.Y = PicRettY - 0.01 * ScalaDis
            PTO2.X = PicRettX + bCord * ScalaDis - 0.01 * ScalaDis
            PTO2.Y = PicRettY + 0.01 * ScalaDis
            AreaGraf.DrawLine(PenBlu, PTO1, PTO2)
            PicRettL = 40.0!
            ' The label box is 80x18 px, centred on the line (40 is half its width). It turns
            ' yellow when the value is zero, to flag missing input.
            PTO1.X = PicRettX + 0.5 * bCord * ScalaDis - PicRettL
            ' The box top sits 0.015 m above the line, so the text overlays the line.
            PTO1.Y = PicRettY - 0.015 * ScalaDis
            If lBalc <> 0 Then
                AreaGraf.FillRectangle(Brushes.White, PTO1.X, PTO1.Y, 80.0!, 18.0!)
            Else
                AreaGraf.FillRectangle(Brushes.Yellow, PTO1.X, PTO1.Y, 80.0!, 18.0!)
            End If
            ' The text starts 12 px (0.3 of 40) into the box.
            PTO1.X = PTO1.X + 0.3 * PicRettL
            AreaGraf.DrawString(ppStringa, pFont, Brushes.Blue, PTO1)
            '
            ppStringa = "H = " & Format(hBalc, "0.00") & "cm."
            ' The height dimension stands 0.1 m right of the slab end. It spans the clamped hCord,
            ' while the text shows hBalc as entered, in cm.
            PicRettX = xPic + 0.05 * Ldis + b * ScalaDis + bCord * ScalaDis + (0.1 * ScalaDis)
            PicRettY = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis
            PTO1.X = PicRettX
            ' The vertical line overshoots the slab top and bottom by 0.01 m. Short horizontal
            ' strokes and 45° ticks mark both faces.
            PTO1.Y = PicRettY - 0.01 * ScalaDis
            PTO2.X = PicRettX
            PTO2.Y = PicRettY + hCord * ScalaDis + 0.01 * ScalaDis
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            PTO1.X = PicRettX - 0.015 * ScalaDis
            PTO1.Y = PicRettY
            PTO2.X = PicRettX + 0.015 * ScalaDis
            PTO2.Y = PTO1.Y
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            PTO1.X = PicRettX + 0.01 * ScalaDis
            PTO1.Y = PicRettY - 0.01 * ScalaDis
            PTO2.X = PicRettX - 0.01 * ScalaDis
            PTO2.Y = PicRettY + 0.01 * ScalaDis
            AreaGraf.DrawLine(PenBlu, PTO1, PTO2)
            PTO1.X = PicRettX - 0.015 * ScalaDis
            PTO1.Y = PicRettY + hCord * ScalaDis
            PTO2.X = PicRettX + 0.015 * ScalaDis
            PTO2.Y = PTO1.Y
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            PTO1.X = PicRettX + 0.01 * ScalaDis
            PTO1.Y = PicRettY + hCord * ScalaDis - 0.01 * ScalaDis
            PTO2.X = PicRettX - 0.01 * ScalaDis
            PTO2.Y = PicRettY + hCord * ScalaDis + 0.01 * ScalaDis
            AreaGraf.DrawLine(PenBlu, PTO1, PTO2)
            PicRettL = 40.0!
            ' The 80 px box is centred on the vertical dimension line, 40 px to each side.
            PTO1.X = PicRettX - PicRettL
            ' Subtracting 9 (half the 18 px box height) centres the box on the slab mid-height.
            PTO1.Y = PicRettY + 0.5 * hCord * ScalaDis - 9
            If hBalc <> 0 Then
                AreaGraf.FillRectangle(Brushes.White, PTO1.X, PTO1.Y, 80.0!, 18.0!)
            Else
                AreaGraf.FillRectangle(Brushes.Yellow, PTO1.X, PTO1.Y, 80.0!, 18.0!)
            End If
            PTO1.X = PTO1.X + 0.3 * PicRettL
            ' The text is placed 2 px below the box top.
            PTO1.Y = PTO1.Y + 2
            AreaGraf.DrawString(ppStringa, pFont, Brushes.Blue, PTO1)
        End If
        '
        If My.Settings.FrmDisplay_Legenda = True Then
            ' The legend switches to a 1 px pen and a bold 12 pt font for the title. The dimension
            ' font, if any, is disposed first.
            auxPen.Dispose()
            If pFont IsNot Nothing Then pFont.Dispose()
            auxPen = New Pen(Color.Blue, 1)
            pFont = New Font("Arial", 12, FontStyle.Bold)
            '
            PTO1.X = xPic + 0.4 * Ldis
            PTO1.Y = yPic + 0.05 * Hdis
            ppStringa = "SEZIONE X"
            AreaGraf.DrawString(ppStringa, pFont, Brushes.Black, PTO1)
            '
            pFont.Dispose()
            ' The bar labels use 8 pt Arial.
            pFont = New Font("Arial", 8)
            ' Each leader is a 0.1 m diagonal, then 100 px across. Its text sits 13 px above the
            ' horizontal part.
            PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + 0.2 * bCord * ScalaDis
            ' The bottom-bar leader starts at the bar, 0.2 of the slab length from the face, and
            ' runs down-right.
            PTO1.Y = yPic + 0.4 * Hdis + 0.5 * hCord * ScalaDis - Coprif * ScalaDis
            PicRettL = 0.1 * ScalaDis
            PicRettH = PicRettL
            '
            PTO2.X = PTO1.X + PicRettL
            PTO2.Y = PTO1.Y + PicRettH
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            '
            PTO1.X = PTO2.X
            PTO1.Y = PTO2.Y
            PTO2.X = PTO1.X + 100.0!
            PTO2.Y = PTO1.Y
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            ' disegna quote testo armatura
            PTO1.Y = PTO1.Y - 13
            '
            If ArmForchettoni Then
                ' A hairpin is one bar, so a single label serves both faces and shows the larger
                ' of AsInf and AsSup. With both strings empty, a yellow box flags the missing
                ' value.
                If strAsInf = "" And strAsSup = "" Then
                    ppStringa = "As = A's = ??"
                    AreaGraf.FillRectangle(Brushes.Yellow, PTO1.X, PTO1.Y, 60.0!, 12.0!)
                Else
                    ' When AsInf and AsSup are equal, strAsInf is the one shown. Each letter f in
                    ' the stored string is displayed as ø.
                    If AsInf >= AsSup Then
                        If SolettaPiena = True Then
                            ' A solid slab is labelled per metre ("/ml."); otherwise the label is
                            ' per joist spacing interTrav, in cm.
                            ppStringa = "As = A's = " & Replace(strAsInf, "f", "ø") & " /ml."
                        Else
                            ' interTrav is formatted with no decimals and labelled in cm.
                            ppStringa = "As = A's = " & Replace(strAsInf, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                        End If
                    Else
                        If SolettaPiena = True Then
                            ppStringa = "As = A's = " & Replace(strAsSup, "f", "ø") & " /ml."
                        Else
                            ppStringa = "As = A's = " & Replace(strAsSup, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                        End If
                    End If
                End If
            Else
                ' Without hairpins, the bottom bar is labelled A's from strAsInf. A missing string
                ' shows "??" on a yellow box.
                If strAsInf = "" Then
                    ppStringa = "A's = ??"
                    AreaGraf.FillRectangle(Brushes.Yellow, PTO1.X, PTO1.Y, 60.0!, 12.0!)
                Else
                    If SolettaPiena = True Then
                        ppStringa = "A's = " & Replace(strAsInf, "f", "ø") & " /ml."
                    Else
                        ppStringa = "A's = " & Replace(strAsInf, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                    End If
                End If
            End If
            '
            AreaGraf.DrawString(ppStringa, pFont, Brushes.Blue, PTO1)
            '
            If Not ArmForchettoni Then
                PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + 0.2 * bCord * ScalaDis
                PTO1.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis
                PicRettL = 0.1 * ScalaDis
                PicRettH = PicRettL
                '
                PTO2.X = PTO1.X + PicRettL
                PTO2.Y = PTO1.Y - PicRettH
                AreaGraf.DrawLine(auxPen, PTO1, PTO2)
                '
                PTO1.X = PTO2.X
                PTO1.Y = PTO2.Y
                PTO2.X = PTO1.X + 100.0!
                PTO2.Y = PTO1.Y
                AreaGraf.DrawLine(auxPen, PTO1, PTO2)
                PTO1.Y = PTO1.Y - 13
                '
                If strAsSup = "" Then
                    ppStringa = "As = ??"
                    AreaGraf.FillRectangle(Brushes.Yellow, PTO1.X, PTO1.Y, 60.0!, 12.0!)
                Else
                    If SolettaPiena = True Then
                        ppStringa = "As = " & Replace(strAsSup, "f", "ø") & " /ml."
                    Else
                        ppStringa = "As = " & Replace(strAsSup, "f", "ø") & " / " & Format(interTrav, "0") & "cm."
                    End If
                End If
                AreaGraf.DrawString(ppStringa, pFont, Brushes.Blue, PTO1)
            End If
            '
            If ArmForchettoni Then
                ' With hairpins, the distribution leader starts one bar spacing right of the wall
                ' face.
                PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + diamArma * ScalaDis
            Else
                ' This leader is placed one bar spacing short of the slab end. If that would start
                ' left of the previous leader's end (PTO2.X), it moves to the slab end minus cover
                ' so the two labels do not overlap.
                If xPic + 0.05 * Ldis + b * ScalaDis + (bCord - diamArma) * ScalaDis > PTO2.X Then
                    PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + (bCord - diamArma) * ScalaDis
                Else
                    PTO1.X = xPic + 0.05 * Ldis + b * ScalaDis + (bCord - Coprif) * ScalaDis
                End If
            End If
            ' The leader starts one coeffAFF above the top bar line, on the distribution row, and
            ' rises to 0.1 m above the bar line.
            PTO1.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis - coeffAFF * ScalaDis
            PicRettL = 0.1 * ScalaDis
            PicRettH = PicRettL
            '
            PTO2.X = PTO1.X + PicRettL
            PTO2.Y = yPic + 0.4 * Hdis - 0.5 * hCord * ScalaDis + Coprif * ScalaDis - PicRettH
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            '
            PTO1.X = PTO2.X
            PTO1.Y = PTO2.Y
            PTO2.X = PTO1.X + 100.0!
            PTO2.Y = PTO1.Y
            AreaGraf.DrawLine(auxPen, PTO1, PTO2)
            PTO1.Y = PTO1.Y - 13
            '
            ppStringa = "Rip. 1ø" & FormatNumber(Dstaffe, "0") & " / " & FormatNumber(Pstaffe / 10, "0") & "cm."
            AreaGraf.DrawString(ppStringa, pFont, Brushes.Blue, PTO1)
        End If
        '
        PenR1.Dispose()
        PenR2.Dispose()
        PenBlu.Dispose()
        If auxPen IsNot Nothing Then auxPen.Dispose()
        If pFont IsNot Nothing Then pFont.Dispose()
        pBrushCordolo.Dispose()
        pBrushMuratura.Dispose()
        pBrushTrave.Dispose()
        pBrushTavelloni.Dispose()
        pBrushClsRip.Dispose()
        pBrushMarmo.Dispose()
        SolBrushCordolo.Dispose()
        SolBrushMuratura.Dispose()
        SolBrushTrave.Dispose()
        SolBrushTavelloni.Dispose()
        SolBrushClsRip.Dispose()
        SolBrushMarmo.Dispose()
    End Sub

#End Region

End Class
