' Event handlers for the reinforced-concrete balcony form. Load opens the project, reads its data,
' fills the controls and loads either the full-slab or the T-section table. It then checks the
' tables and writes the verification results, restores display settings from user settings and
' draws the balcony. The shared flag FrmBalcCaAttivo gates the change handlers so that values set
' by code are not treated as user edits. Each user edit shows the save button, marks the
' calculation as not done and redraws, while Activated, Deactivate and Closed keep the parent
' window's list of active projects in step.
Imports System.Math
Partial Public Class FrmBalcCA
    Inherits Form


    ''' <summary>
    ''' FrmBalcCaAttivo stays False while the controls are filled, so their change events do
    ''' nothing; it turns True only after the settings are restored, just before the first drawing.
    ''' </summary>
    Private Sub FrmBalcCA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        NomeProgetto = NomeFileBalcCa
        Tag = NomeFileBalcCa

        MsgErr = "1Apertura"
        ' On failure the text left in MsgErr is shown together with the file name, the name is
        ' cleared and the form closes.
        If ApriConnessione([MsgErr]) Then
            MdiParent = MdiFrmAvvio
            'Carica Dati Generali
            FrmBalcCaAttivo = False
            ' The connection is closed again at once; opening it here only decides which branch
            ' runs.
            cnn.Close()

            LeggiBalcCA()

            RiempiText() 'Riempie i Text relativi ai Dati Geometrci
            RichTextVerifica.Clear()
            ' SolettaPiena chooses which section table is loaded: the full-slab table or the
            ' T-section table.
            If SolettaPiena Then
                CaricaSezRet() 'Carica tabella cls DataBase
            Else
                CaricaSezT() 'Carica tabella t DataBase
            End If
            Dim MessaggioAnalisiDati As String = ControllaDatiBalcCA() 'Analizza le tabelle Caricate
            ' An empty string means the check found nothing, and TxtMsg is left as it is.
            If MessaggioAnalisiDati <> "" Then
                TxtMsg.Text = MessaggioAnalisiDati
            End If

            Scrivi_RisultatiVerificaTabelle(RichTextVerifica, True, True)


            Text = "Balcone in Cemento Armato : " & Chr(34) & NomeFileBalcCa & Chr(34)

            'Finestre TabControl

            TabControl1.Dock = DockStyle.Fill

            ' Both toolbar check states come from user settings, and their click handlers write
            ' them back.
            TSquote.Checked = My.Settings.FrmDisplay_DisQuote
            TSlegenda.Checked = My.Settings.FrmDisplay_Legenda

            'Caricamento Scala 
            TxtScalaDis.Text = My.Settings.ScalaStampaPartic
            TxtScalaX.Text = My.Settings.ScalaX
            TxtScalaM.Text = My.Settings.ScalaM
            TxtScalaT.Text = My.Settings.ScalaT

            Panel5.Left = Panel3.Left
            Panel5.Left = Panel3.Left

            ' From here on, control events such as the tab change are handled normally.
            FrmBalcCaAttivo = True
            'Disegno
            DisegnaBalcone()
            'Controllo Stato Progetto
            ControllaStatoProgetto()

            ' The save button stays hidden until a handler records a change, because nothing has
            ' been modified yet.
            TSsaveCA.Visible = False


        Else
            MsgBox("Impossibile Aprire il File/Progetto" & vbNewLine & NomeFileBalcCa & vbNewLine & [MsgErr], MsgBoxStyle.Critical, "Apri File/Progetto")
            NomeFileBalcCa = ""
            ' Exit Sub skips the cursor and panel setup below, since the form is closing.
            Close()
            Exit Sub
        End If

        PictureBox1.Cursor = New Cursor(IcoZoom.Handle)
        PictureBox2.Cursor = New Cursor(IcoZoom.Handle)
        PictureBox4.Cursor = New Cursor(IcoZoom.Handle)

        ' Panel5 is placed exactly over Panel3, so the tab handler can switch between them by
        ' visibility alone.
        Panel5.Left = Panel3.Left
        Panel5.Top = Panel3.Top

    End Sub

    ''' <summary>
    ''' The report, detail-print and diagram-print commands only show a message that the module is
    ''' not active.
    ''' </summary>
    Private Sub TSrelaz_Click(sender As Object, e As EventArgs) Handles TSrelaz.Click
        MsgBox("Modulo non attivo", MsgBoxStyle.Critical, "Relazione di Calcolo")
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        MsgBox("Modulo non attivo", MsgBoxStyle.Critical, "Stampa Particolari")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        MsgBox("Modulo non attivo", MsgBoxStyle.Critical, "Stampa Diagrammi")

    End Sub

    Private Sub PicDrawPartic_Click(sender As Object, e As EventArgs) Handles PicDrawPartic.Click

    End Sub


    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged


        ' Events raised while the flag is False are ignored; this covers the load, an inactive
        ' form and the revert below.
        If FrmBalcCaAttivo = True Then
            ' Confirmation is asked only when a calculation exists and DatiFer is 2; otherwise the
            ' change is applied without asking.
            If DatiCalcCA = True And DatiFer = 2 Then
                Dim AA As MsgBoxResult = MsgBox("Attenzione!" & vbNewLine &
                       "Modificando la  Tipologia di Balcone è necessario " &
                       "Rieseguire il Calcolo, e le modifiche apportate ai Ferri verranno annullate." & vbNewLine &
                      "Confermi Modifica ?", vbInformation + vbYesNo,
                      "Modifica Tipologia Balcone")

                If AA = MsgBoxResult.No Then
                    ' The flag is cleared while both radio buttons are reset from SolettaPiena, so
                    ' the reset does not re-enter this handler.
                    FrmBalcCaAttivo = False
                    RadioButton1.Checked = SolettaPiena
                    RadioButton2.Checked = Not SolettaPiena
                    FrmBalcCaAttivo = True

                    Exit Sub
                End If
            End If

            Cambiatipologia()
        End If
    End Sub

    ''' <summary>
    ''' Applies the type chosen with RadioButton1: it discards the calculation, resets DatiFer to 0
    ''' and stores the new SolettaPiena. For a full slab it makes MyText3 to MyText5 read-only and
    ''' grey; otherwise they become editable.
    ''' </summary>
    Private Sub Cambiatipologia()
        TSsaveCA.Visible = True
        DatiCalcCA = False
        DatiFer = 0
        RichTextVerifica.Text = "Verifica non Eseguita"
        SolettaPiena = RadioButton1.Checked

        MyText3.ReadOnlyMyT = RadioButton1.Checked
        MyText4.ReadOnlyMyT = RadioButton1.Checked
        MyText5.ReadOnlyMyT = RadioButton1.Checked

        If RadioButton1.Checked = True Then
            PictureBox1.BackgroundImage = My.Resources.BalcCa1
            PictureBox2.BackgroundImage = My.Resources.Soletta1
            MyText3.ColoreSfondo = Color.LightGray
            MyText4.ColoreSfondo = Color.LightGray
            MyText5.ColoreSfondo = Color.LightGray
            Label3.ForeColor = Color.Gray
            Label4.ForeColor = Color.Gray
            Label5.ForeColor = Color.Gray
        Else
            PictureBox1.BackgroundImage = My.Resources.BalcCa2
            PictureBox2.BackgroundImage = My.Resources.Soletta2
            MyText3.ColoreSfondo = Color.White
            MyText4.ColoreSfondo = Color.White
            MyText5.ColoreSfondo = Color.White
            Label3.ForeColor = Color.Black
            Label4.ForeColor = Color.Black
            Label5.ForeColor = Color.Black
            ' Focus moves to the first field that has just become editable.
            MyText3.Focus()
        End If
        ' The loads are recalculated before the load texts are refilled, so those texts show the
        ' values for the new type.
        CalcolaCarichi()
        RiempiTextDaAnalisiCarichi()
        DisegnaBalcone()

    End Sub

    Private Sub TSsaveCA_Click(sender As Object, e As EventArgs) Handles TSsaveCA.Click
        SaveProg()
    End Sub

    Private Sub TSCloseCA_Click(sender As Object, e As EventArgs) Handles TSCloseCA.Click

        Close()
    End Sub

    Private Sub TSquote_Click(sender As Object, e As EventArgs) Handles TSquote.Click
        My.Settings.FrmDisplay_DisQuote = TSquote.Checked
        DisegnaBalcone()
    End Sub

    Private Sub TSlegenda_Click(sender As Object, e As EventArgs) Handles TSlegenda.Click
        My.Settings.FrmDisplay_Legenda = TSlegenda.Checked
        DisegnaBalcone()
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

        If FrmBalcCaAttivo = True Then
            If DatiCalcCA = True And DatiFer = 2 Then
                Dim AA As MsgBoxResult = MsgBox("Attenzione!" & vbNewLine &
                       "Modificando la Tipologia di Armatura è necessario " &
                       "Rieseguire il Calcolo, e le modifiche apportate ai Ferri verranno annullate." & vbNewLine &
                      "Confermi Modifica ?", vbInformation + vbYesNo,
                      "Modifica Tipologia Armatura")

                If AA = MsgBoxResult.No Then
                    FrmBalcCaAttivo = False
                    ' Answering No restores the check box from ArmForchettoni, the last accepted
                    ' value.
                    CheckBox2.Checked = ArmForchettoni
                    FrmBalcCaAttivo = True

                    Exit Sub
                End If
            End If
            TSsaveCA.Visible = True
            DatiCalcCA = False
            DatiFer = 0
            RichTextVerifica.Text = "Verifica non Eseguita"
            ' Unlike a type change, a change of reinforcement layout does not recalculate loads;
            ' it only redraws.
            ArmForchettoni = CheckBox2.Checked

            DisegnaBalcone()
        End If

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' A category change resets DatiCalcCA but, unlike the other two handlers, leaves DatiFer
        ' unchanged and asks for no confirmation.
        If FrmBalcCaAttivo = True Then
            TSsaveCA.Visible = True
            DatiCalcCA = False
            RichTextVerifica.Text = "Verifica non Eseguita"
            CategEdif = ComboBox2.Text
            CalcolaCarichi()
            RiempiTextDaAnalisiCarichi()

        End If

    End Sub


    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If FrmBalcCaAttivo Then
            DisegnaBalcone()
        End If
        ' Tab 0 shows the toolbar with Panel3 and tab 2 shows it with Panel5; every other tab
        ' hides the toolbar and both panels.
        If TabControl1.SelectedIndex = 0 Or TabControl1.SelectedIndex = 2 Then
            ToolStrip1.Visible = True
            If TabControl1.SelectedIndex = 0 Then
                Panel3.Visible = True
                Panel5.Visible = False
            End If
            If TabControl1.SelectedIndex = 2 Then
                Panel3.Visible = False
                Panel5.Visible = True
            End If
        Else
            ToolStrip1.Visible = False
            Panel3.Visible = False
            Panel5.Visible = False
        End If

    End Sub

    Private Sub FrmBalcCA_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If (cnn.State = ConnectionState.Open) Then cnn.Close()
        ' The open-form counter is clamped at zero so that extra close events cannot make it
        ' negative.
        ntFrmCA -= 1
        If ntFrmCA < 0 Then ntFrmCA = 0
        MdiFrmAvvio.ListBoxProgAttivi.Items.Remove(NomeFileBalcCa)
        ' The list height allows three rows more than its items; for example, 2 items with an
        ' ItemHeight of 13 give a height of 65.
        MdiFrmAvvio.ListBoxProgAttivi.Height = (MdiFrmAvvio.ListBoxProgAttivi.Items.Count + 3) * MdiFrmAvvio.ListBoxProgAttivi.ItemHeight
        MdiFrmAvvio.ImpostaMenu()
    End Sub

    Private Sub FrmBalcCA_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' NomeProgetto is set again on every activation, so shared code works on the project of
        ' the form now in front.
        NomeProgetto = NomeFileBalcCa
        FrmBalcCaAttivo = True

        MdiFrmAvvio.ListBoxProgAttivi.SelectedItem = NomeFileBalcCa
        ImpostaControlli(Me, True)
    End Sub

    Private Sub FrmBalcCA_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' Clearing the flag makes this form's change handlers ignore events while another form is
        ' active.
        FrmBalcCaAttivo = False
        ImpostaControlli(Me, False)
    End Sub

End Class
