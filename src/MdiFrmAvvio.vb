Imports System.IO

''' <summary>
''' Main MDI frame of the program. It checks for updates when it loads, lists the open projects in
''' ListBoxProgAttivi, and routes the save, save-as and close commands to the child form whose Tag
''' equals the selected list entry. It also keeps the menus, toolbars and recent-file entries in
''' line with My.Settings.
''' </summary>
Public Class MdiFrmAvvio
    ''' <summary>
    ''' Read by FormClosing after each child's Close: if it reads -1 there, the frame cancels its
    ''' own close. It is reset to 0 before the loop and after a cancel, so an old value cannot block
    ''' a later close.
    ''' </summary>
    Public EventoFrmChild As Integer
    Private Sub MDIfrmavvio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Str puts a leading space before positive numbers, so each part is trimmed. For example,
        ' version 1.2.3 gives the title "<Description> Vers. 1.2.3".
        Me.Text = My.Application.Info.Description & " Vers. " & Trim(Str(My.Application.Info.Version.Major)) & "." & Trim(Str(My.Application.Info.Version.Minor)) & "." & Trim(Str(My.Application.Info.Version.Revision))
        ' The program folder and the image folder are created on every start. CreateDirectory does
        ' nothing if the folder is already there.
        My.Computer.FileSystem.CreateDirectory(DirFileProg)
        My.Computer.FileSystem.CreateDirectory(DirImage)
        ' The default project path is filled in only when the setting is empty, so it is set once
        ' and then persisted.
        If My.Settings.ProgTipo = "" Then
            My.Settings.ProgTipo = DirFileProg + "ProgTipo.fenratra"
            My.Settings.Save()
            NomeDefaultFileProgetto = My.Settings.ProgTipo
        End If
        ' False means a silent check: error and "up to date" dialogs appear only for a manual
        ' check.
        ControllaAggiornamenti(False)
        ' The menus are set up after the update check, so their state starts from the open-project
        ' counts and the saved settings.
        ImpostaMenu()
        'sotto Mono l'area MDI copre la barra finché questa non viene riportata in cima
        BarraOrizz.SendToBack() : BarraOrizz.BringToFront()
    End Sub

    ''' <summary>
    ''' Before the frame may close, each open child is closed one at a time, so any child can stop
    ''' the shutdown.
    ''' </summary>
    Private Sub MdiFrmAvvio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        EventoFrmChild = 0
        Dim myForm As Form
        For Each myForm In MdiChildren
            ' FrmTipo and FrmNew are skipped here. If they are still open, the count check below
            ' stops the close.
            If myForm.Name <> "FrmTipo" And myForm.Name <> "FrmNew" Then
                myForm.Close()
                ' A child that sets EventoFrmChild to -1 while closing stops the loop. The frame's
                ' close is then cancelled and the remaining children stay open.
                If EventoFrmChild = -1 Then
                    e.Cancel = True
                    EventoFrmChild = 0
                    Exit Sub
                End If
            End If
        Next

        ' Any child still open at this point, whether skipped above or still alive after Close,
        ' blocks program exit.
        If MdiChildren.Count > 0 Then
            MsgBox("Chiudere i Progetti Attivi prima di chiudere il  Programma", MsgBoxStyle.Information, "Chiusura Programma")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Downloads the latest published version record and compares it with the running assembly
    ''' version. The result is shown as a dialog, a banner in Messaggio, or both. ClickControlla is
    ''' True for a menu-driven check and False for the silent check at startup.
    ''' </summary>
    Public Sub ControllaAggiornamenti(ClickControlla As Boolean)
        Dim myWebClient As New System.Net.WebClient()
        Dim StringaCompleta, StrMessaggio As String
        Dim StrAggiornamenti As String = ""
        Dim DatoData As String = ""
        Dim Major, Minor, Revision As Integer
        Dim CodSoftware, NomeSoftware As String
        Dim Major1, Minor1, Revision1 As Integer
        Dim flag As Boolean
        ' Errors do not throw here. Each step continues, and Err.Number is checked after the
        ' download and after parsing to decide whether to bail out.
        On Error Resume Next

        CodSoftware = "FENRATRA"
        NomeSoftware = My.Application.Info.Description
        Major1 = My.Application.Info.Version.Major
        Minor1 = My.Application.Info.Version.Minor
        Revision1 = My.Application.Info.Version.Revision
        ' The response is one string of "|Key=value" fields, which Estrai_Valore reads one by one
        ' below.
        StringaCompleta = myWebClient.DownloadString(My.Settings.IndirizzoAggiornamenti & "?strQuery=SELECT * FROM mz_LastVersion Where CodSoftware='" & CodSoftware & "'")
        ' When the download fails, the method exits quietly on a startup check. On a manual check
        ' it first shows the error description.
        If Err.Number <> 0 Then
            If ClickControlla Then
                StrMessaggio = "Impossibile connettersi al Server" & ControlChars.Lf & ControlChars.Lf & Err.Description & ControlChars.Lf & ControlChars.Lf & "Assicurarsi di essere connessi ad internet" & ControlChars.Lf & "oppure" & ControlChars.Lf & "Riprovare più tardi."
                MsgBox(StrMessaggio, MsgBoxStyle.Critical, "Controlla gli Aggiornamenti")
            End If
            Exit Sub
        End If

        ' An empty reply jumps straight to the result with flag False. A manual check then reports
        ' "Non Individuata" for the online version.
        If StringaCompleta = "" Then GoTo click

        ' The values are assigned to Integer variables. A reply that cannot be converted raises an
        ' error, which the Err check below catches.
        Major = Estrai_Valore("|Major=", StringaCompleta)
        Minor = Estrai_Valore("|Minor=", StringaCompleta)
        Revision = Estrai_Valore("|Revision=", StringaCompleta)
        DatoData = Estrai_Valore("|Data=", StringaCompleta)
        StrAggiornamenti = Estrai_Valore("|Aggiornamenti=", StringaCompleta)
        ' The "Â" character is removed from the update notes, and each "§" becomes the word
        ' "Vers.ne" before the notes are shown.
        StrAggiornamenti = Replace(StrAggiornamenti, "Â", "")
        StrAggiornamenti = Replace(StrAggiornamenti, "§", "Vers.ne")
        ' Err.Number still carries any conversion error from the parsing lines above, so this one
        ' test covers all five fields.
        If Err.Number <> 0 Then
            If ClickControlla Then
                StrMessaggio = "Risposta del Server non valida" & ControlChars.Lf & ControlChars.Lf & Err.Description & ControlChars.Lf & ControlChars.Lf & "Riprovare più tardi."
                MsgBox(StrMessaggio, MsgBoxStyle.Critical, "Controlla gli Aggiornamenti")
            End If
            Exit Sub
        End If

        ' A newer major version wins at once. When majors are equal, a newer minor wins. For
        ' example, server 2.1.0 against local 2.0.5 sets flag on the minor test.
        If Major > Major1 Then
            flag = True
            GoTo click
        ElseIf Major = Major1 Then
            If Minor > Minor1 Then
                flag = True
                GoTo click
            End If
        End If
        ' Revision counts only when major and minor both match. For example, server 2.0.3 against
        ' local 2.1.0 leaves flag False, because 0 < 1 on the minor.
        If Major = Major1 Then
            If Minor = Minor1 Then
                If Revision > Revision1 Then
                    flag = True
                    GoTo click
                End If
            End If
        End If
