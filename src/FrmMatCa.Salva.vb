' Collects the concrete, steel, reinforcement-limit and cover values typed into this form and
' writes them into fields on FrmCA and two application settings, then has FrmCA recompute loads,
' refill its texts, check the project state and redraw. SaveMat writes only after
' ControllaDatiInseriti approves the input; that check compares the minimum bar count against the
' maximum count that CalcolaNferMax puts in TextBox4. TSsave's visibility is the unsaved-changes
' flag: change handlers show it, a successful save hides it, and FormClosing reads it to decide
' whether to prompt before closing.
Partial Public Class FrmMatCa
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents MyText11 As MyText
    Friend WithEvents MyText10 As MyText
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox

    ''' <summary>
    ''' Nothing is written unless validation passes, so rejected input leaves FrmCA untouched. Most
    ''' numeric entries fall back to 0 when their text is not numeric, but the bar and stirrup
    ''' limits fall back to fixed values instead.
    ''' </summary>
    Private Sub SaveMat()
        If ControllaDatiInseriti() Then
            'Salvataggio variabili 
            FrmCA.ClasseCls = ComboBox1.Text

            ' CSng follows the current culture, so the decimal separator expected in these boxes
            ' is the one the system locale uses.
            If IsNumeric(MyText1.Testo) Then
                FrmCA.Rck = CSng(MyText1.Testo)
            Else
                FrmCA.Rck = 0.0
            End If
            If IsNumeric(MyText2.Testo) Then
                FrmCA.Fck = CSng(MyText2.Testo)
            Else
                FrmCA.Fck = 0.0
            End If
            If IsNumeric(MyText3.Testo) Then
                FrmCA.gammaC = CSng(MyText3.Testo)
            Else
                FrmCA.gammaC = 0.0
            End If
            If IsNumeric(MyText4.Testo) Then
                FrmCA.alfaCC = CSng(MyText4.Testo)
            Else
                FrmCA.alfaCC = 0.0
            End If
            If IsNumeric(MyText5.Testo) Then
                FrmCA.Fcm = CSng(MyText5.Testo)
            Else
                FrmCA.Fcm = 0.0
            End If
            If IsNumeric(MyText6.Testo) Then
                FrmCA.Fctm = CSng(MyText6.Testo)
            Else
                FrmCA.Fctm = 0.0
            End If
            If IsNumeric(MyText7.Testo) Then
                FrmCA.Fctk05 = CSng(MyText7.Testo)
            Else
                FrmCA.Fctk05 = 0.0
            End If
            If IsNumeric(MyText8.Testo) Then
                FrmCA.Fctk95 = CSng(MyText8.Testo)
            Else
                FrmCA.Fctk95 = 0.0
            End If
            If IsNumeric(MyText9.Testo) Then
                FrmCA.Ec = CSng(MyText9.Testo)
            Else
                FrmCA.Ec = 0.0
            End If
            If IsNumeric(MyText10.Testo) Then
                FrmCA.eps_c2 = CSng(MyText10.Testo)
            Else
                FrmCA.eps_c2 = 0.0
            End If
            If IsNumeric(MyText11.Testo) Then
                FrmCA.eps_cu = CSng(MyText11.Testo)
            Else
                FrmCA.eps_cu = 0.0
            End If
            If IsNumeric(MyText12.Testo) Then
                FrmCA.Fcd = CSng(MyText12.Testo)
            Else
                FrmCA.Fcd = 0.0
            End If
            If IsNumeric(MyText13.Testo) Then
                FrmCA.Fctd = CSng(MyText13.Testo)
            Else
                FrmCA.Fctd = 0.0
            End If


            FrmCA.ClasseAcciaio = ComboBox2.Text

            If IsNumeric(MyText14.Testo) Then
                FrmCA.Fyk = CSng(MyText14.Testo)
            Else
                FrmCA.Fyk = 0.0
            End If
            If IsNumeric(MyText15.Testo) Then
                FrmCA.gammaS = CSng(MyText15.Testo)
            Else
                FrmCA.gammaS = 0.0
            End If
            If IsNumeric(MyText16.Testo) Then
                FrmCA.Es = CSng(MyText16.Testo)
            Else
                FrmCA.Es = 0.0
            End If
            If IsNumeric(MyText17.Testo) Then
                FrmCA.eps_yd = CSng(MyText17.Testo)
            Else
                FrmCA.eps_yd = 0.0
            End If
            If IsNumeric(MyText18.Testo) Then
                FrmCA.eps_ud = CSng(MyText18.Testo)
            Else
                FrmCA.eps_ud = 0.0
            End If
            If IsNumeric(MyText19.Testo) Then
                FrmCA.Fyd = CSng(MyText19.Testo)
            Else
                FrmCA.Fyd = 0.0
            End If


            ' These limits are stored as integers, so CInt rounds a decimal entry, for example
            ' "12.6" becomes 13, while the validation compared the unrounded single.
            If IsNumeric(TextBox1.Text) Then
                FrmCA.minDFer = CInt(TextBox1.Text)
            Else
                FrmCA.minDFer = 8
            End If
            If IsNumeric(TextBox2.Text) Then
                FrmCA.maxDFer = CInt(TextBox2.Text)
            Else
                FrmCA.maxDFer = 32
            End If
            If IsNumeric(TextBox3.Text) Then
                FrmCA.minNFer = CInt(TextBox3.Text)
            Else
                FrmCA.minNFer = 1
            End If
            ' TextBox4 is not stored; it only holds the computed maximum bar count used by the
            ' validation.
            If IsNumeric(TextBox5.Text) Then
                FrmCA.minFRip = CInt(TextBox5.Text)
            Else
                FrmCA.minFRip = 8
            End If
            If IsNumeric(TextBox6.Text) Then
                FrmCA.maxFRip = CInt(TextBox6.Text)
            Else
                FrmCA.maxFRip = 14
            End If
            If IsNumeric(TextBox7.Text) Then
                FrmCA.minPRip = CInt(TextBox7.Text)
            Else
                FrmCA.minPRip = 5
            End If
            If IsNumeric(TextBox8.Text) Then
                FrmCA.maxPRip = CInt(TextBox8.Text)
            Else
                FrmCA.maxPRip = 20
            End If

            If IsNumeric(MyText20.Testo) Then
                FrmCA.Coprif = CSng(MyText20.Testo)
            Else
                FrmCA.Coprif = 0
            End If

            FrmCA.controllaDuttilità = CheckBox1.Checked

            ' These two values go to the application settings rather than FrmCA, and Save persists
            ' them beyond the current session.
            If IsNumeric(MyText21.Testo) Then
                My.Settings.pPropCA = CSng(MyText21.Testo)
            Else
                My.Settings.pPropCA = 0
            End If
            If IsNumeric(MyText22.Testo) Then
                My.Settings.pPropPign = CSng(MyText22.Testo)
            Else
                My.Settings.pPropPign = 0
            End If
            My.Settings.Save()


            ' Hiding TSsave marks the data as saved, which is what lets FormClosing skip its
            ' prompt and close after a save from the close dialog.
            TSsave.Visible = False
            FrmCA.TSsaveCA.Visible = True

            ' Once materials change, any earlier verification text no longer applies, so it is
            ' reset before the dependent data is rebuilt.
            FrmCA.DatiCalcCA = False
            FrmCA.RichTextVerifica.Text = "Verifica non Eseguita"

            'Aggiorna dati Verifica
            FrmCA.CalcolaCarichi()
            FrmCA.RiempiTextDaAnalisiCarichi()
            FrmCA.ControllaStatoProgetto()

            'Aggiorna Disegno
            FrmCA.DisegnaBalcone()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message, switches
    ''' to the tab holding the offending control and puts the cursor there; ok is True only when
    ''' every check passes.
    ''' </summary>
    Private Function ControllaDatiInseriti() As Boolean
        Dim ok As Boolean
        Dim att1 As Single
        Dim att2 As Single
        Dim ErrMsg As String = "Impossibile Procedere" & vbNewLine & vbNewLine

        If ComboBox1.Text = "" Then
            MsgBox(ErrMsg & "Inserire Classe Cls", MsgBoxStyle.Critical, "Salva Dati Materiali")
            TabControl1.SelectTab(0)
            ComboBox1.Select()
            ok = False
        ElseIf ComboBox2.Text = "" Then
            MsgBox(ErrMsg & "Inserire Classe Acciaio", MsgBoxStyle.Critical, "Salva Dati Materiali")
            TabControl1.SelectTab(1)
            ComboBox2.Select()
            ok = False

        Else

            ' A non-numeric minimum leaves the value at 0 here, so a blank minimum diameter never
            ' triggers the min > max message. A blank maximum takes the default used on save.
            If IsNumeric(TextBox1.Text) Then att1 = CSng(TextBox1.Text)
            ' A blank maximum counts as 32, so minimum "20" with maximum blank gives 20 > 32 false
            ' and passes.
            If IsNumeric(TextBox2.Text) Then att2 = CSng(TextBox2.Text) Else att2 = 32
            If att1 > att2 Then
                MsgBox(ErrMsg & "Diametro Minimo > Diametro Massimo", MsgBoxStyle.Critical, "Salva Dati Materiali")
                TabControl1.SelectTab(1)
                TextBox1.Focus()
                ok = False
            Else
                ' A blank minimum count is treated as 1, the same value SaveMat stores for it.
                If IsNumeric(TextBox3.Text) Then att1 = CSng(TextBox3.Text) Else att1 = 1
                If IsNumeric(TextBox4.Text) Then att2 = CSng(TextBox4.Text)

                ' For example, a minimum of 5 bars against a computed maximum of 3 in TextBox4
                ' gives 5 > 3 and the save is refused.
                If att1 > att2 Then
                    MsgBox(ErrMsg & "Numero Ferri Minimo > Numero Ferri Massimo", MsgBoxStyle.Critical, "Salva Dati Materiali")
                    TabControl1.SelectTab(1)
                    TextBox3.Focus()
                    ok = False
                Else
                    ok = True
                End If

            End If
        End If

        Return ok
    End Function
    ''' <summary>
    ''' Only the maximum diameter feeds the bar-count calculation, so the minimum diameter just
    ''' marks the form as changed.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        TSsave.Visible = True
    End Sub


    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' Recomputing here keeps TextBox4 in step with the maximum diameter; CalcolaNferMax also
        ' flags the form as unsaved.
        CalcolaNferMax()
    End Sub
    ''' <summary>
    ''' Public so other code can refresh the maximum bar count. The diameter comes from TextBox2; a
    ''' non-numeric or non-positive value becomes 1 so NferMax always gets a positive diameter.
    ''' </summary>
    Public Sub CalcolaNferMax()
        Dim D As Single
        If IsNumeric(TextBox2.Text) Then D = CSng(TextBox2.Text)
        If D <= 0 Then D = 1.0
        Dim bTrav As Single
        ' With SolettaPiena set the width is fixed at 1000 instead of FrmCA.bTrav.
        If FrmCA.SolettaPiena Then
            bTrav = 1000
        Else
            bTrav = FrmCA.bTrav
        End If
        Dim Coprif As Single
        ' A blank cover stays 0 rather than blocking the calculation.
        If IsNumeric(MyText20.Testo) Then
            Coprif = CSng(MyText20.Testo)
        End If
        ' The result is converted to text implicitly when assigned.
        TextBox4.Text = NferMax(D, bTrav, Coprif)
        TSsave.Visible = True

    End Sub
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        TSsave.Visible = True

    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        TSsave.Visible = True
    End Sub
    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        TSsave.Visible = True
    End Sub
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        TSsave.Visible = True
    End Sub
    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        TSsave.Visible = True
    End Sub

    ''' <summary>
    ''' Cover is one of the inputs to the bar-count calculation, so it reuses the maximum-diameter
    ''' handler to recompute TextBox4.
    ''' </summary>
    Private Sub MyText20_TestoChanged(sender As Object, e As EventArgs) Handles MyText20.TestoChanged
        'Coprif
        TextBox2_TextChanged(sender, e)
    End Sub

    Private Sub MyText21_TestoChanged(sender As Object, e As EventArgs) Handles MyText21.TestoChanged
        'pPropCA
        TSsave.Visible = True
    End Sub

    Private Sub MyText22_TestoChanged(sender As Object, e As EventArgs) Handles MyText22.TestoChanged
        'pPropPign
        TSsave.Visible = True
    End Sub

    ''' <summary>
    ''' The prompt appears only while TSsave is visible, i.e. after an edit not yet saved.
    ''' </summary>
    Private Sub FrmMatCa_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If TSsave.Visible Then
            Beep()
            Dim risp As String = MsgBox("Attenzione!" & vbCrLf &
                        "Le modifiche apportate ai Materiali non sono state salvate." & vbCrLf & vbCrLf &
                        "Si desidera Salvare prima di uscire ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Chiudi Materiali")

            If risp = vbYes Then
                SaveMat()
                ' If validation rejected the data, SaveMat leaves TSsave visible, so closing is
                ' cancelled and the form stays open for the user to correct the input.
                If TSsave.Visible Then e.Cancel = True

            ElseIf risp = vbCancel Then
                ' Cancelling keeps the form open with the unsaved edits still in place.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub MyText14_Load(sender As Object, e As EventArgs) Handles MyText14.Load

    End Sub

    Private Sub FrmMatCa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
