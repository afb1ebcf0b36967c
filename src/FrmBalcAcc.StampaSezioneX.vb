' Reads print scales from text boxes, saves them to the user settings and creates a fresh
' Filestampa before any drawing is sent. StampaSezioneX then builds one pipe-delimited
' specification string per shape in the shared Specifica field and passes it to Filestampa's
' StampaSuperficie, stampaLinea, StampaCerchio or StampaTesto. Scala must already hold a valid
' value, because every coordinate is a length in metres multiplied by Scala and offset from a
' fixed origin. Fills taken from an image go through CaricaImmagineTmp and PicTmp, which write a
' temporary bitmap into DirImage whose path goes into the specification. Layers are sent in a
' fixed order: background, masonry, cordolo, beam, infill, flanges, bar, marble, dimension and
' legend.
Imports SIM_MSD11.ModStampa
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports SIM_MSD11.ModAllegati
Imports SIM_MSD11.FunzioniModuloFiscale
Imports System.Data.OleDb

Partial Public Class FrmBalcAcc
    Inherits Form

    ''' <summary>
    ''' Stampa dei Particolari: "scala 1:n" in TxtScalaDis, Scala = 1000/n mm per metro.
    ''' </summary>
    Public Sub StampaPartic()
        ' LeggiScala turns "scala 1:n" into millimetres per metre. For example, 1:20 gives 1000/20
        ' = 50, so a 0.3 m cordolo prints 15 wide.
        Scala = LeggiScala(TxtScalaDis, "Particolari")
        ' A zero return means LeggiScala has already shown its message and focused the box, so the
        ' method stops before saving settings or creating a print object.
        If Scala = 0 Then Exit Sub
        ' The raw text is saved rather than Scala, so the box can be refilled exactly as the user
        ' typed it.
        My.Settings.ScalaStampaPartic = TxtScalaDis.Text
        My.Settings.Save()
        ' A new print object is created for each run. The X and Y sections are then sent in that
        ' order to the same Filestampa.
        Filestampa = New SIM_MSD11.clsModStampa
        StampaSezioneX()
        StampaSezioneY()
    End Sub

    ''' <summary>
    ''' Stampa dei Diagrammi: ascisse 1:n, M e T con 1 cm = n kNm / kN, tutte come 1000/n.
    ''' </summary>
    Public Sub StampaDiagrammi()
        ' All three boxes are read before any check. Each invalid box shows its own message, and
        ' focus ends on the last invalid one.
        ScalaX = LeggiScala(TxtScalaX, "Diagrammi")
        ScalaM = LeggiScala(TxtScalaM, "Diagrammi")
        ScalaT = LeggiScala(TxtScalaT, "Diagrammi")
        ' Any one zero scale aborts the run, and none of the three settings is saved.
        If ScalaX = 0 Or ScalaM = 0 Or ScalaT = 0 Then Exit Sub
        My.Settings.ScalaX = TxtScalaX.Text
        My.Settings.ScalaM = TxtScalaM.Text
        My.Settings.ScalaT = TxtScalaT.Text
        My.Settings.Save()
        ' The moment diagram is sent to a fresh print object, so nothing from an earlier
        ' Particolari print is mixed in.
        Filestampa = New SIM_MSD11.clsModStampa
        StampaDiagrammaM()
    End Sub

    ''' <summary>
    ''' Returns 1000/n for a positive numeric n, else 0 after warning the user. Callers treat 0 as
    ''' failure, so a valid scale is never 0.
    ''' </summary>
    Private Function LeggiScala(Txt As TextBox, Titolo As String) As Single
        ' AndAlso keeps CSng from running on text that IsNumeric rejected. Zero and negative
        ' values fail the second test, so 1000/n never divides by zero.
        If IsNumeric(Txt.Text) AndAlso CSng(Txt.Text) > 0 Then Return 1000 / CSng(Txt.Text)
        MsgBox("Impossibile Procedere" & vbNewLine & vbNewLine & "Inserire la scala con formato numerico corretto", MsgBoxStyle.Critical, "Stampa " & Titolo)
        Txt.Focus()
        Return 0
    End Function

    ''' <summary>
    ''' Draws the X section from the beam dimensions and the FrmDisplay_ settings, using the current
    ''' Scala and Filestampa. Errors do not stop it: one message at the end reports whatever error
    ''' Err still holds.
    ''' </summary>
    Public Sub StampaSezioneX()

        ' Origin of the drawing in print units. Every coordinate below is this origin plus a
        ' length in metres times Scala.
        Dim Xorig! = 10, Yorig! = 10

        Dim msg$
        ' Vertex arrays are reused for every shape. Only indices 1 to 4 are used, and each shape
        ' overwrites the values it needs.
        Dim x!(), Y!()
        Dim Immagine As String
        Dim ImgBrush As String

        Dim larghCordolo! 'base=larghezza
        Dim Hcordolo! 'altezza
        Dim altBarraAncor!
        Dim larghBarraAncor!

        Dim marmoAltezza!

        Dim ToTav!
        Dim fo!, Hf!, Lp!, SpAnima!, SpAl!, tavTotal!
        Dim Testo$, TestoAltezza!
        Dim ii!

        Dim coloreCord_str As Color, coloreCord_long&

        Dim str_R As String, str_G As String, str_B As String

        Dim coloreBlu&
        ' Color.Blue is (0,0,255). The VB RGB packing R + 256*G + 65536*B gives 16711680, and that
        ' integer is what the Col and ColCamp fields expect.
        coloreBlu& = RGB(CInt(Color.Blue.R.ToString), CInt(Color.Blue.G.ToString), CInt(Color.Blue.B.ToString))

        '-------------- STAMPA LA SEZIONE X dell'acciaio-----------------

        fo = Bprof / 1000
        ' Profile sizes in millimetres become metres. A zero or negative height falls back to 0.05
        ' m, so the beam rectangle never collapses.
        Hf = Hprof / 1000
        If Hf <= 0 Then Hf = 0.05
        Lp = Lprof
        ' A zero length would make the beam, infill and dimension line vanish, so 1 m is drawn
        ' instead. The dimension text still uses Lprof.
        If Lp <= 0 Then Lp = 1

        SpAnima = spesAnima / 1000
        SpAl = spesAli / 1000
        ' hTav is divided by 100, so it is taken in centimetres. ToTav is in metres like the other
        ' lengths.
        ToTav = hTav / 100
        ' Height left for the concrete above the infill and lower flange. For example, Hf 0.20 -
        ' SpAl 0.01 - ToTav 0.06 = 0.13 m. It is clamped at 0 so the concrete band cannot turn
        ' upside down.
        tavTotal = Hf - SpAl - ToTav
        If tavTotal < 0 Then tavTotal = 0

        larghCordolo = My.Settings.FrmDisplay_BaseCordolo  'base da personalizzazione
        ' The cordolo width and height come from the display settings in metres, defaulting to 0.3
        ' and 0.5 when unset or not positive.
        If larghCordolo <= 0 Then larghCordolo = 0.3
        Hcordolo = My.Settings.FrmDisplay_AltezzaCordolo 'altezza da personalizzazione - default 0.5
        If Hcordolo <= 0 Then Hcordolo = 0.5

        'DIAMETRO Barra ancoraggio cordolo
        larghBarraAncor = My.Settings.FrmDisplay_FBarraAncoraggio
        ' The bar diameter is taken in millimetres, capped at 50 and defaulting to 8, then turned
        ' into metres. For example, 12 becomes 0.012.
        If larghBarraAncor > 50 Then larghBarraAncor = 50
        If larghBarraAncor <= 0 Then larghBarraAncor = 8
        ' From here larghBarraAncor is in metres. It drives the hole positions, the beam's
        ' vertical offset (1.5 diameters) and the legend text.
        larghBarraAncor = larghBarraAncor / 1000

        'LUNGHEZZA Barra ancoraggio cordolo
        altBarraAncor = My.Settings.FrmDisplay_LBarraAncoraggio


        ' From here on, any failing call, such as a missing image or an unwritable temp file,
        ' skips to the next statement, so later shapes are still drawn.
        On Error Resume Next

        ReDim x(4)
        ReDim Y(4)

        ' Stampo cordolo visibile anche con sfondo nero, bianco, personalizzato

        x(1) = Xorig : Y(1) = Yorig
        ' Background strip, one cordolo wide and three cordolo heights tall. The masonry bands,
        ' cordolo and edge line below all fit inside it.
        x(2) = x(1) + larghCordolo * Scala
        Y(2) = Y(1)
        x(3) = x(2)
        ' The three heights are top masonry band, cordolo, and bottom masonry band, from Yorig
        ' downwards in the order y grows.
        Y(3) = Y(2) + (3 * Hcordolo) * Scala
        x(4) = x(1) : Y(4) = Y(3)
        Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
        Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00") & "|"
        Specifica = Specifica & "Col=0|TipoCont=2|SpesCont=0|Campitura=7|ColCamp=0|"
        ' This is the only surface sent with True and TipoCont=2, unlike the layer fills that
        ' follow.
        Filestampa.StampaSuperficie(Specifica, True)


        ' Stampo la MURATURA - questo può essere CORDOLO o MURATURA
        If My.Settings.FrmDisplay_Muratura Then

            ' The first masonry band covers Yorig to Yorig + Hcordolo, directly above the cordolo
            ' band.
            x(1) = Xorig : Y(1) = Yorig
            x(2) = x(1) + larghCordolo * Scala
            Y(2) = Y(1)
            x(3) = x(2)
            Y(3) = Y(2) + (Hcordolo) * Scala
            x(4) = x(1) : Y(4) = Y(3)

            ' This is a prefix test on the setting, so any value starting with these eight
            ' characters counts. The cordolo, beam and other layers use exact Select Case matches
            ' instead.
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 8) = "Immagine" Then

                'Campitura con Bitmap
                If File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura) Then
                    ' Copies the chosen texture into PicTmp and saves it as a BMP under DirImage.
                    ' That saved path, not the original file, is what the print object receives.
                    CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura)
                    ImgBrush = "" & DirImage + "tmpMuratura.bmp"
                    PicTmp.Image.Save(ImgBrush, System.Drawing.Imaging.ImageFormat.Bmp)
                Else
                    ' With no image file found, FileImgBrush is sent empty but the surface is
                    ' still emitted with Campitura=8.
                    ImgBrush = ""
                End If

                Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & ImgBrush & "|hBrush=0|"
                Filestampa.StampaSuperficie(Specifica, False)
                ' The second masonry band starts two cordolo heights down and is one height tall,
                ' leaving the middle band for the cordolo.
                Y(1) = Yorig + 2 * (Hcordolo) * Scala
                Y(2) = Y(1)
                Y(3) = Y(1) + (Hcordolo) * Scala
                Y(4) = Y(3)
                Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & ImgBrush & "|hBrush=0|"
                Filestampa.StampaSuperficie(Specifica, False)

            End If

            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 6) = "Colore" Then

                'CAMPITURA CON COLORE
                coloreCord_str = My.Settings.FrmDisplay_ColoreMuratura
                str_R = coloreCord_str.R.ToString
                str_G = coloreCord_str.G.ToString
                str_B = coloreCord_str.B.ToString
                ' Only R, G and B are kept, so any alpha in the saved colour is dropped. The
                ' string round-trip yields the same 0 to 255 bytes that RGB packs into one
                ' integer.
                coloreCord_long = RGB(CInt(str_R), CInt(str_G), CInt(str_B))

                Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                ' Trim removes the leading space that Str puts before a non-negative number.
                Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(coloreCord_long)) & "|FileImgBrush=|hBrush=0|"
                Filestampa.StampaSuperficie(Specifica, False)
                Y(1) = Yorig + 2 * (Hcordolo) * Scala
                Y(2) = Y(1)
                Y(3) = Y(1) + (Hcordolo) * Scala
                Y(4) = Y(3)
                Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(coloreCord_long)) & "|FileImgBrush=|hBrush=0|"
                Filestampa.StampaSuperficie(Specifica, False)

            End If

            ' In Incastro mode, short diagonal hatch strokes run down the right edge of the
            ' cordolo, drawn instead of masonry bands.
            If Mid(My.Settings.FrmDisplay_CampituraMuratura, 1, 8) = "Incastro" Then
                x(1) = Xorig + larghCordolo * Scala : Y(1) = Yorig
                ' Each stroke goes 0.05 m to the left of the edge while dropping one thirtieth of
                ' the full height.
                x(2) = x(1) - 0.05 * Scala
                Y(2) = Y(1) + ((3 * Hcordolo) * Scala)

                'Linee di contorno interno al cordolo
                For ii = Y(1) To Y(2) - ((Y(2) - Y(1)) / 30) Step (Y(2) - Y(1)) / 30
                    Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(ii, "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(ii + (Y(2) - Y(1)) / 30, "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
                    Filestampa.stampaLinea(Specifica, True)
                Next
            End If
        End If

        ' Stampo il Cordolo se abilitato
        If My.Settings.FrmDisplay_Cordolo Then

            'SALDO CORDOLO
            x(1) = Xorig : Y(1) = Yorig + (Hcordolo * Scala)
            x(2) = x(1) + (larghCordolo * Scala)
            Y(2) = Y(1)
            x(3) = x(2)
            Y(3) = Y(2) + ((Hcordolo) * Scala)
            x(4) = x(1) : Y(4) = Y(3)


            'Controllo mi dice in quale modalità siamo: Immagine, Colore, Bianco per la stampa del Cordolo

            Select Case My.Settings.FrmDisplay_CampituraCordolo

                ' The match is exact, so case or trailing text in the setting falls through to
                ' Case Else.
                Case "Immagine"

                    'Campitura con Bitmap
                    Immagine = "" & My.Settings.FrmDisplay_ImmagineCordolo

                    If File.Exists(DirFileProg + Immagine) Then
                        CaricaImmagineTmp(DirFileProg + Immagine)
                        ImgBrush = "" & DirImage & "tmpCordolo.bmp"
                        PicTmp.Image.Save(ImgBrush, System.Drawing.Imaging.ImageFormat.Bmp)
                    Else
                        ImgBrush = ""
                    End If

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & ImgBrush & "|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                ' The cordolo colour comes from its own setting. It is packed exactly as in the
                ' masonry colour fill.
                Case "Colore"

                    coloreCord_str = My.Settings.FrmDisplay_ColoreCordolo
                    str_R = coloreCord_str.R.ToString
                    str_G = coloreCord_str.G.ToString
                    str_B = coloreCord_str.B.ToString
                    coloreCord_long = RGB(CInt(str_R), CInt(str_G), CInt(str_B))

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(coloreCord_long)) & "|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                ' Any other value, including an empty setting, gives an unpatterned fill with
                ' ColCamp 16777215, which is RGB(255,255,255).
                Case Else

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=16777215|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

            End Select

            'rettangolo dei fori superiori

            'FORO ( )

            x(1) = Xorig + (0.75 * larghBarraAncor * Scala)
            Y(1) = Yorig + (Hcordolo * Scala) + (0.75 * larghBarraAncor * Scala)
            x(2) = x(1) + (0.5 * larghBarraAncor * Scala)
            Y(2) = Y(1)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim$(Str$(coloreBlu)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaCerchio(Specifica, False)

            'FORO ( ) sopra 2^ giro

            x(1) = Xorig + (larghCordolo * Scala) - (0.75 * larghBarraAncor * Scala)
            Y(1) = Yorig + (Hcordolo * Scala) + (0.75 * larghBarraAncor * Scala)
            x(2) = x(1) + (0.5 * larghBarraAncor * Scala)
            Y(2) = Y(1)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim$(Str$(coloreBlu)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaCerchio(Specifica, False)

            'FORO ( ) del 2^ giro in basso

            x(1) = Xorig + (0.75 * larghBarraAncor * Scala)
            ' The bottom holes sit 0.75 diameter above the cordolo's lower edge at Yorig +
            ' 2*Hcordolo.
            Y(1) = Yorig + (2 * Hcordolo * Scala) - (0.75 * larghBarraAncor * Scala)
            x(2) = x(1) + (0.5 * larghBarraAncor * Scala)
            Y(2) = Y(1)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim$(Str$(coloreBlu)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaCerchio(Specifica, False)

            'FORO ( )  del 2^ giro

            x(1) = Xorig + (larghCordolo * Scala) - (0.75 * larghBarraAncor * Scala)
            Y(1) = Yorig + (2 * Hcordolo * Scala) - (0.75 * larghBarraAncor * Scala)
            x(2) = x(1) + (0.5 * larghBarraAncor * Scala)
            Y(2) = Y(1)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim$(Str$(coloreBlu)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaCerchio(Specifica, False)

        End If

        ' This vertical edge spans all three bands at the cordolo's right side, whatever layers
        ' are enabled.
        x(1) = Xorig + larghCordolo * Scala : Y(1) = Yorig
        x(2) = x(1)
        Y(2) = Y(1) + (3 * Hcordolo) * Scala

        'Linea verticale - altezza massima
        Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
        ' The line thickness is 0.5 cm of real size. For example, Scala 50 gives 0.25.
        Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=" & Format((0.5 * Scala) / 100, "0.00") & "|"
        Filestampa.stampaLinea(Specifica, True)

        ' Stampo TRAVE

        x(1) = Xorig + (0.5 * larghCordolo * Scala) : Y(1) = Yorig + (Hcordolo * Scala) + (1.5 * larghBarraAncor * Scala)
        ' The beam's right end is Lp past the cordolo's right face, so its drawn length is
        ' 0.5*larghCordolo + Lp.
        x(2) = Xorig + (larghCordolo * Scala) + (Lp * Scala)
        Y(2) = Y(1)
        x(3) = x(2)
        ' The beam is Hf tall, so its lower edge is the reference for the infill and flange lines
        ' below.
        Y(3) = Y(2) + (Hf * Scala)
        x(4) = x(1) : Y(4) = Y(3)


        'Controllo mi dice in quale modalità siamo: Immagine, Colore, Bianco per la stampa della Trave
        Select Case My.Settings.FrmDisplay_CampituraTrave

            Case "Immagine"

                'Campitura con Bitmap
                Immagine = "" & My.Settings.FrmDisplay_ImmagineTrave

                If File.Exists(DirFileProg + Immagine) Then
                    CaricaImmagineTmp(DirFileProg + Immagine)
                    ImgBrush = "" & DirImage & "tmpTrave.bmp"
                    PicTmp.Image.Save(ImgBrush, System.Drawing.Imaging.ImageFormat.Bmp)
                Else
                    ImgBrush = ""
                End If

                Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & ImgBrush & "|hBrush=0|"
                Filestampa.StampaSuperficie(Specifica, False)

            Case "Colore"

                coloreCord_str = My.Settings.FrmDisplay_ColoreTrave
                str_R = coloreCord_str.R.ToString
                str_G = coloreCord_str.G.ToString
                str_B = coloreCord_str.B.ToString
                coloreCord_long = RGB(CInt(str_R), CInt(str_G), CInt(str_B))

                Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(coloreCord_long)) & "|FileImgBrush=|hBrush=0|"
                Filestampa.StampaSuperficie(Specifica, False)

            Case Else
                Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=16777215|FileImgBrush=|hBrush=0|"
                Filestampa.StampaSuperficie(Specifica, False)

        End Select

        'ACCIAIO
        If presTav = True Then

            'rettangolo prendi misura IP

            x(1) = Xorig + (larghCordolo * Scala) : Y(1) = Yorig + (Hcordolo * Scala) + (1.5 * larghBarraAncor * Scala) + (Hf * Scala) - SpAl * Scala - (ToTav * Scala)
            x(2) = x(1) + (Lp * Scala)
            Y(2) = Y(1)
            x(3) = x(2)
            Y(3) = Y(2) + (ToTav * Scala)
            x(4) = x(1) : Y(4) = Y(3)


            'Controllo mi dice in quale modalità siamo: Immagine, Colore, Bianco per la stampa dei Tavelloni
            Select Case My.Settings.FrmDisplay_CampituraTavelloni

                Case "Immagine"

                    'Campitura con Bitmap
                    Immagine = "" & My.Settings.FrmDisplay_ImmagineTavelloni

                    If File.Exists(DirFileProg + Immagine) Then
                        CaricaImmagineTmp(DirFileProg + Immagine)
                        ImgBrush = "" & DirImage + "tmpTavelloni.bmp"
                        PicTmp.Image.Save(ImgBrush, System.Drawing.Imaging.ImageFormat.Bmp)
                    Else
                        ImgBrush = ""
                    End If

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & ImgBrush & "|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                Case "Colore"

                    coloreCord_str = My.Settings.FrmDisplay_ColoreTavelloni
                    str_R = coloreCord_str.R.ToString
                    str_G = coloreCord_str.G.ToString
                    str_B = coloreCord_str.B.ToString
                    coloreCord_long = RGB(CInt(str_R), CInt(str_G), CInt(str_B))

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(coloreCord_long)) & "|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                Case Else
                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=16777215|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

            End Select

            'clc rettangolo ACCIAIO
            Y(1) = Y(1) - (tavTotal * Scala)
            Y(2) = Y(1)
            ' If tavTotal was clamped to 0, the band has zero height, though a surface is still
            ' sent.
            Y(3) = Y(3) - (ToTav * Scala)
            Y(4) = Y(3)

            'Controllo mi dice in quale modalità siamo: Immagine, Colore, Bianco per la stampa del Cls
            Select Case My.Settings.FrmDisplay_CampituraClsRiemp
                ' The concrete band's fill setting has the same three modes as the other layers,
                ' with its own image, colour and temporary file name.
                Case "Immagine"

                    If File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp) Then
                        CaricaImmagineTmp(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
                        ImgBrush = "" + DirImage + "tmpCls.bmp"
                        PicTmp.Image.Save(ImgBrush, System.Drawing.Imaging.ImageFormat.Bmp)
                    Else
                        ImgBrush = ""
                    End If

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & ImgBrush & "|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                Case "Colore"

                    coloreCord_str = My.Settings.FrmDisplay_ColoreClsRiemp
                    str_R = coloreCord_str.R.ToString
                    str_G = coloreCord_str.G.ToString
                    str_B = coloreCord_str.B.ToString
                    coloreCord_long = RGB(CInt(str_R), CInt(str_G), CInt(str_B))

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(coloreCord_long)) & "|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                Case Else
                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=16777215|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

            End Select

        End If

        'Linee delle ali del profilo IP / HE
        If Mid(SiglaProf, 1, 2) = "IP" Or Mid(SiglaProf, 1, 2) = "HE" Then
            x(1) = Xorig + (0.5 * larghCordolo * Scala)
            ' The upper flange line is SpAl below the beam top and spans the beam's full drawn
            ' length from mid-cordolo.
            Y(1) = Yorig + (Hcordolo * Scala) + (1.5 * larghBarraAncor * Scala) + (SpAl * Scala)
            x(2) = Xorig + (larghCordolo * Scala) + (Lp * Scala)
            Y(2) = Y(1)
            x(3) = x(2)
            Y(3) = Y(2) + (Hf * Scala)
            x(4) = x(1) : Y(4) = Y(3)

            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)

            ' The lower flange line is SpAl above the beam's lower edge. It is sent with the same
            ' x range as the upper one.
            Y(1) = Yorig + (Hcordolo * Scala) + (1.5 * larghBarraAncor * Scala) + (Hf * Scala) - (SpAl * Scala)
            Y(2) = Y(1)

            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        End If


        '************************************************************************************
        'BARRA DI ANCORAGGIO

        If My.Settings.FrmDisplay_BarraAncoraggio Then
            'Valore di default se la lunghezza della barra e' zero
            If altBarraAncor <= 0 Then altBarraAncor = 0.05 ' =5cm

            ' The bar is capped at the beam's drawn length, 0.5*larghCordolo + Lp, so it never
            ' runs past the beam end.
            If altBarraAncor >= (0.5 * larghCordolo) + Lp Then altBarraAncor = ((0.5 * larghCordolo) + Lp)

            x(1) = Xorig + (0.5 * larghCordolo * Scala)
            ' The bar runs just under the upper flange, offset by a further 0.5 cm, which is half
            ' a centimetre of real size like its line thickness.
            Y(1) = Yorig + (Hcordolo * Scala) + (1.5 * larghBarraAncor * Scala) + (SpAl * Scala) + (0.5 * Scala) / 100
            x(2) = x(1) + (altBarraAncor * Scala)
            Y(2) = Y(1)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=" & Format((0.5 * Scala) / 100, "0.00") & "|"
            Filestampa.stampaLinea(Specifica, True)

            'tratto inclinato della barra
            x(2) = x(1) - (0.4 * larghCordolo * Scala)
            Y(2) = Y(1) + (0.5 * Hcordolo * Scala)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=" & Format((0.5 * Scala) / 100, "0.00") & "|"
            Filestampa.stampaLinea(Specifica, True)
        End If

        If My.Settings.FrmDisplay_Marmo Then
            '------------------ STAMPA COORDINATE MARMO ----------------- 
            marmoAltezza = My.Settings.FrmDisplay_SpessoreMarmo
            ' The marble thickness setting is taken in centimetres and turned into metres, like
            ' hTav.
            marmoAltezza /= 100
            x(1) = Xorig + (larghCordolo * Scala)
            ' The marble sits directly on the beam top: its lower edge equals the beam's top y. It
            ' spans the same Lp as the infill.
            Y(1) = Yorig + (Hcordolo * Scala) + (1.5 * larghBarraAncor * Scala) - (marmoAltezza * Scala)
            x(2) = x(1) + (Lp * Scala)
            Y(2) = Y(1)
            x(3) = x(2)
            Y(3) = Y(2) + (marmoAltezza * Scala)
            x(4) = x(1) : Y(4) = Y(3)

            Select Case My.Settings.FrmDisplay_CampituraMarmo

                Case "Immagine"

                    'Campitura con Bitmap
                    Immagine = "" & My.Settings.FrmDisplay_ImmagineMarmo

                    If File.Exists(DirFileProg + Immagine) Then
                        CaricaImmagineTmp(DirFileProg + Immagine)
                        ImgBrush = "" & DirImage & "tmpMarmo.bmp"
                        PicTmp.Image.Save(ImgBrush, System.Drawing.Imaging.ImageFormat.Bmp)
                    Else
                        ImgBrush = ""
                    End If

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" & ImgBrush & "|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                Case "Colore"

                    coloreCord_str = My.Settings.FrmDisplay_ColoreMarmo
                    str_R = coloreCord_str.R.ToString
                    str_G = coloreCord_str.G.ToString
                    str_B = coloreCord_str.B.ToString
                    coloreCord_long = RGB(CInt(str_R), CInt(str_G), CInt(str_B))

                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(coloreCord_long)) & "|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)

                Case Else
                    Specifica = "|nVert=4|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00")
                    Specifica = Specifica & "|x3=" & Format(x(3), "0.00") & "|y3=" & Format(Y(3), "0.00") & "|x4=" & Format(x(4), "0.00") & "|y4=" & Format(Y(4), "0.00")
                    Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=7|ColCamp=16777215|FileImgBrush=|hBrush=0|"
                    Filestampa.StampaSuperficie(Specifica, False)
            End Select
        End If

        If My.Settings.FrmDisplay_DisQuote Then
            ' The label uses Lprof, not the defaulted Lp, so a zero length reads as L = 0.00 while
            ' the line is drawn 1 m long.
            Testo = " L = " & Format(Lprof, "0.00") & "m. "
            x(1) = Xorig + (larghCordolo * Scala)
            ' The dimension line sits 10 cm below the cordolo band and spans the free length, from
            ' the cordolo face to the beam end.
            Y(1) = Yorig + (2 * Hcordolo * Scala) + (10 * Scala / 100)
            x(2) = x(1) + (Lp * Scala)
            Y(2) = Y(1)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)

            ' Each tick is a thick diagonal stroke reaching 1 cm each side of its end point. Only
            ' the right end also gets a 2 cm vertical stroke.
            Specifica = "|x1=" & Format(x(1) + (1 * Scala / 100), "0.00") & "|y1=" & Format(Y(1) - (1 * Scala / 100), "0.00") & "|x2=" & Format(x(1) - (1 * Scala / 100), "0.00") & "|y2=" & Format(Y(1) + (1 * Scala / 100), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=" & Format((0.5 * Scala) / 100, "0.00") & "|"
            Filestampa.stampaLinea(Specifica, True)
            Specifica = "|x1=" & Format(x(2), "0.00") & "|y1=" & Format(Y(2) - (2 * Scala / 100), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2) + (2 * Scala / 100), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
            Specifica = "|x1=" & Format(x(2) + (1 * Scala / 100), "0.00") & "|y1=" & Format(Y(2) - (1 * Scala / 100), "0.00") & "|x2=" & Format(x(2) - (1 * Scala / 100), "0.00") & "|y2=" & Format(Y(2) + (1 * Scala / 100), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=" & Format((0.5 * Scala) / 100, "0.00") & "|"
            Filestampa.stampaLinea(Specifica, True)

            ' The text starts 5 cm left of the span's middle, so it sits roughly centred above the
            ' line, 2.5 cm higher.
            x(1) = Xorig + (larghCordolo * Scala) + (0.5 * Lp * Scala) - (5 * Scala / 100)
            ' Text heights are real sizes times Scala. For example, 10 cm at Scala 50 gives 5.
            TestoAltezza! = 10 * Scala / 100
            ' A non-positive length swaps the colours, white text on an opaque blue background, so
            ' the defaulted drawing stands out. Otherwise the text is blue on opaque white.
            If Lprof <= 0 Then
                Specifica = "|Testo=" & Testo & "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1) - (2.5 * Scala / 100), "0.00") & "|Carattere=Arial|Altezza=" & Format(TestoAltezza!, "0.00") & _
                                                "|Col=16777215|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=True|ColoreOpaco=" & Trim$(Str$(coloreBlu)) & "|NCar=0|"
            Else
                Specifica = "|Testo=" & Testo & "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1) - (2.5 * Scala / 100), "0.00") & "|Carattere=Arial|Altezza=" & Format(TestoAltezza!, "0.00") & _
                                                "|Col=" & Trim$(Str$(coloreBlu)) & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=True|ColoreOpaco=16777215|NCar=0|"
            End If

            Filestampa.StampaTesto(Specifica, False)

        End If

        'LEGENDA DEL PROFILO TRAVE
        If My.Settings.FrmDisplay_Legenda Then
            '----- Lettere Indicanti la Sezione X
            x(1) = Xorig + (2 * larghCordolo * Scala)
            Y(1) = Yorig
            Testo = "SEZIONE X"
            TestoAltezza! = 12 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|Carattere=Arial|Altezza=" & Format(TestoAltezza!, "0.00") & _
                                            "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)

            'Linea sopra descrizione della trave indicata da freccia in Sezione X
            x(1) = Xorig + (0.8 * larghCordolo * Scala)
            ' The leader starts inside the beam near the cordolo, at mid beam height. It goes 15
            ' cm diagonally, then 25 cm horizontally, where the label sits 1 cm right and 4 cm
            ' above.
            Y(1) = Yorig + (Hcordolo * Scala) + (1.5 * larghBarraAncor * Scala) + (0.5 * Hf * Scala)
            x(2) = x(1) + (15 * Scala / 100)
            Y(2) = Y(1) + (15 * Scala / 100)

            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)

            x(1) = x(2)
            Y(1) = Y(2)
            x(2) = x(1) + (25 * Scala / 100)
            Y(2) = Y(1)
            Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)

            '---- Lettera che indica il profilo TRave
            x(1) = x(1) + (1 * Scala / 100)
            Y(1) = Y(1) - (4 * Scala / 100)
            TestoAltezza! = 10 * Scala / 100
            ' An empty designation prints Profilo ?? with inverted colours, like the zero-length
            ' dimension label.
            If SiglaProf = "" Then
                Testo = "Profilo " & "??"

                Specifica = "|Testo=" & Testo & "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|Carattere=Arial|Altezza=" & Format(TestoAltezza!, "0.00") & _
                                                "|Col=16777215|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=True|ColoreOpaco=" & Trim$(Str$(coloreBlu)) & "|NCar=0|"
            Else
                Testo = "Profilo " & SiglaProf
                Specifica = "|Testo=" & Testo & "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|Carattere=Arial|Altezza=" & Format(TestoAltezza!, "0.00") & _
                                               "|Col=" & Trim$(Str$(coloreBlu)) & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            End If
            Filestampa.StampaTesto(Specifica, False)

            'BARRA DI ANCORAGGIO

            If My.Settings.FrmDisplay_BarraAncoraggio Then
                'linea di richiamo della barra
                x(1) = Xorig + (0.45 * larghCordolo * Scala)
                Y(1) = Yorig + (Hcordolo * Scala) + (5.5 * Scala / 100)
                x(2) = Xorig + (0.8 * larghCordolo * Scala) + (15 * Scala / 100)
                Y(2) = Y(1) + (26 * Scala / 100)

                Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=0|"
                Filestampa.stampaLinea(Specifica, True)

                x(1) = x(2)
                Y(1) = Y(2)
                x(2) = x(1) + (35 * Scala / 100)
                Y(2) = Y(1)
                Specifica = "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|x2=" & Format(x(2), "0.00") & "|y2=" & Format(Y(2), "0.00") & "|Col=" & Trim$(Str$(coloreBlu)) & "|TipoCont=0|SpesCont=0|"
                Filestampa.stampaLinea(Specifica, True)

                ' The diameter goes back to millimetres. Str adds a leading space, so 8 mm reads
                ' "ø 8".
                Testo = "Barra Ancoraggio ø" & Str(larghBarraAncor * 1000)

                x(1) = x(1) + (1 * Scala / 100)
                Y(1) = Y(1) - (4 * Scala / 100)
                TestoAltezza! = 10 * Scala / 100

                Specifica = "|Testo=" & Testo & "|x1=" & Format(x(1), "0.00") & "|y1=" & Format(Y(1), "0.00") & "|Carattere=Arial|Altezza=" & Format(TestoAltezza!, "0.00") & _
                                               "|Col=" & Trim$(Str$(coloreBlu)) & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
                Filestampa.StampaTesto(Specifica, False)
            End If

        End If

        ' Reports the error still recorded in Err after all shapes have been attempted. Shapes
        ' whose calls failed are simply missing from the output.
        If Err.Number <> 0 Then
            msg$ = "Errore nella Stampa della Sezione." + vbCrLf
            msg$ = msg$ + Err.Description + vbCrLf
            MsgBox(msg$, MsgBoxStyle.Critical, "Stampa Particolari")
        End If

        ' Turns normal error handling back on before returning, so the caller is not left in
        ' Resume Next mode.
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Replaces PicTmp's image with a copy of the file. Callers then save it as a BMP under
    ''' DirImage.
    ''' </summary>
    Private Sub CaricaImmagineTmp(ByVal percorso As String)
        ' The old image is held so it can be disposed only after PicTmp points to the new one.
        ' PicTmp never shows a disposed image.
        Dim vecchia As Image = PicTmp.Image
        Using img As Image = Image.FromFile(percorso)
            ' Copying into a new Bitmap lets Using dispose the loaded image, which releases the
            ' file that Image.FromFile keeps locked.
            PicTmp.Image = New Bitmap(img)
        End Using
        ' The first call finds PicTmp empty, so there is nothing to dispose.
        If vecchia IsNot Nothing Then vecchia.Dispose()
    End Sub

End Class
