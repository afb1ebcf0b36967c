Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

#Region "Variabili a livello di Modulo"

#End Region

#Region "Sezione delle subroutine"

    '----------------------------------------------------------
    'routine che disegna il profilo della trave
    Sub StampaProfilo(xPin As Single, yPin As Single)

        Dim Prof As PointF()
        Dim b As Single
        Dim h As Single
        Dim Stmp As Single
        Dim Atmp As Single

        ' Each size is divided by 1000 before scaling, so Bprof = 200 with Scala = 100 gives b =
        ' 0.2 and a drawn width of 20.
        b = Bprof / 1000 : h = Hprof / 1000 : Stmp = spesAnima / 1000 : Atmp = spesAli / 1000
        ' A zero or negative height becomes 0.05, so the outline still has some height; the width
        ' is not checked.
        If h <= 0 Then h = 0.05

        ' Only the first three characters of the upper-cased code are compared, except for H,
        ' where one character is enough, so any code starting with H takes the I-shape branch.
        If Mid(UCase(SiglaProf), 1, 3) = "IPN" Or Mid(UCase(SiglaProf), 1, 3) = "IPE" Or Mid(UCase(SiglaProf), 1, 1) = "H" Then
            'profilo ad I
            ReDim Prof(11)
            ' The vertices run along the top flange, step in by half of (b - Stmp) to the web, go
            ' down the web, out along the bottom flange, then back up the other side. With b =
            ' 0.2, Stmp = 0.01 and Scala = 100, each step is 0.5 * 0.19 * 100 = 9.5.
            Prof(0).X = xPin : Prof(0).Y = yPin
            Prof(1).X = Prof(0).X + b * Scala : Prof(1).Y = Prof(0).Y
            Prof(2).X = Prof(1).X : Prof(2).Y = Prof(1).Y + Atmp * Scala
            Prof(3).X = Prof(2).X - 0.5 * (b - Stmp) * Scala : Prof(3).Y = Prof(2).Y
            Prof(4).X = Prof(3).X : Prof(4).Y = Prof(3).Y + (h - 2 * Atmp) * Scala
            Prof(5).X = Prof(4).X + 0.5 * (b - Stmp) * Scala : Prof(5).Y = Prof(4).Y
            Prof(6).X = Prof(5).X : Prof(6).Y = Prof(5).Y + Atmp * Scala
            Prof(7).X = Prof(6).X - b * Scala : Prof(7).Y = Prof(6).Y
            Prof(8).X = Prof(7).X : Prof(8).Y = Prof(7).Y - Atmp * Scala
            Prof(9).X = Prof(8).X + 0.5 * (b - Stmp) * Scala : Prof(9).Y = Prof(8).Y
            Prof(10).X = Prof(9).X : Prof(10).Y = Prof(9).Y - (h - 2 * Atmp) * Scala
            Prof(11).X = Prof(10).X - 0.5 * (b - Stmp) * Scala : Prof(11).Y = Prof(10).Y
            ' The format is nVert followed by 1-based xN and yN pairs, each written with two
            ' decimals.
            Specifica = "|nVert=12"
            For i As Integer = 1 To 12
                Specifica = Specifica + "|x" & Trim(Str(i)) & "=" & Format(Prof(i - 1).X, "0.00") & "|y" & Trim(Str(i)) & "=" & Format(Prof(i - 1).Y, "0.00")
            Next i

            Select Case My.Settings.FrmDisplay_CampituraTrave
                Case "Immagine"
                    Dim Fimg As String
                    ' When the image exists, it is loaded into PicTmp and re-saved as tmpTrave.bmp
                    ' in DirImage. When it is missing, FileImgBrush stays empty but Campitura is
                    ' still 8.
                    If File.Exists(dirFileProg + My.Settings.FrmDisplay_ImmagineTrave) = True Then
                        CaricaImmagineTmp(dirFileProg + My.Settings.FrmDisplay_ImmagineTrave)
                        Fimg = DirImage + "tmpTrave.bmp"
                        PicTmp.Image.Save(Fimg, ImageFormat.Bmp)
                    Else
                        Fimg = ""
                    End If
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" + Fimg + "|hBrush=0|"
                Case "Colore"
                    Dim Col As Color = My.Settings.FrmDisplay_ColoreClsRiemp
                    ' RGB returns R + 256*G + 65536*B, so pure red (255, 0, 0) gives 255. The
                    ' ToString values are converted back to numbers implicitly.
                    Dim LngColor As Long = RGB(Col.R.ToString, Col.G.ToString, Col.B.ToString)
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(LngColor)) & "|FileImgBrush=|hBrush=0|"
                Case Else
                    ' 16777215 is the value RGB(255, 255, 255) returns.
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=16777215|FileImgBrush=|hBrush=0|"
            End Select

            Filestampa.StampaSuperficie(Specifica, False)
        Else
            '12.2.4 determinazione delle coordinate geometriche del profilo di sezione dell'elemento
            '12.2.4.1 sezioni rettangolari piene
            ReDim Prof(3)
            ' The corners run from top-left to top-right, bottom-right and bottom-left, each taken
            ' from the one before it.
            Prof(0).X = xPin : Prof(0).Y = yPin
            Prof(1).X = Prof(0).X + b * Scala : Prof(1).Y = Prof(0).Y
            Prof(2).X = Prof(1).X : Prof(2).Y = Prof(1).Y + h * Scala
            Prof(3).X = Prof(2).X - b * Scala : Prof(3).Y = Prof(2).Y
            Specifica = "|nVert=4"
            For i As Integer = 1 To 4
                Specifica = Specifica + "|x" & Trim(Str(i)) & "=" & Format(Prof(i - 1).X, "0.00") & "|y" & Trim(Str(i)) & "=" & Format(Prof(i - 1).Y, "0.00")
            Next i

            ' This fill selection repeats the I-shape one exactly, so any change must be made in
            ' both places.
            Select Case My.Settings.FrmDisplay_CampituraTrave
                Case "Immagine"
                    Dim Fimg As String
                    If File.Exists(dirFileProg + My.Settings.FrmDisplay_ImmagineTrave) = True Then
                        CaricaImmagineTmp(dirFileProg + My.Settings.FrmDisplay_ImmagineTrave)
                        Fimg = DirImage + "tmpTrave.bmp"
                        PicTmp.Image.Save(Fimg, ImageFormat.Bmp)
                    Else
                        Fimg = ""
                    End If
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=8|ColCamp=0|FileImgBrush=" + Fimg + "|hBrush=0|"
                Case "Colore"
                    Dim Col As Color = My.Settings.FrmDisplay_ColoreClsRiemp
                    Dim LngColor As Long = RGB(Col.R.ToString, Col.G.ToString, Col.B.ToString)
                    Specifica = Specifica + "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(LngColor)) & "|FileImgBrush=|hBrush=0|"
                Case Else
                    Specifica += "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=16777215|FileImgBrush=|hBrush=0|"
            End Select

            Filestampa.StampaSuperficie(Specifica, False)

        End If


    End Sub

#End Region

End Class