click:
        ' Also reached through the GoTo jumps above. flag stays False unless a newer version was
        ' found.
        If flag = True Then
            ' The update dialog appears on a manual check, or on a startup check when the user has
            ' kept "check at startup" enabled.
            If ClickControlla = True Or My.Settings.ControllaAggiornamenti = True Then
                StrMessaggio = "Ti ringraziamo per utilizzare " & ControlChars.NewLine & Chr(34) & NomeSoftware & Chr(34) & ControlChars.NewLine & ControlChars.NewLine
                StrMessaggio = StrMessaggio & "La Versione in tuo Possesso è la          " & Trim(Str(Major1)) & "." & Trim(Str(Minor1)) & "." & Trim(Str(Revision1)) & ControlChars.NewLine
                StrMessaggio = StrMessaggio & "Disponibile OnLine la Nuova Versione " & Trim(Str(Major)) & "." & Trim(Str(Minor)) & "." & Trim(Str(Revision)) & ControlChars.NewLine
                StrMessaggio = StrMessaggio & "Pubblicata in data " & DatoData & ControlChars.NewLine
                If StrAggiornamenti <> "" Then
                    StrMessaggio = StrMessaggio & "AGGIORNAMENTI:" & ControlChars.NewLine
                    StrMessaggio = StrMessaggio & StrAggiornamenti
                End If
                ' FrmMsg is reused through its default instance, so every label and the checkbox
                ' are set before each ShowDialog.
                FrmMsg.Label1.Text = "Controlla gli Aggiornamenti"
                FrmMsg.Label2.Text = StrMessaggio
                FrmMsg.Label3.Text = "Scaricare Nuova Versione ?"
                FrmMsg.CheckBox1.Visible = True
                FrmMsg.CheckBox1.Text = "Controlla All'Avvio"
                FrmMsg.CheckBox1.Checked = My.Settings.ControllaAggiornamenti
                FrmMsg.ShowDialog()
            End If
            ' The banner is shown whenever a newer version exists, even when the dialog above was
            ' suppressed.
            Messaggio.Visible = True
            Messaggio.Text = "Disponibile OnLine la Nuova Versione " & Trim(Str(Major)) & "." & Trim(Str(Minor)) & "." & Trim(Str(Revision)) & _
            "  Pubblicata in data " & DatoData
        Else
            ' The "already up to date" dialog is only shown for a manual check. A startup check
            ' just clears the banner.
            If ClickControlla = True Then
                StrMessaggio = "La Versione in tuo Possesso di " & ControlChars.NewLine & Chr(34) & NomeSoftware & Chr(34) & " è aggiornata." & ControlChars.NewLine & ControlChars.NewLine
                StrMessaggio = StrMessaggio & "Versione in tuo possesso . . . .   " & Trim(Str(Major1)) & "." & Trim(Str(Minor1)) & "." & Trim(Str(Revision1)) & ControlChars.NewLine
                ' A non-empty StringaCompleta means the server replied. The parsed online version
                ' is then listed, not "Non Individuata".
                If StringaCompleta <> "" Then
                    StrMessaggio = StrMessaggio & "Versione disponibile OnLine      " & Trim(Str(Major)) & "." & Trim(Str(Minor)) & "." & Trim(Str(Revision)) & ControlChars.NewLine
                    StrMessaggio = StrMessaggio & "Pubblicata in data . . . . . . . . .   " & DatoData & ControlChars.NewLine
                Else
                    StrMessaggio = StrMessaggio & "Versione disponibile OnLine     Non Individuata" & ControlChars.NewLine
                End If
                FrmMsg.Label1.Text = "Controlla gli Aggiornamenti"
                FrmMsg.Label2.Text = StrMessaggio
                FrmMsg.Label3.Text = ""
                FrmMsg.CheckBox1.Visible = True
                FrmMsg.CheckBox1.Text = "Controlla All'Avvio"
                FrmMsg.CheckBox1.Checked = My.Settings.ControllaAggiornamenti
                ' This branch is informational only, so Button1 is hidden and Button2 becomes an
                ' exit button.
                FrmMsg.Button1.Visible = False
                FrmMsg.Button2.Text = "Esci"
                FrmMsg.ShowDialog()
            End If
            Messaggio.Text = ""
            Messaggio.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the picture brings back the full project bar, which NascondiAuto hides.
    ''' </summary>
    Private Sub PicShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicShow.Click
        ImpostaBarraProgetto(True)
    End Sub

    ''' <summary>
    ''' Brings to the front the child whose Tag matches the selected list text. With no selection or
    ''' no match, nothing happens.
    ''' </summary>
    Private Sub AttivaProgetto()
        Dim ChildForm As Form
        If IsNothing(ListBoxProgAttivi.SelectedItem) Then
            Exit Sub
        End If
        'sotto Mono Activate solleva Deactivate e Activated solo se il progetto in primo piano è il controllo attivo
        ActiveControl = ActiveMdiChild
        For Each ChildForm In MdiChildren
            ' Tag and the list text are compared as strings, so a Tag must equal its list entry
            ' character for character.
            If ChildForm.Tag = ListBoxProgAttivi.SelectedItem.ToString Then
                ChildForm.Activate()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' The match is activated before Close, so the child being closed is the active one while it
    ''' runs its closing logic.
    ''' </summary>
    Private Sub ChiudiProgetto()
        Dim ChildForm As Form
        If IsNothing(ListBoxProgAttivi.SelectedItem) Then
            Exit Sub
        End If
        ActiveControl = ActiveMdiChild
        For Each ChildForm In MdiChildren
            If ChildForm.Tag = ListBoxProgAttivi.SelectedItem.ToString Then
                ChildForm.Activate()
                ChildForm.Close()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves by clicking the child's own "Salva" toolbar button, so the save logic stays inside the
    ''' child form.
    ''' </summary>
    Private Sub SalvaProgetto()
        Dim ChildForm As Form
        If IsNothing(ListBoxProgAttivi.SelectedItem) Then
            Exit Sub
        End If
        ActiveControl = ActiveMdiChild
        ' The loop does not exit after a match, so every child whose Tag equals the selection is
        ' searched.
        For Each ChildForm In MdiChildren
            If ChildForm.Tag = ListBoxProgAttivi.SelectedItem.ToString Then
                ChildForm.Activate()
                Dim ctr As Control = ChildForm
                CercaToolstripButtonSalva(ctr)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Searches the control tree depth-first for a ToolStripButton whose text is exactly "Salva"
    ''' and clicks it.
    ''' </summary>
    Private Sub CercaToolstripButtonSalva(ByVal ctr As Control)
        Dim item As ToolStrip
        Dim i As Integer
        For Each c As Control In ctr.Controls
            ' The type test is an exact match, so classes derived from ToolStrip are not matched
            ' here.
            If c.GetType = GetType(ToolStrip) Then
                item = c
                For i = 0 To item.Items.Count - 1
                    If item.Items(i).GetType = GetType(ToolStripButton) Then
                        If item.Items(i).Text = "Salva" Then
                            item.Items(i).PerformClick()
                            ' Exit Sub ends only the current recursion level. The caller's loop
                            ' carries on through its remaining controls.
                            Exit Sub
                        End If
                    End If
                Next
            ElseIf c.HasChildren Then
                ' Containers with child controls are searched recursively. Only an exact ToolStrip
                ' stops the descent.
                CercaToolstripButtonSalva(c)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the selected project's file on disk to a new name, then opens the copy in a new child
    ''' form. Unsaved changes in the open form are not copied.
    ''' </summary>
    Private Sub SalvaProgettoConNome()
        Dim NewFile As String
        If IsNothing(ListBoxProgAttivi.SelectedItem) Then
            Exit Sub
        End If
        Dim CurrentItem As String = ListBoxProgAttivi.SelectedItem.ToString
        ' The project kind comes from the last four characters of the path. For example, "x.bcsa"
        ' takes this branch, "x.bcsc" takes the second one, and any other ending does nothing.
        If Strings.Right(CurrentItem, 4) = "bcsa" Then
            SaveFileDialogAc.Title = "Salva con Nome"
            SaveFileDialogAc.FileName = ""
            If SaveFileDialogAc.ShowDialog = DialogResult.OK Then
                NewFile = SaveFileDialogAc.FileName
                ' Choosing the same path as the current project does nothing.
                If NewFile <> CurrentItem Then
                    ' A target that is already open as another project is refused, so two forms
                    ' never share one file.
                    For i As Integer = 0 To ListBoxProgAttivi.Items.Count - 1
                        If ListBoxProgAttivi.Items.Item(i) = NewFile Then
                            MsgBox("Impossibile Procedere!" & vbNewLine & "Progetto in Uso", MsgBoxStyle.Critical, "Salva con Nome Progetto Balcone Acciaio")
                            Exit Sub
                        End If
                    Next
                    Try
                        FrmAcc = New FrmBalcAcc
                        FrmAcc.NomeFileBalcAcc = NewFile
                        ' CopyFile without an overwrite flag fails if the target exists, so an
                        ' existing file is deleted first.
                        If File.Exists(NewFile) Then
                            File.Delete(NewFile)
                        End If
                        ' The file name is set on the new form before CaricaFrmBalcAcc runs.
                        My.Computer.FileSystem.CopyFile(CurrentItem, NewFile)
                        CaricaFrmBalcAcc()
                    Catch
                        MsgBox("Errore nella creazione del Nuovo Progetto Balcone in Acciaio:" & vbNewLine & NewFile & vbNewLine & Err.Description, MsgBoxStyle.Critical, "Salva con Nome Progetto Balcone Acciaio")
                    End Try
                End If
            End If
        ElseIf Strings.Right(CurrentItem, 4) = "bcsc" Then
            ' Same flow as the branch above, using the CA dialog, FrmBalcCA and CaricaFrmBalcCA.
            SaveFileDialogCA.Title = "Salva con Nome"
            SaveFileDialogCA.FileName = ""
            If SaveFileDialogCA.ShowDialog = DialogResult.OK Then
                NewFile = SaveFileDialogCA.FileName
                If NewFile <> CurrentItem Then
                    For i As Integer = 0 To ListBoxProgAttivi.Items.Count - 1
                        If ListBoxProgAttivi.Items.Item(i) = NewFile Then
                            MsgBox("Impossibile Procedere!" & vbNewLine & "Progetto in Uso", MsgBoxStyle.Critical, "Salva con Nome Progetto Balcone in Cemento Armato")
                            Exit Sub
                        End If
                    Next
                    Try
                        FrmCA = New FrmBalcCA
                        FrmCA.NomeFileBalcCa = NewFile
                        ' An existing target is deleted so that the following CopyFile does not
                        ' fail.
                        If File.Exists(NewFile) Then
                            File.Delete(NewFile)
                        End If
                        My.Computer.FileSystem.CopyFile(CurrentItem, NewFile)
                        CaricaFrmBalcCA()
                    Catch
                        MsgBox("Errore nella creazione del Nuovo Progetto Balcone in Cemento Armato:" & vbNewLine & NewFile & vbNewLine & Err.Description, MsgBoxStyle.Critical, "Salva con Nome Progetto Balcone in Cemento Armato")
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the selection activates the matching project and updates the tooltips of the save,
    ''' save-as and close buttons.
    ''' </summary>
    Private Sub ListBoxProgAttivi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxProgAttivi.SelectedIndexChanged
        If IsNothing(ListBoxProgAttivi.SelectedItem) Then
            Exit Sub
        End If
        ' Activation is skipped when the selection already equals NomeProgetto, so reselecting the
        ' current project does nothing.
        If ListBoxProgAttivi.SelectedItem <> NomeProgetto Then
            AttivaProgetto()
        End If

        ' Each tooltip shows whatever NomeProgetto holds at the moment the selection changes.
        ToolTipSave.SetToolTip(BtnSave, NomeProgetto)
        ToolTipSaveAs.SetToolTip(BtnSaveAs, NomeProgetto)
        ToolTipClose.SetToolTip(BtnChiudi, NomeProgetto)

    End Sub

    Private Sub ListBoxProgAttivi_Click(sender As Object, e As EventArgs) Handles ListBoxProgAttivi.Click
        'il progetto in primo piano resta il controllo attivo anche se la scelta non cambia
        ActiveControl = ActiveMdiChild
    End Sub

    ''' <summary>
    ''' Each tick moves the exit text one space to the right and counts the step in Tag. The timer
    ''' then disables itself, so there is one step per enable.
    ''' </summary>
    Private Sub TimerClose_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerClose.Tick
        ' Val copes with a Tag that is not numeric, so the first count works from any start value.
        Btn2Esci.Tag = Val(Btn2Esci.Tag) + 1
        Btn2Esci.Text = " " + Btn2Esci.Text
        TimerClose.Enabled = False
    End Sub

    ''' <summary>
    ''' Refreshes the status-bar clock with the long date and time on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DataTime.Text = " | " & Date.Today.ToLongDateString & " | " & TimeOfDay.ToLongTimeString & " | "
    End Sub

    ''' <summary>
    ''' True marks a manual check, so errors and the "up to date" dialog are shown to the user.
    ''' </summary>
    Private Sub MenuControllaAgg_Click(sender As Object, e As EventArgs) Handles MenuControllaAgg.Click
        ControllaAggiornamenti(True)
    End Sub

    ''' <summary>
    ''' Hands the product help address to the system shell, which opens it in the default browser.
    ''' </summary>
    Private Sub MenuHelp_Click_1(sender As Object, e As EventArgs) Handles MenuHelp.Click
        System.Diagnostics.Process.Start("https://www.elrovex.it/prodotti/software-tecnico/fenratra-balconi-acciaio-cemento-armato")
    End Sub

    ''' <summary>
    ''' Opens the settings dropdown when the button itself is clicked, not only when its arrow is
    ''' clicked.
    ''' </summary>
    Private Sub ToolStripDropDownButton1_Click(sender As Object, e As EventArgs) Handles Impostazioni.Click
        Impostazioni.ShowDropDown()
    End Sub

    Private Sub MenuSalva_Click(sender As Object, e As EventArgs) Handles MenuSalva.Click
        SalvaProgetto()
    End Sub

    Private Sub MenuSalvaConNome_Click(sender As Object, e As EventArgs) Handles MenuSalvaConNome.Click
        SalvaProgettoConNome()
    End Sub

    Private Sub MenuChiudi_Click(sender As Object, e As EventArgs) Handles MenuChiudi.Click
        ChiudiProgetto()
    End Sub

    ''' <summary>
    ''' Brings menus and bars in line with the open-project counts and My.Settings. It is called at
    ''' load and after each change to the recent-file list.
    ''' </summary>
    Public Sub ImpostaMenu()

        ' The project panel and all save, save-as and close commands are enabled only when at
        ' least one steel or CA project is open.
        If ntFrmAcc + ntFrmCA <= 0 Then
            PanelProgAttivi.Visible = False
            Salva.Enabled = False
            SalvaConNome.Enabled = False
            Chiudi.Enabled = False
            BtnSave.Enabled = False
            BtnSaveAs.Enabled = False
            BtnChiudi.Enabled = False
        Else
            PanelProgAttivi.Visible = True
            Salva.Enabled = True
            SalvaConNome.Enabled = True
            Chiudi.Enabled = True
            BtnSave.Enabled = True
            BtnSaveAs.Enabled = True
            BtnChiudi.Enabled = True
        End If

        BarraInfo.Visible = My.Settings.VisualizzaBarraInfo
        ActiveBarraInfo.Checked = My.Settings.VisualizzaBarraInfo

        ' Both panels first follow the setting. Panel2 is then hidden whenever Panel1 reports
        ' visible, so with the setting off both stay hidden.
        Panel1.Visible = My.Settings.VisualizzaBarraMenu
        Panel2.Visible = My.Settings.VisualizzaBarraMenu
        If Panel1.Visible = True Then
            Panel2.Visible = False
        End If
        ActiveBarraMenu.Checked = My.Settings.VisualizzaBarraMenu

        ' All recent-file entries are hidden first and then shown in order. The list stops at the
        ' first empty slot, so later slots stay hidden even if they hold text.
        FileRecenti1.Visible = False
        FileRecenti2.Visible = False
        FileRecenti3.Visible = False
        FileRecenti4.Visible = False
        FileRecenti5.Visible = False
        ToolStripSeparator1.Visible = False
        ' With no first entry, the separator also stays hidden.
        If My.Settings.FileRecenti1 = "" Then
            Exit Sub
        End If
        FileRecenti1.Visible = True
        FileRecenti1.Text = My.Settings.FileRecenti1
        ToolStripSeparator1.Visible = True
        ' Each following slot is shown only if every slot before it was filled.
        If My.Settings.FileRecenti2 = "" Then
            Exit Sub
        End If
        FileRecenti2.Visible = True
        FileRecenti2.Text = My.Settings.FileRecenti2
        If My.Settings.FileRecenti3 = "" Then
            Exit Sub
        End If
        FileRecenti3.Visible = True
        FileRecenti3.Text = My.Settings.FileRecenti3
        If My.Settings.FileRecenti4 = "" Then
            Exit Sub
        End If
        FileRecenti4.Visible = True
        FileRecenti4.Text = My.Settings.FileRecenti4
        If My.Settings.FileRecenti5 = "" Then
            Exit Sub
        End If
        FileRecenti5.Visible = True
        FileRecenti5.Text = My.Settings.FileRecenti5
    End Sub

    ''' <summary>
    ''' Goes through the normal Close path, so FormClosing can still cancel it.
    ''' </summary>
    Private Sub ChiudiProgramma()
        Me.Close()
    End Sub

    Private Sub BtnNewAc_Click(sender As Object, e As EventArgs) Handles BtnNewAc.Click
        CreaNuovoProgettoAcciaio()
    End Sub

    Private Sub Btn2NewAc_Click(sender As Object, e As EventArgs) Handles Btn2NewAc.Click
        CreaNuovoProgettoAcciaio()
    End Sub

    Private Sub BtnNewCA_Click(sender As Object, e As EventArgs) Handles BtnNewCA.Click
        CreaNuovoProgettoCA()
    End Sub

    Private Sub Btn2NewCa_Click(sender As Object, e As EventArgs) Handles Btn2NewCa.Click
        CreaNuovoProgettoCA()
    End Sub

    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles BtnApri.Click
        ApriProgetto()
    End Sub

    Private Sub Btn2Apri_Click(sender As Object, e As EventArgs) Handles Btn2Apri.Click
        ApriProgetto()
    End Sub

    ''' <summary>
    ''' Plays a short exit animation before closing: TimerClose prepends a space per tick until Tag
    ''' reaches 40, leaving 40 spaces before "By".
    ''' </summary>
    Private Sub Btn2Esci_Click(sender As Object, e As EventArgs) Handles Btn2Esci.Click
        Btn2Esci.FlatAppearance.MouseOverBackColor = Color.Red
        Btn2Esci.ForeColor = Color.White
        Btn2Esci.Text = "By"
        ' Tag holds the step count and must be reset to 0 here, before the loop reads it.
        Btn2Esci.Tag = 0
        ' Each pass re-enables the timer and pumps messages with DoEvents so the tick can run.
        ' Without DoEvents the loop would never end.
        Do While Btn2Esci.Tag < 40
            TimerClose.Enabled = True
            My.Application.DoEvents()
        Loop
        ChiudiProgramma()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        SalvaProgetto()
    End Sub

    Private Sub Salva_Click(sender As Object, e As EventArgs) Handles Salva.Click
        SalvaProgetto()
    End Sub

    Private Sub Apri_Click(sender As Object, e As EventArgs) Handles Apri.Click
        ApriProgetto()
    End Sub

    Private Sub BtnSaveAs_Click(sender As Object, e As EventArgs) Handles BtnSaveAs.Click
        SalvaProgettoConNome()
    End Sub

    Private Sub SalvaConNome_Click(sender As Object, e As EventArgs) Handles SalvaConNome.Click
        SalvaProgettoConNome()
    End Sub

    Private Sub BtnChiudi_Click(sender As Object, e As EventArgs) Handles BtnChiudi.Click
        ChiudiProgetto()
    End Sub

    Private Sub Chiudi_Click(sender As Object, e As EventArgs) Handles Chiudi.Click
        ChiudiProgetto()
    End Sub

    ''' <summary>
    ''' Shows a fixed licence notice with the full version string. The update checkbox is hidden
    ''' because it has no meaning here.
    ''' </summary>
    Private Sub Licenza_Click(sender As Object, e As EventArgs) Handles Licenza.Click
        Dim StrMessaggio As String
        StrMessaggio = "Ti ringraziamo per utilizzare " & ControlChars.NewLine & Chr(34) & My.Application.Info.Description & Chr(34) & " Vers. " & My.Application.Info.Version.ToString & ControlChars.NewLine & ControlChars.NewLine
        StrMessaggio = StrMessaggio & "Versione in Fase di Test, ancora non in Vendita"
        FrmMsg.Label1.Text = "Licenza"
        FrmMsg.Label2.Text = StrMessaggio
        FrmMsg.Label3.Text = ""
        FrmMsg.CheckBox1.Visible = False
        FrmMsg.ShowDialog()
    End Sub

    Private Sub BtnEsci_Click(sender As Object, e As EventArgs) Handles BtnEsci.Click
        ChiudiProgramma()
    End Sub

    Private Sub Esci_Click(sender As Object, e As EventArgs) Handles Esci.Click
        ChiudiProgramma()
    End Sub

    ''' <summary>
    ''' Hides the full project bar. Panel2 is shown in its place, and PicShow brings the bar back.
    ''' </summary>
    Private Sub NascondiAuto_Click(sender As Object, e As EventArgs) Handles NascondiAuto.Click
        ImpostaBarraProgetto(False)
    End Sub

    ''' <summary>
    ''' Toggles the project bar and saves the choice, so ImpostaMenu restores it at the next start.
    ''' </summary>
    Private Sub ActiveBarraMenu_Click(sender As Object, e As EventArgs) Handles ActiveBarraMenu.Click
        If ActiveBarraMenu.Checked = True Then
            ImpostaBarraProgetto(False)
            ' ImpostaBarraProgetto(False) makes Panel2 visible, so it is hidden again here.
            ' Turning the bar off therefore leaves both panels hidden.
            Panel2.Visible = False
            ActiveBarraMenu.Checked = False
        Else
            ImpostaBarraProgetto(True)
            ActiveBarraMenu.Checked = True
        End If
        My.Settings.VisualizzaBarraMenu = ActiveBarraMenu.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Toggles the info bar and persists the choice in VisualizzaBarraInfo.
    ''' </summary>
    Private Sub ActiveBarraInfo_Click(sender As Object, e As EventArgs) Handles ActiveBarraInfo.Click
        If ActiveBarraInfo.Checked = True Then
            ImpostaBarraInfo(False)
            ActiveBarraInfo.Checked = False
        Else
            ImpostaBarraInfo(True)
            ActiveBarraInfo.Checked = True
        End If
        My.Settings.VisualizzaBarraInfo = ActiveBarraInfo.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Panel1 and Panel2 are shown as alternatives. Progetto and NascondiAuto follow Panel1.
    ''' </summary>
    Private Sub ImpostaBarraProgetto(Visualizza As Boolean)
        Panel1.Visible = Visualizza
        Panel2.Visible = Not Visualizza
        Progetto.Visible = Visualizza
        NascondiAuto.Visible = Visualizza
    End Sub

    Private Sub ImpostaBarraInfo(Visualizza As Boolean)
        BarraInfo.Visible = Visualizza
    End Sub

    ''' <summary>
    ''' If opening the file fails, which is a False result from ApriFileRecente, the entry is
    ''' dropped by shifting later entries up one slot.
    ''' </summary>
    Private Sub FileRecenti1_Click(sender As Object, e As EventArgs) Handles FileRecenti1.Click
        If ApriFileRecente(FileRecenti1.Text) = True Then
            Exit Sub
        End If
        ' For example, with slots A,B,C,D,E and A failing, the list becomes B,C,D,E and an empty
        ' slot.
        My.Settings.FileRecenti1 = My.Settings.FileRecenti2
        My.Settings.FileRecenti2 = My.Settings.FileRecenti3
        My.Settings.FileRecenti3 = My.Settings.FileRecenti4
        My.Settings.FileRecenti4 = My.Settings.FileRecenti5
        My.Settings.FileRecenti5 = ""
        My.Settings.Save()
        ImpostaMenu()
    End Sub

    ''' <summary>
    ''' Only the entries after slot 2 move up. Slot 1 keeps its value.
    ''' </summary>
    Private Sub FileRecenti2_Click(sender As Object, e As EventArgs) Handles FileRecenti2.Click
        If ApriFileRecente(FileRecenti2.Text) = True Then
            Exit Sub
        End If
        My.Settings.FileRecenti2 = My.Settings.FileRecenti3
        My.Settings.FileRecenti3 = My.Settings.FileRecenti4
        My.Settings.FileRecenti4 = My.Settings.FileRecenti5
        My.Settings.FileRecenti5 = ""
        My.Settings.Save()
        ImpostaMenu()
    End Sub

    ''' <summary>
    ''' A failed open of slot 3 pulls slots 4 and 5 up and empties slot 5.
    ''' </summary>
    Private Sub FileRecenti3_Click(sender As Object, e As EventArgs) Handles FileRecenti3.Click
        If ApriFileRecente(FileRecenti3.Text) = True Then
            Exit Sub
        End If
        My.Settings.FileRecenti3 = My.Settings.FileRecenti4
        My.Settings.FileRecenti4 = My.Settings.FileRecenti5
        My.Settings.FileRecenti5 = ""
        My.Settings.Save()
        ImpostaMenu()
    End Sub

    Private Sub FileRecenti4_Click(sender As Object, e As EventArgs) Handles FileRecenti4.Click
        If ApriFileRecente(FileRecenti4.Text) = True Then
            Exit Sub
        End If
        ' Only slot 5 moves into slot 4 before the last slot is cleared.
        My.Settings.FileRecenti4 = My.Settings.FileRecenti5
        My.Settings.FileRecenti5 = ""
        My.Settings.Save()
        ImpostaMenu()
    End Sub

    ''' <summary>
    ''' The last slot has nothing after it, so a failure just clears it.
    ''' </summary>
    Private Sub FileRecenti5_Click(sender As Object, e As EventArgs) Handles FileRecenti5.Click
        If ApriFileRecente(FileRecenti5.Text) = True Then
            Exit Sub
        End If
        My.Settings.FileRecenti5 = ""
        My.Settings.Save()
        ImpostaMenu()
    End Sub

    ''' <summary>
    ''' Menu entry for a new steel project, doing the same as BtnNewAc and Btn2NewAc.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        CreaNuovoProgettoAcciaio()
    End Sub

    ''' <summary>
    ''' Menu entry for a new CA project, doing the same as BtnNewCA and Btn2NewCa.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        CreaNuovoProgettoCA()
    End Sub
End Class
