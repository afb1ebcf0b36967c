' Stand-in for the maker's print module SIM_MSD11, a renderer that drives the printer. This plain
' replacement draws each line, surface, circle and text it is given, in page millimetres (origin
' top left, y down), onto an A4 page image that it writes to Image\Stampa_<data e ora>.png beside
' the program after every element. Each element comes as "|chiave=valore|..." in the current
' culture; the flag of each call is not used here.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports FENRATRA._2024.ModFENRATRA

Namespace Global.SIM_MSD11

    Public Class clsModStampa
        Private Const PxMm As Single = 5
        Private ReadOnly Pagina As New Bitmap(CInt(210 * PxMm), CInt(297 * PxMm))
        Private ReadOnly NomeFile As String

        Public Sub New()
            Dim dir As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Image")
            IO.Directory.CreateDirectory(dir)
            NomeFile = IO.Path.Combine(dir, "Stampa_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".png")
            Using g As Graphics = Graphics.FromImage(Pagina)
                g.Clear(Color.White)
            End Using
        End Sub

        Private Function Num(chiave As String, Specifica As String) As Single
            Dim v As String = Estrai_Valore("|" & chiave & "=", Specifica)
            Return If(IsNumeric(v), CSng(v) * PxMm, 0)
        End Function

        Private Function Colore(chiave As String, Specifica As String) As Color
            Return ColorTranslator.FromOle(CInt(Val(Estrai_Valore("|" & chiave & "=", Specifica))))
        End Function

        Private Function Penna(Specifica As String) As Pen
            Dim p As New Pen(Colore("Col", Specifica), Math.Max(1, Num("SpesCont", Specifica)))
            Select Case Val(Estrai_Valore("|TipoCont=", Specifica))
                Case 1 : p.DashStyle = DashStyle.DashDot
                Case 2 : p.DashStyle = DashStyle.Dash
            End Select
            Return p
        End Function

        Private Sub Disegna(azione As Action(Of Graphics))
            Using g As Graphics = Graphics.FromImage(Pagina)
                g.SmoothingMode = SmoothingMode.AntiAlias
                azione(g)
            End Using
            Pagina.Save(NomeFile, Imaging.ImageFormat.Png)
        End Sub

        Public Sub stampaLinea(Specifica As String, flag As Boolean)
            Disegna(Sub(g) g.DrawLine(Penna(Specifica), Num("x1", Specifica), Num("y1", Specifica), Num("x2", Specifica), Num("y2", Specifica)))
        End Sub

        'Campitura: 6 colore pieno ColCamp, 7 nessuna, 8 immagine FileImgBrush
        Public Sub StampaSuperficie(Specifica As String, flag As Boolean)
            Dim n As Integer = CInt(Val(Estrai_Valore("|nVert=", Specifica)))
            If n < 2 Then Exit Sub
            Dim pt(n - 1) As PointF
            For i As Integer = 1 To n
                pt(i - 1) = New PointF(Num("x" & i, Specifica), Num("y" & i, Specifica))
            Next
            Disegna(Sub(g)
                        Select Case Val(Estrai_Valore("|Campitura=", Specifica))
                            Case 6
                                g.FillPolygon(New SolidBrush(Colore("ColCamp", Specifica)), pt)
                            Case 8
                                Dim f As String = Estrai_Valore("|FileImgBrush=", Specifica)
                                If IO.File.Exists(f) Then g.FillPolygon(New TextureBrush(Image.FromFile(f)), pt)
                        End Select
                        g.DrawPolygon(Penna(Specifica), pt)
                    End Sub)
        End Sub

        'Centro x1,y1 e un punto della circonferenza x2,y2
        Public Sub StampaCerchio(Specifica As String, flag As Boolean)
            Dim xc As Single = Num("x1", Specifica), yc As Single = Num("y1", Specifica)
            Dim r As Single = CSng(Math.Sqrt((Num("x2", Specifica) - xc) ^ 2 + (Num("y2", Specifica) - yc) ^ 2))
            Disegna(Sub(g) g.DrawEllipse(Penna(Specifica), xc - r, yc - r, 2 * r, 2 * r))
        End Sub

        'Altezza in punti tipografici, Angolo in gradi antiorari
        Public Sub StampaTesto(Specifica As String, flag As Boolean)
            Dim stile As FontStyle = FontStyle.Regular
            If Estrai_Valore("|Grassetto=", Specifica) = "True" Then stile = stile Or FontStyle.Bold
            If Estrai_Valore("|Corsivo=", Specifica) = "True" Then stile = stile Or FontStyle.Italic
            If Estrai_Valore("|Sottolineato=", Specifica) = "True" Then stile = stile Or FontStyle.Underline
            If Estrai_Valore("|Barrato=", Specifica) = "True" Then stile = stile Or FontStyle.Strikeout
            Dim h As Single = Math.Max(1, Num("Altezza", Specifica) * 0.3528F)
            Dim testo As String = Estrai_Valore("|Testo=", Specifica)
            Disegna(Sub(g)
                        Using fnt As New Font(CStr(Estrai_Valore("|Carattere=", Specifica)), h, stile, GraphicsUnit.Pixel)
                            g.TranslateTransform(Num("x1", Specifica), Num("y1", Specifica))
                            g.RotateTransform(-CSng(Val(Estrai_Valore("|Angolo=", Specifica))))
                            If Estrai_Valore("|Opaco=", Specifica) = "True" Then
                                g.FillRectangle(New SolidBrush(Colore("ColoreOpaco", Specifica)), New RectangleF(PointF.Empty, g.MeasureString(testo, fnt)))
                            End If
                            g.DrawString(testo, fnt, New SolidBrush(Colore("Col", Specifica)), 0, 0)
                        End Using
                    End Sub)
        End Sub
    End Class
End Namespace
