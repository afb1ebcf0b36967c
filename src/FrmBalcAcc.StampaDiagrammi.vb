' Builds the printed sheet for a uniformly loaded cantilever, fixed at x = 0. It draws, from top
' to bottom, a strip of load bands above the beam, an optional legend and dimension line, and then
' the bending-moment and shear diagrams. Every shape goes to Filestampa as a pipe-delimited
' key=value string held in the shared Specifica field: segments through stampaLinea, filled
' quadrilaterals through StampaSuperficie and text through StampaTesto. Horizontal positions scale
' span metres by Scala. Vertical layout offsets use Scala/100, and diagram heights use ScalaM/100
' and ScalaT/100, so ScalaX, ScalaM, ScalaT, Lprof, QtSLU and intProf must be set before the call.
Partial Public Class FrmBalcAcc
    Inherits Form

#Region "Stampa diagramma delle sollecitazioni"
    ''' <summary>
    ''' Draws the whole sheet in one pass. Xv and Yv are scratch vertices shared by every section,
    ''' so each section sets the points it needs before building its strings.
    ''' </summary>
    Public Sub StampaDiagrammaM()
        Dim LeftP As Single = 10
        Dim TopP As Single = 10
        Dim Xv() As Single, Yv() As Single
        Dim Q As Single, L As Single
        Dim Qm As Single, Tm As Single, Mm As Single
        Dim X As Single, Y As Single, Y6 As Single
        Dim Testo As String, Dimensione As Single
        ' RGB packs the components into one Integer (red + green·256 + blue·65536), converting the
        ' string arguments back to numbers. ColNero is built from Color.Blue, so it holds the same
        ' value as Col1Blue.
        Dim ColNero As Integer = RGB(Color.Blue.R.ToString, Color.Blue.G.ToString, Color.Blue.B.ToString)
        Dim ColGray As Integer = RGB(Color.Gray.R.ToString, Color.Gray.G.ToString, Color.Gray.B.ToString)
        Dim ColRed As Integer = RGB(Color.Red.R.ToString, Color.Red.G.ToString, Color.Red.B.ToString)
        Dim ColBeig As Integer = RGB(Color.Beige.R.ToString, Color.Beige.G.ToString, Color.Beige.B.ToString)
        Dim Col1Blue As Integer = RGB(Color.Blue.R.ToString, Color.Blue.G.ToString, Color.Blue.B.ToString)
        Dim Col1Gray As Integer = RGB(Color.Gray.R.ToString, Color.Gray.G.ToString, Color.Gray.B.ToString)
        Dim ValM As Single, ValT As Single
        Dim ScalaV As Single
        ' L only sizes the drawing. A zero or negative span is drawn one unit wide, while the
        ' moment and shear values below use Lprof itself, so in that case the diagrams come out
        ' flat.
        L = Lprof : If L <= 0 Then L = 1
        ' A non-zero intProf acts as a percentage of QtSLU: QtSLU = 10 and intProf = 120 give Q =
        ' 12. A zero intProf leaves Q equal to QtSLU.
        If intProf <> 0 Then Q = QtSLU * (intProf / 100) Else Q = QtSLU
        ' Scala is a shared field, so after this call it stays equal to ScalaX for any code that
        ' reads it afterwards.
        Scala = ScalaX
        ' These are the peak moment and the peak shear magnitude at the fixed end. With Q = 12 and
        ' Lprof = 1.5, ValM = 13.5 and ValT = 18; both decide how much vertical room the two
        ' diagrams take.
        ValM = 0.5 * Q * (Lprof ^ 2)
        ValT = Q * Lprof
        ' From here on, any runtime error skips to the next statement, so a failing print call or
        ' conversion leaves that element out and drawing goes on.
        On Error Resume Next
        ' Only indices 1 to 4 are used, one for each vertex of a band.
        ReDim Xv(4) : ReDim Yv(4)
        ' Instestazione carichi
        Xv(1) = LeftP : Yv(1) = TopP
        ' Draws the vertical line at the fixed end, 50·Scala/100 tall and thicker than the strokes
        ' drawn next to it.
        Xv(2) = Xv(1) : Yv(2) = Yv(1) + 50 * Scala / 100
        Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=" & Format(0.5 * ScalaX / 100, "0.00") & "|"
        Filestampa.stampaLinea(Specifica, True)
        Xv(2) = Xv(1) - 3 * Scala / 100
        Yv(2) = Yv(1) + 50 * Scala / 100
        ' Walks down that line in thirtieths of its height, drawing short strokes slanted
        ' 3·Scala/100 to the left. The step is taken from the Y values set just above.
        For Y = Yv(1) To Yv(2) Step (Yv(2) - Yv(1)) / 30
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Y, "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Y + (Yv(2) - Yv(1)) / 30, "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        Next
        ' Beam axis, 30·Scala/100 below TopP and L·Scala long.
        Xv(1) = LeftP : Yv(1) = TopP + 30 * Scala / 100
        Xv(2) = Xv(1) + L * Scala : Yv(2) = Yv(1)
        Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=" & Format(0.5 * ScalaX / 100, "0.00") & "|"
        Filestampa.stampaLinea(Specifica, True)
        ' Carichi permanenti
        Xv(1) = LeftP : Yv(1) = Yv(1) - 1 * Scala / 100
        Xv(2) = Xv(1) + L * Scala : Yv(2) = Yv(1)
        Xv(3) = Xv(2) : Yv(3) = Yv(1) - 4 * Scala / 100
        Xv(4) = Xv(1) : Yv(4) = Yv(3)
        ' A non-zero value counts as True, so the band is filled when that load is present.
        ' Otherwise only its bottom edge is drawn as a line.
        If G1 Then
            Specifica = "|nVert=4|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00")
            Specifica = Specifica & "|x3=" & Format(Xv(3), "0.00") & "|y3=" & Format(Yv(3), "0.00") & "|x4=" & Format(Xv(4), "0.00") & "|y4=" & Format(Yv(4), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColGray)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaSuperficie(Specifica, False)
        Else
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        End If
        ' Carichi accidentali: G2
        Yv(1) = Yv(4) - 1 * Scala / 100
        Yv(2) = Yv(1)
        Yv(3) = Yv(1) - 4 * Scala / 100
        Yv(4) = Yv(3)
        If G2 Then
            Specifica = "|nVert=4|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00")
            Specifica = Specifica & "|x3=" & Format(Xv(3), "0.00") & "|y3=" & Format(Yv(3), "0.00") & "|x4=" & Format(Xv(4), "0.00") & "|y4=" & Format(Yv(4), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColRed)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaSuperficie(Specifica, False)
        Else
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        End If
        ' Carichi accidentali: Qk1 
        Yv(1) = Yv(4) - 1 * Scala / 100
        Yv(2) = Yv(1)
        Yv(3) = Yv(1) - 4 * Scala / 100
        Yv(4) = Yv(3)
        If Q1 Then
            Specifica = "|nVert=4|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00")
            Specifica = Specifica & "|x3=" & Format(Xv(3), "0.00") & "|y3=" & Format(Yv(3), "0.00") & "|x4=" & Format(Xv(4), "0.00") & "|y4=" & Format(Yv(4), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(ColBeig)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaSuperficie(Specifica, False)
        Else
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        End If
        ' Carichi accidentali: Qk2
        Yv(1) = Yv(4) - 1 * Scala / 100
        Yv(2) = Yv(1)
        Yv(3) = Yv(1) - 4 * Scala / 100
        Yv(4) = Yv(3)
        If Q21 Then
            Specifica = "|nVert=4|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00")
            Specifica = Specifica & "|x3=" & Format(Xv(3), "0.00") & "|y3=" & Format(Yv(3), "0.00") & "|x4=" & Format(Xv(4), "0.00") & "|y4=" & Format(Yv(4), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(Col1Blue)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaSuperficie(Specifica, False)
        Else
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        End If
        ' Carichi accidentali: Qk3
        Yv(1) = Yv(4) - 1 * Scala / 100
        Yv(2) = Yv(1)
        Yv(3) = Yv(1) - 4 * Scala / 100
        Yv(4) = Yv(3)
        If Q3 Then
            Specifica = "|nVert=4|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00")
            Specifica = Specifica & "|x3=" & Format(Xv(3), "0.00") & "|y3=" & Format(Yv(3), "0.00") & "|x4=" & Format(Xv(4), "0.00") & "|y4=" & Format(Yv(4), "0.00")
            Specifica = Specifica & "|Col=0|TipoCont=0|SpesCont=0|Campitura=6|ColCamp=" & Trim(Str(Col1Gray)) & "|FileImgBrush=|hBrush=0|"
            Filestampa.StampaSuperficie(Specifica, False)
        Else
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=0|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        End If
        ' Legenda
        If My.Settings.FrmDisplay_Legenda = True Then
            ' The legend column sits 3·Scala/100 right of the beam end. The load values climb
            ' 5·Scala/100 at a time from the beam, so with the numbers above the G1 text is at y =
            ' 35, level with the top of its band.
            Dimensione = 10 * Scala / 100
            Testo = "Carichi"
            Xv(1) = LeftP + L * Scala + 3 * Scala / 100 : Yv(1) = TopP
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Arial|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Yv(1) = TopP + 30 * Scala / 100
            Dimensione = 8 * Scala / 100
            Testo = "G1  = " & FormatNumber(G1, 2) & " kN/m²"
            Yv(1) = Yv(1) - 5 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Testo = "G2  = " & FormatNumber(G2, 2) & " kN/m²"
            Yv(1) = Yv(1) - 5 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Testo = "Qk1 = " & FormatNumber(Q1, 2) & " kN/m²"
            Yv(1) = Yv(1) - 5 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Testo = "Qk2 = " & FormatNumber(Q21, 2) & " kN/m²"
            Yv(1) = Yv(1) - 5 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Testo = "Qk3 = " & FormatNumber(Q3, 2) & " kN/m²"
            Yv(1) = Yv(1) - 5 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            ' The total QtSLU and the line load Q are listed below the band strip, at 50 and
            ' 55·Scala/100 under TopP.
            Testo = "Q = " & FormatNumber(QtSLU, 2) & " kN/m²"
            Yv(1) = TopP + 50 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Testo = "q = " & FormatNumber(Q, 2) & " kN/ml"
            Yv(1) = Yv(1) + 5 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
        End If
        ' Disegno quote
        If My.Settings.FrmDisplay_DisQuote = True Then
            Xv(1) = LeftP : Yv(1) = TopP + 40 * Scala / 100
            Xv(2) = Xv(1) + L * Scala : Yv(2) = Yv(1)
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
            Specifica = "|x1=" & Format(Xv(1) + 1 * Scala / 100, "0.00") & "|y1=" & Format(Yv(1) - 1 * Scala / 100, "0.00") & "|x2=" & Format(Xv(1) - 1 * Scala / 100, "0.00") & "|y2=" & Format(Yv(1) + 1 * Scala / 100, "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=" & Format(0.5 * Scala / 100, "0.00") & "|"
            Filestampa.stampaLinea(Specifica, True)
            Specifica = "|x1=" & Format(Xv(2) + 1 * Scala / 100, "0.00") & "|y1=" & Format(Yv(2) - 1 * Scala / 100, "0.00") & "|x2=" & Format(Xv(2) - 1 * Scala / 100, "0.00") & "|y2=" & Format(Yv(2) + 1 * Scala / 100, "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=" & Format(0.5 * Scala / 100, "0.00") & "|"
            Filestampa.stampaLinea(Specifica, True)
            Specifica = "|x1=" & Format(Xv(2), "0.00") & "|y1=" & Format(Yv(2) - 2 * Scala / 100, "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2) + 2 * Scala / 100, "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
            Testo = "L = " & Format(Lprof, "0.00") & "m."
            ' The text starts 5·Scala/100 left of the midpoint and sits 2.5·Scala/100 above the
            ' line on an opaque background.
            Xv(1) = (1 / 2) * (Xv(1) + Xv(2)) - 5 * Scala / 100
            Dimensione = 9 * Scala / 100
            ' For a zero span, the text colour and the background colour are swapped compared with
            ' the normal case.
            If Lprof = 0 Then
                Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1) - 2.5 * Scala / 100, "0.00") & "|Carattere=Arial|Altezza=" & Format(Dimensione, "0.00") & "|Col=16777215|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=True|ColoreOpaco=" & Trim(Str(ColNero)) & "|NCar=0|"
            Else
                Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1) - 2.5 * Scala / 100, "0.00") & "|Carattere=Arial|Altezza=" & Format(Dimensione, "0.00") & "|Col=" & Trim(Str(ColNero)) & "|Angolo=0|Grassetto=False|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=True|ColoreOpaco=16777215|NCar=0|"
            End If
            Filestampa.StampaTesto(Specifica, True)
        End If
        ' Diagramma MOMENTO
        Xv(1) = LeftP : Yv(1) = TopP + 50 * Scala / 100
        Xv(2) = Xv(1) + L * Scala
        Yv(2) = TopP + 75 * Scala / 100 + ValM * ScalaM / 100
        Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(1), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=2|SpesCont=0|"
        Filestampa.stampaLinea(Specifica, True)
        Specifica = "|x1=" & Format(Xv(2), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=2|SpesCont=0|"
        Filestampa.stampaLinea(Specifica, True)
        ' The baseline is pushed down by the peak ordinate ValM·ScalaM/100. The peak is drawn
        ' upward from it, so it always lands at 70·Scala/100 under TopP whatever the load.
        Y6 = TopP + 70 * Scala / 100 + ValM * ScalaM / 100
        Specifica = "|x1=" & Format(Xv(1) - 3 * Scala / 100, "0.00") & "|y1=" & Format(Y6, "0.00") & "|x2=" & Format(Xv(2) + 3 * Scala / 100, "0.00") & "|y2=" & Format(Y6, "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=" & Format(0.5 * Scala / 100, "0.00") & "|"
        Filestampa.stampaLinea(Specifica, True)
        Xv(1) = LeftP : Yv(1) = Y6
        ' Disegno R I S U L T A N T I
        Qm = Q / 2 : Tm = -Q * Lprof
        Mm = 0.5 * Q * (Lprof ^ 2)
        ' Samples thirty intervals along the drawn span. The extra 0.01 keeps the last sample at x
        ' = L from being lost to single-precision rounding of the accumulated step.
        For X = 0 To L + 0.01 Step L / 30
            Y = Qm * (X ^ 2) + Tm * X + Mm
            ' The first sample only draws the thick ordinate at the fixed end, from the baseline
            ' (Yv(1), set above) up to M(0). It also seeds the previous point for the segments
            ' that follow.
            If X = 0 Then
                Xv(2) = Xv(1) : Yv(2) = Y6 - Y * ScalaM / 100
                Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=" & Format(0.5 * Scala / 100, "0.00") & "|"
                Filestampa.stampaLinea(Specifica, True)
            Else
                ' Each later sample joins the previous point to the new one and drops a thin
                ' ordinate from the curve to the baseline, hatching the area. Ordinates go upward
                ' because the scaled value is subtracted from Y6.
                Xv(1) = Xv(2) : Yv(1) = Yv(2)
                Xv(2) = LeftP + X * Scala : Yv(2) = Y6 - Y * ScalaM / 100
                Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=0|"
                Filestampa.stampaLinea(Specifica, True)
                Specifica = "|x1=" & Format(Xv(2), "0.00") & "|y1=" & Format(Y6, "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=0|"
                Filestampa.stampaLinea(Specifica, True)
            End If
        Next
        ' Legenda
        If My.Settings.FrmDisplay_Legenda = True Then
            ' The moment legend starts 18·Scala/100 above the baseline, beside the beam end, with
            ' each line further down.
            Dimensione = 10 * Scala / 100
            Testo = "Momento Flettente"
            Xv(1) = LeftP + L * Scala + 3 * Scala / 100 : Yv(1) = Y6 - 18 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Arial|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Dimensione = 8 * Scala / 100
            Yv(1) = Yv(1) + 5 * Scala / 100
            Testo = "M(x) =  q/2·x² - q·L·x + q·L²/2 = "
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Yv(1) = Yv(1) + 3 * Scala / 100
            ' Repeats the formula with numbers filled in: with Q = 12 and Lprof = 1.5, the printed
            ' coefficients are 6, 18 and 13.5.
            Testo = "     = " & FormatNumber(0.5 * Q, 2) & "·x² -" & FormatNumber(Q * Lprof, 2) & "·x + " & FormatNumber(0.5 * Q * (Lprof ^ 2), 2)
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Yv(1) = Yv(1) + 5 * Scala / 100
            Testo = "M(0) = q·L²/2 = " & FormatNumber(0.5 * Q * (Lprof ^ 2), 2) & " kNm"
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
        End If
        ' Diagramma TAGLIO
        Xv(1) = LeftP : Xv(2) = Xv(1) + L * Scala
        ' The shear baseline sits below the moment block by both diagram heights, leaving a
        ' 10·Scala/100 gap, and is then capped at 290. When the cap applies, that gap shrinks.
        Y6 = TopP + 80 * Scala / 100 + ValM * ScalaM / 100 + ValT * ScalaT / 100
        If Y6 > 290 Then Y6 = 290
        Specifica = "|x1=" & Format(Xv(1) - 3 * Scala / 100, "0.00") & "|y1=" & Format(Y6, "0.00") & "|x2=" & Format(Xv(2) + 3 * Scala / 100, "0.00") & "|y2=" & Format(Y6, "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=" & Format(0.5 * Scala / 100, "0.00") & "|"
        Filestampa.stampaLinea(Specifica, True)

        ' The end guides rise ValT·ScalaT/100 from the baseline, the height of the largest shear
        ' ordinate.
        Yv(1) = Y6 : Yv(2) = Y6 - ValT * ScalaT / 100
        Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(1), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=2|SpesCont=0|"
        Filestampa.stampaLinea(Specifica, True)
        Specifica = "|x1=" & Format(Xv(2), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=2|SpesCont=0|"
        Filestampa.stampaLinea(Specifica, True)

        ' Draws a thick ordinate at the fixed end, then a straight line from its top to the
        ' baseline at the free end. This outlines the shear magnitude Q·(Lprof − x), which falls
        ' linearly to zero.
        Xv(1) = LeftP : Yv(1) = Y6
        Xv(2) = Xv(1) : Yv(2) = Y6 - ValT * ScalaT / 100
        Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=" & Format(0.5 * Scala / 100, "0.00") & "|"
        Filestampa.stampaLinea(Specifica, True)
        Xv(2) = Xv(1) + L * Scala
        Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(2), "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(1), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=0|"
        Filestampa.stampaLinea(Specifica, True)

        ' ScalaV holds T(x) = 2·Qm·x + Tm = Q·x − Q·Lprof, the slope of M(x). For a positive load
        ' it is negative along the span, so adding it moves the ordinate upward, the same as the
        ' moment plot. With Q = 12 and Lprof = 1.5, T(0) = −18 and T(0.75) = −9. Without the 0.01
        ' margin the final sample may be dropped, but its ordinate would have zero length anyway.
        For X = 0 To L Step L / 30
            ScalaV = 2 * Qm * X + Tm
            Xv(1) = LeftP + X * Scala : Yv(1) = Y6
            Xv(2) = Xv(1) : Yv(2) = Y6 + ScalaV * ScalaT / 100
            Specifica = "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Y6, "0.00") & "|x2=" & Format(Xv(2), "0.00") & "|y2=" & Format(Yv(2), "0.00") & "|Col=" & Format(ColNero, "0.00") & "|TipoCont=0|SpesCont=0|"
            Filestampa.stampaLinea(Specifica, True)
        Next
        ' Legenda
        If My.Settings.FrmDisplay_Legenda = True Then
            ' The shear legend starts 12·Scala/100 above its baseline, beside the beam end.
            Dimensione = 10 * Scala / 100
            Testo = "Taglio"
            Xv(1) = LeftP + L * Scala + 3 * Scala / 100 : Yv(1) = Y6 - 12 * Scala / 100
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Arial|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Dimensione = 8 * Scala / 100
            Yv(1) = Yv(1) + 5 * Scala / 100
            ' Prints T(x) with Q and Q·Lprof filled in; the minus sign is part of the text, so the
            ' second number is shown as a positive magnitude.
            Testo = "T(x) =  q·x - q·L = " & FormatNumber(Q, 2) & "·x -" & FormatNumber(Q * Lprof, 2)
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
            Yv(1) = Yv(1) + 3 * Scala / 100
            Testo = "T(0) = -q·L = " & FormatNumber(-Q * Lprof, 2) & " kN"
            Specifica = "|Testo=" & Testo & "|x1=" & Format(Xv(1), "0.00") & "|y1=" & Format(Yv(1), "0.00") & "|Carattere=Courier New|Altezza=" & Format(Dimensione, "0.00") & "|Col=0|Angolo=0|Grassetto=True|Sottolineato=False|Barrato=False|Corsivo=False|Opaco=False|ColoreOpaco=0|NCar=0|"
            Filestampa.StampaTesto(Specifica, False)
        End If
    End Sub
#End Region
End Class
