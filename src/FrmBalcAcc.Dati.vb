' Loads the stored project values into the steel balcony form's controls and responds when the
' user changes the plank option or the steel grade. RiempiText copies the shared values into the
' boxes, rebuilds the category list, and then calls RiempiTextDaAnalisiCarichi for the load
' fields. Each edit handler marks the project unsaved, resets the verification text, and updates
' the shared values. The handlers do nothing while FrmBalcAccAttivo is False, so programmatic
' changes made during that time leave the project state alone. SaveProg hides the save button only
' after SalvaBalcAcc succeeds.
Option Explicit On


Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

    Private WithEvents PictureBox2 As PictureBox




    Private Sub RiempiText()
        MyText1.Testo = Lprof
        MyText2.Testo = intProf

        ' When presTav is True, the second option is checked and the three plank fields become
        ' editable on a white background. Otherwise they are read-only and gray. Their values are
        ' written in both cases.
        If presTav Then
            RadioButton2.Checked = True

            PictureBox1.BackgroundImage = My.Resources.BalcAcc2
            MyText3.ReadOnlyMyT = False
            MyText3.ColoreSfondo = Color.White
            MyText4.ReadOnlyMyT = False
            MyText4.ColoreSfondo = Color.White
            MyText5.ReadOnlyMyT = False
            MyText5.ColoreSfondo = Color.White
        Else
            RadioButton1.Checked = True
            PictureBox1.BackgroundImage = My.Resources.BalcAcc1

            MyText3.ReadOnlyMyT = True
            MyText3.ColoreSfondo = Color.LightGray
            MyText4.ReadOnlyMyT = True
            MyText4.ColoreSfondo = Color.LightGray
            MyText5.ReadOnlyMyT = True
            MyText5.ColoreSfondo = Color.LightGray
        End If
        MyText3.Testo = hTav
        MyText4.Testo = pSpTav
        MyText5.Testo = pSpCls

        ComboBox1.Text = Mat
        MyText6.Testo = descrMat
        MyText7.Testo = fyk
        MyText8.Testo = ftk
        MyText9.Testo = Model

        ' The list is rebuilt first, which selects index 0. Setting ComboBox2.Text afterwards
        ' replaces that selection with the stored category.
        RiempiCatEdif()
        ComboBox2.Text = CategEdif

        MyText23.Testo = SiglaProf
        MyText13.Testo = CategProf
        MyText12.Testo = Hprof
        MyText11.Testo = Bprof
        MyText10.Testo = spesAnima
        MyText14.Testo = spesAli
        MyText15.Testo = AreaProf
        MyText16.Testo = pspProf
        MyText17.Testo = Iy
        MyText18.Testo = Wy
        MyText19.Testo = roy
        MyText20.Testo = Iz
        MyText21.Testo = Wz
        MyText22.Testo = roz

        RiempiTextDaAnalisiCarichi()

        ' Decimal formatting runs last, so it covers every value set above.
        ImpostadecimaliText(Me)

    End Sub

    Public Sub RiempiTextDaAnalisiCarichi()
        MyTextG1.Testo = FormatNumber(G1, MyTextG1.Ndecimali)
        MyTextG2.Testo = FormatNumber(G2, MyTextG2.Ndecimali)
        MyTextQ1.Testo = FormatNumber(Q1, MyTextQ1.Ndecimali)
        MyTextQ2.Testo = FormatNumber(Q21, MyTextQ2.Ndecimali)
        MyTextQ3.Testo = FormatNumber(Q3, MyTextQ3.Ndecimali)
        ' The total is computed here, not stored. For example, G1=1, G2=2, Q1=0.5, Q21=3 and Q3=0
        ' give 6.5. The Q2 box displays Q21.
        MyTextQt.Testo = FormatNumber(G1 + G2 + Q1 + Q21 + Q3, MyTextQt.Ndecimali)

        MyTextQtSLU.Testo = FormatNumber(QtSLU, MyTextQtSLU.Ndecimali)
        MyTextQtSLE.Testo = FormatNumber(QtSLE, MyTextQtSLE.Ndecimali)
    End Sub

    Public Sub RiempiCatEdif()
        ComboBox2.Items.Clear()
        ' The loop starts at 1, so Categ(0) is never listed and index 0 refers to Categ(1). Categ
        ' must have an upper bound of at least 1, because setting SelectedIndex to 0 on an empty
        ' list throws.
        For indice = 1 To UBound(Categ)
            ComboBox2.Items.Add(Categ(indice))
        Next
        ComboBox2.SelectedIndex = 0
    End Sub

    Private Sub TSsave_Click(sender As Object, e As EventArgs) Handles TSsave.Click
        SaveProg()
    End Sub
    Public Sub SaveProg()
        ' If any exception occurs, the save button stays visible, ControllaStatoProgetto is
        ' skipped, and the message shows the file name with Err.Description.
        Try
            SalvaBalcAcc()
            TSsave.Visible = False
            ControllaStatoProgetto()
        Catch
            MsgBox("Errore nel Salvataggio del Progetto Balcone in Acciaio:" & vbCrLf &
                   NomeFileBalcAcc & vbCrLf & Err.Description,
                   MsgBoxStyle.Critical, "Salva Progetto Balcone Acciaio")
        End Try
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If FrmBalcAccAttivo = False Then Exit Sub
        TSsave.Visible = True
        ' Any change of option discards the previous verification result.
        DatiCalcAcc = False
        RichTextVerifica.Text = "Verifica non Eseguita"
        ' The plank fields are read-only exactly when the no-plank option is checked.
        MyText3.ReadOnlyMyT = RadioButton1.Checked
        MyText4.ReadOnlyMyT = RadioButton1.Checked
        MyText5.ReadOnlyMyT = RadioButton1.Checked

        If RadioButton1.Checked Then
            presTav = False

            PictureBox1.BackgroundImage = My.Resources.BalcAcc1
            MyText3.ColoreSfondo = Color.LightGray
            MyText4.ColoreSfondo = Color.LightGray
            MyText5.ColoreSfondo = Color.LightGray
        Else
            presTav = True
            PictureBox1.BackgroundImage = My.Resources.BalcAcc2
            MyText3.ColoreSfondo = Color.White
            MyText4.ColoreSfondo = Color.White
            MyText5.ColoreSfondo = Color.White
            MyText3.Focus()
        End If
        ' Loads are recomputed and redisplayed after presTav changes, and then the drawing is
        ' refreshed.
        CalcolaCarichi()
        RiempiTextDaAnalisiCarichi()

        DisegnaBalcone()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' The shared logic reads RadioButton1.Checked, so it gives the same result whichever
        ' button raised the event. Switching options raises both events, so it runs twice.
        RadioButton1_CheckedChanged(sender, e)
        ControllaStatoProgetto()
    End Sub

    ''' <summary>
    ''' Rerunning on focus loss also handles a grade that was typed in rather than picked from the
    ''' list.
    ''' </summary>
    Private Sub ComboBox1_LostFocus(sender As Object, e As EventArgs) Handles ComboBox1.LostFocus
        ComboBox1_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If FrmBalcAccAttivo = False Then Exit Sub
        TSsave.Visible = True
        DatiCalcAcc = False
        RichTextVerifica.Text = "Verifica non Eseguita"
        ' Text must match exactly, including the space. Any other text clears the strengths, yet
        ' Mat still stores it as typed.
        Select Case ComboBox1.Text
            Case "S 235"
                MyText6.Testo = "S235 t<40 UNI EN 10025-2"
                MyText7.Testo = "235"
                MyText8.Testo = "360"
                MyText9.Testo = "210000"
            Case "S 275"
                MyText6.Testo = "S275 t<40 UNI EN 10025-2"
                MyText7.Testo = "275"
                MyText8.Testo = "430"
                MyText9.Testo = "210000"
            Case "S 355"
                MyText6.Testo = "S355 t<40 UNI EN 10025-2"
                MyText7.Testo = "355"
                MyText8.Testo = "510"
                MyText9.Testo = "210000"
            Case "S 450"
                MyText6.Testo = "S450 t<40 UNI EN 10025-2"
                ' For this grade, fyk is 440 rather than the number in its name.
                MyText7.Testo = "440"
                MyText8.Testo = "550"
                MyText9.Testo = "210000"
            Case Else
                MyText6.Testo = "Materiale Sconosciuto"
                MyText7.Testo = ""
                MyText8.Testo = ""
                MyText9.Testo = ""
        End Select
        Mat = ComboBox1.Text
    End Sub

End Class
