' Sizes the distribution reinforcement as a bar diameter and spacing, and writes a short report of
' it. AsMax takes the larger of bottom and top main steel, read from the section objects or from
' direct inputs depending on DatiFer. Calcola_Ripartizione picks Dstaffe and Pstaffe to supply 20%
' of that value. AsRip converts those two fields back into an area per metre. CreaRel_Ripartizione
' reads Dstaffe and Pstaffe, so it must run after Calcola_Ripartizione.
Imports System.Math
Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

    Public Function AsMax() As Single
        Dim asmi As Single
        If DatiFer <= 1 Then
            If SolettaPiena Then
                asmi = SezRet.As_inf
                If SezRet.As_sup > asmi Then asmi = SezRet.As_sup
            Else
                asmi = SezT.As_inf
                If SezT.As_sup > asmi Then asmi = SezT.As_sup
            End If
        Else
            asmi = AsInf
            If AsSup > asmi Then asmi = AsSup
        End If
        ' When the slab is not solid, the per-rib area is spread over the rib spacing: 150 per rib
        ' with interTrav 50 gives 300 per 100 units of width.
        If Not SolettaPiena And interTrav > 0 Then asmi = (asmi * 100) / interTrav
        Return (asmi)
    End Function
    Public Function AsRip() As Single
        Dim Ast As Single
        If DatiFer <= 1 Then
            If SolettaPiena Then
                Ast = (PI * SezRet.fStaffe ^ 2) / 4
            Else
                Ast = (PI * SezT.fStaffe ^ 2) / 4
            End If
        Else
            Ast = (PI * Dstaffe ^ 2) / 4
        End If
        ' Bar area times 1000 over the spacing gives area per 1000 length units: diameter 8 gives
        ' 50.27, and at spacing 200 that is 251.3.
        Return (Ast * 1000 / Pstaffe)
    End Function

    ' Progetto armatura di ripartizione (selezione automatica)
    Public Sub Calcola_Ripartizione()
        Dim Ast, Str As Single

        ' Armatura long. di ripartizione 20% dell'armatura principale
        Ast = AsMax() * 0.2

        Dstaffe = minFRip
        Str = (PI * Dstaffe ^ 2) / 4
        ' Int rounds the spacing down so the supplied area never falls short: Ast 200 with
        ' diameter 6 gives 28274/200, so 141.
        Pstaffe = Int(Str * 1000 / Ast)

        ' Passo maggiore del massimo
        If Pstaffe > maxPRip Then Pstaffe = maxPRip

        ' Passo minore del minimo - Cerca diametro
        If Pstaffe < minPRip Then
            Do While Pstaffe < minPRip
                Dstaffe += 2
                ' Diameters above 6 are kept even, so starting from 5 the step goes 7 then 8.
                If Dstaffe > 6 Then
                    If Int(Dstaffe / 2) <> Dstaffe / 2 Then Dstaffe += 1
                End If
                ' Diametro maggiore del massimo !!!
                If Dstaffe >= maxFRip Then
                    ' Setting the spacing to minPRip ends the loop even if the area is still
                    ' short.
                    Dstaffe = maxFRip
                    Pstaffe = minPRip
                Else
                    Str = (PI * Dstaffe ^ 2) / 4
                    Pstaffe = Int(Str * 1000 / Ast)
                End If
            Loop
        End If

    End Sub

    ' Relazione di calcolo ARMATURA DI RIPARTIZIONE
    Public Sub CreaRel_Ripartizione(Rich As RichTextBox)
        Dim Ast, a As Single
        Dim ris As Object
        With Rich

            Ast = AsMax() * 0.2

            .SelectionFont = FontC10R
            .AppendText("      ")
            .SelectionFont = FontC10S
            .AppendText("ARMATURA DI RIPARTIZIONE" & vbCrLf)
            .SelectionFont = FontC8R
            .AppendText(vbCrLf)

            ris = Format(AsMax() / 100, "###0.00")
            .AppendText("      Area armatura longitudinale max: As  = " + ris.padleft(4) + " cm²/m" & vbCrLf)
            ris = Format(Ast / 100, "###0.00")
            .AppendText("      Area armatura di ripartizione  : Asr > 20% As = " + ris.padleft(4) + " cm²/m" & vbCrLf)

            .SelectionFont = FontC8R
            .AppendText(vbCrLf)
            .AppendText("      ")
            ' Yellow marks a layout that supplies less than the 20% target, and the colour is
            ' reset to white after the line is written.
            If AsRip() < Ast Then .SelectionBackColor = Color.Yellow
            ris = Format(Dstaffe, "0")
            .AppendText("Dispongo: 1ø" & Trim(Str(Dstaffe)) & "/")
            ris = FormatNumber(Pstaffe / 10, 0)
            .AppendText(ris.padleft(2) + " cm")
            ris = FormatNumber(AsRip() / 100, 2)
            .AppendText("  (Asr = " + ris.padleft(2) + " cm²/m)" & vbCrLf)

            .SelectionBackColor = Color.White

            .AppendText(vbCrLf)

        End With
    End Sub

    Private Sub FrmBalcCA_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Redraws on every resize so the drawing follows the form's new size.
        DisegnaBalcone()
    End Sub

End Class
