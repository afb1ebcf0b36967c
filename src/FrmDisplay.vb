''' <summary>
''' Edits the fill and size options for the Cordolo, Muratura, Trave, Tavelloni, ClsRiemp and Marmo
''' elements and the BarraAncoraggio sizes, keeps them in My.Settings, and asks FrmAcc or FrmCA to
''' redraw after applying. Each element's fill is held as a label in its TxtCampitura box:
''' "Nessuna", "Colore: …", "Immagine: …", or "Incastro" for Muratura. The toolbar handlers write
''' those labels and update the swatches and previews. ImpostaFrmDisplay rebuilds the labels from
''' settings on "Apri" and decodes them by prefix on "Salva". A chosen image is held only in its
''' OpenFileDialog until Salva copies it into DirFileProg, where Load and Apri look it up by bare
''' file name. Button1 is shown by every edit handler and hidden by Load and after a successful
''' Applica, so its visibility marks unsaved changes.
''' </summary>
Public Class FrmDisplay
    ''' <summary>
    ''' Compared with "FrmAcc" and "FrmCA" to pick which form is redrawn after Applica, and only
    ''' with "FrmAcc" by the close button; any other value redraws neither form.
    ''' </summary>
    Public FrmChiamante As String
    ''' <summary>
    ''' Selects no fill for Cordolo by changing only the label; Salva maps the exact text "Nessuna"
    ''' back to the setting, while the colour and image it replaces stay stored.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ToolStripButton2.Checked = True
        TxtCampituraCordolo.Text = "Nessuna"
        Button1.Visible = True
    End Sub
    ''' <summary>
    ''' Picks a Cordolo colour. The dialog result is not tested, so after Cancel the dialog still
    ''' holds its previous colour, and the label and swatch receive that colour. Salva stores the
    ''' swatch's BackColor rather than the dialog colour, because ColorDialog1 also serves the
    ''' Muratura swatch. A white swatch is drawn checked.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ToolStripButton3.Checked = False
        ColorDialog1.ShowDialog()
        ' Color.Name yields a known name such as "Red" for named colours and a hex ARGB string for
        ' custom ones; Salva reads only the first six characters, "Colore", so either form decodes
        ' the same way.
        TxtCampituraCordolo.Text = "Colore: " + ColorDialog1.Color.Name
        ToolStripButton3.BackColor = ColorDialog1.Color
        If ColorDialog1.Color = Color.White Then ToolStripButton3.Checked = True
        Button1.Visible = True
    End Sub
    ''' <summary>
    ''' Picks a Cordolo image. FileName is cleared first so that an empty name after the dialog
    ''' means Cancel. The label shows only the bare name, e.g. "Immagine: mattoni.png", while the
    ''' preview loads the full path. Nothing is copied until Salva.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ToolStripButton4.Checked = True
        ' DirFileProg is joined directly to bare file names throughout this form, so it must
        ' already end with a path separator.
        OpenFileDialog1.InitialDirectory = DirFileProg
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If Not OpenFileDialog1.FileName = "" Then
            TxtCampituraCordolo.Text = "Immagine: " + OpenFileDialog1.SafeFileName
            ToolStripButton4.Image = Image.FromFile(OpenFileDialog1.FileName)
        End If
        Button1.Visible = True
    End Sub
    ''' <summary>
    ''' Restores every swatch colour and preview image from the settings whatever fill kind is
    ''' active. Check boxes, labels and size boxes are filled by ImpostaFrmDisplay("Apri") instead.
    ''' Button1 starts hidden because nothing has been edited yet.
    ''' </summary>
    Private Sub FrmDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button1.Visible = False
        ToolStripButton3.BackColor = My.Settings.FrmDisplay_ColoreCordolo
        ' File.Exists guards Image.FromFile, which throws for a missing file; when the stored
        ' image is gone the button keeps its designer image.
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo) Then
            ToolStripButton4.Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo)
        End If
        ToolStripButton18.BackColor = My.Settings.FrmDisplay_ColoreMuratura
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura) Then
            ToolStripButton19.Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura)
        End If
        ToolStripButton6.BackColor = My.Settings.FrmDisplay_ColoreTrave
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTrave) Then
            ToolStripButton7.Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineTrave)
        End If
        ToolStripButton9.BackColor = My.Settings.FrmDisplay_ColoreTavelloni
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni) Then
            ToolStripButton10.Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni)
        End If
        ToolStripButton12.BackColor = My.Settings.FrmDisplay_ColoreClsRiemp
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp) Then
            ToolStripButton13.Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp)
        End If
        ToolStripButton15.BackColor = My.Settings.FrmDisplay_ColoreMarmo
        If System.IO.File.Exists(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo) Then
            ToolStripButton16.Image = Image.FromFile(DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo)
        End If

    End Sub
    ''' <summary>
    ''' Cordolo's fill toolbar and both size boxes follow the tick; while unticked the boxes keep
    ''' their text, but Applica neither validates nor saves it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ToolStrip1.Enabled = CheckBox1.Checked
        TxtBcordolo.Enabled = CheckBox1.Checked
        TxtHcordolo.Enabled = CheckBox1.Checked
        Button1.Visible = True
    End Sub
    ''' <summary>
    ''' Marmo is gated the same way: its toolbar and thickness box follow the tick, and the
    ''' thickness is validated and stored only while ticked.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ToolStrip5.Enabled = CheckBox2.Checked
        TxtSpessoreMarmo.Enabled = CheckBox2.Checked
        Button1.Visible = True
    End Sub
    ''' <summary>
    ''' Closes without calling Salva, so pending edits never reach My.Settings. Me.Close does not
    ''' end the handler, so FrmAcc is still flagged and redrawn afterwards; FrmCA is not redrawn
    ''' here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        If FrmChiamante = "FrmAcc" Then
            FrmAcc.FrmBalcAccAttivo = True
            FrmAcc.DisegnaBalcone()
        End If
    End Sub
    ''' <summary>
    ''' Applies the edits: validates the sizes, writes everything through
    ''' ImpostaFrmDisplay("Salva"), redraws the form named in FrmChiamante and hides Button1 until
    ''' the next edit.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sizes are read only for the elements drawn; one that is empty or not a number stops
        ' Applica before any setting changes.
        If (CheckBox1.Checked And Not (IsNumeric(TxtBcordolo.Text) And IsNumeric(TxtHcordolo.Text))) Or
           (CheckBox3.Checked And Not (IsNumeric(TxtLba.Text) And IsNumeric(TxtFba.Text))) Or
           (CheckBox2.Checked And Not IsNumeric(TxtSpessoreMarmo.Text)) Then
            MsgBox("Impossibile Procedere" & vbNewLine & vbNewLine & "Inserire le misure con formato numerico corretto", MsgBoxStyle.Critical, "Entity Display")
            Exit Sub
        End If
        ' Settings are assigned and saved with My.Settings.Save before either calling form is
        ' touched.
        ImpostaFrmDisplay("Salva")
        ' FrmBalcAccAttivo is set before DisegnaBalcone is called, in the same order the close
        ' button uses; FrmCA follows the same pattern with FrmBalcCaAttivo.
        If FrmChiamante = "FrmAcc" Then
            FrmAcc.FrmBalcAccAttivo = True
            FrmAcc.DisegnaBalcone()
        End If
        If FrmChiamante = "FrmCA" Then
            FrmCA.FrmBalcCaAttivo = True
            FrmCA.DisegnaBalcone()
        End If

        ' Reached only on the success path; the validation exit above leaves Button1 visible so
        ' the user can correct the sizes and retry.
        Button1.Visible = False
    End Sub
    ''' <summary>
    ''' Moves state between My.Settings and the controls: "Apri" loads the settings into the form,
    ''' "Salva" reads the form back and calls My.Settings.Save, and any other string does nothing.
    ''' The two branches must agree on the labels "Nessuna", "Colore", "Immagine" and "Incastro",
    ''' because those labels are the only record of each element's fill kind.
    ''' </summary>
    Public Sub ImpostaFrmDisplay(Azione As String)
        If Azione = "Apri" Then
            ' Assigning Checked raises CheckedChanged when the value differs, which also sets the
            ' toolbar and size boxes' Enabled state and shows Button1.
            CheckBox1.Checked = My.Settings.FrmDisplay_Cordolo
            If CheckBox1.CheckState = Windows.Forms.CheckState.Checked Then
                ToolStrip1.Enabled = True
                ' A stored value that matches no Case leaves the label as it was, and Salva then
                ' reads it back unchanged.
                Select Case My.Settings.FrmDisplay_CampituraCordolo
                    Case "Nessuna"
                        TxtCampituraCordolo.Text = "Nessuna"
                    Case "Colore"
                        ' Only the dialog is set here; Form Load sets the swatch. Curb and masonry
                        ' share ColorDialog1, so when both use a colour the Muratura case, which
                        ' runs later, leaves its colour in the dialog.
                        ColorDialog1.Color = My.Settings.FrmDisplay_ColoreCordolo
                        TxtCampituraCordolo.Text = "Colore: " + ColorDialog1.Color.Name
                    Case "Immagine"
                        TxtCampituraCordolo.Text = "Immagine: " + My.Settings.FrmDisplay_ImmagineCordolo
                        On Error Resume Next
                        ' The dialog's FileName now points at the copy inside DirFileProg, so a
                        ' Salva with no new pick copies that file onto itself; the On Error Resume
                        ' Next around that copy keeps any failure from stopping the save.
                        OpenFileDialog1.FileName = DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo
                        On Error GoTo 0
                End Select
                ' The Single settings become text in the current culture, e.g. 0.5 becomes "0,5"
                ' under a comma-decimal culture, which matches what the KeyPress handlers let the
                ' user type.
                TxtBcordolo.Text = My.Settings.FrmDisplay_BaseCordolo
                TxtHcordolo.Text = My.Settings.FrmDisplay_AltezzaCordolo
            Else
                ToolStrip1.Enabled = False
                TxtBcordolo.Enabled = False : TxtHcordolo.Enabled = False
            End If

            CheckBox4.Checked = My.Settings.FrmDisplay_Muratura
            If CheckBox4.CheckState = Windows.Forms.CheckState.Checked Then
                ToolStrip6.Enabled = True
                ' Muratura has a fourth kind, "Incastro", with its own image setting,
                ' ImgIncastroMuratura, loaded into the same OpenFileDialog6 that the "Immagine"
                ' kind uses.
                Select Case My.Settings.FrmDisplay_CampituraMuratura
                    Case "Nessuna"
                        TxtCampituraMuro.Text = "Nessuna"
                    Case "Incastro"
                        TxtCampituraMuro.Text = "Incastro"
                        On Error Resume Next
                        OpenFileDialog6.FileName = DirFileProg + My.Settings.FrmDisplay_ImgIncastroMuratura
                        On Error GoTo 0
                    Case "Colore"
                        ColorDialog1.Color = My.Settings.FrmDisplay_ColoreMuratura
                        TxtCampituraMuro.Text = "Colore: " + ColorDialog1.Color.Name
                    Case "Immagine"
                        TxtCampituraMuro.Text = "Immagine: " + My.Settings.FrmDisplay_ImmagineMuratura
                        On Error Resume Next
                        OpenFileDialog6.FileName = DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura
                        On Error GoTo 0
                End Select
            Else
                ToolStrip6.Enabled = False
            End If

            ' BarraAncoraggio has no fill, only two sizes; this branch does not set their Enabled
            ' state, which is left to CheckBox3_CheckedChanged.
            CheckBox3.Checked = My.Settings.FrmDisplay_BarraAncoraggio
            If CheckBox3.CheckState = Windows.Forms.CheckState.Checked Then
                TxtLba.Text = My.Settings.FrmDisplay_LBarraAncoraggio
                TxtFba.Text = My.Settings.FrmDisplay_FBarraAncoraggio
            End If


            ' Trave, Tavelloni and ClsRiemp have no check box, so their fill is loaded and saved
            ' on every call, each with its own ColorDialog and OpenFileDialog.
            Select Case My.Settings.FrmDisplay_CampituraTrave
                Case "Nessuna"
                    TxtCampituraTrave.Text = "Nessuna"
                Case "Colore"
                    ColorDialog2.Color = My.Settings.FrmDisplay_ColoreTrave
                    TxtCampituraTrave.Text = "Colore: " + ColorDialog2.Color.Name
                Case "Immagine"
                    TxtCampituraTrave.Text = "Immagine: " + My.Settings.FrmDisplay_ImmagineTrave
                    On Error Resume Next
                    OpenFileDialog2.FileName = DirFileProg + My.Settings.FrmDisplay_ImmagineTrave
                    On Error GoTo 0
            End Select
            Select Case My.Settings.FrmDisplay_CampituraTavelloni
                Case "Nessuna"
                    TxtCampituraTavelloni.Text = "Nessuna"
                Case "Colore"
                    ColorDialog3.Color = My.Settings.FrmDisplay_ColoreTavelloni
                    TxtCampituraTavelloni.Text = "Colore: " + ColorDialog3.Color.Name
                Case "Immagine"
                    TxtCampituraTavelloni.Text = "Immagine: " + My.Settings.FrmDisplay_ImmagineTavelloni
                    On Error Resume Next
                    OpenFileDialog3.FileName = DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni
                    On Error GoTo 0
            End Select
            Select Case My.Settings.FrmDisplay_CampituraClsRiemp
                Case "Nessuna"
                    TxtCampituraClsRiemp.Text = "Nessuna"
                Case "Colore"
                    ColorDialog4.Color = My.Settings.FrmDisplay_ColoreClsRiemp
                    TxtCampituraClsRiemp.Text = "Colore: " + ColorDialog4.Color.Name
                Case "Immagine"
                    TxtCampituraClsRiemp.Text = "Immagine: " + My.Settings.FrmDisplay_ImmagineClsRiemp
                    On Error Resume Next
                    OpenFileDialog4.FileName = DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp
                    On Error GoTo 0
            End Select
            ' When Marmo is unticked only its toolbar is disabled here; the thickness box is left
            ' to CheckBox2_CheckedChanged.
            CheckBox2.Checked = My.Settings.FrmDisplay_Marmo
            If CheckBox2.CheckState = Windows.Forms.CheckState.Checked Then
                Select Case My.Settings.FrmDisplay_CampituraMarmo
                    Case "Nessuna"
                        TxtCampituraMarmo.Text = "Nessuna"
                    Case "Colore"
                        ColorDialog5.Color = My.Settings.FrmDisplay_ColoreMarmo
                        TxtCampituraMarmo.Text = "Colore: " + ColorDialog5.Color.Name
                    Case "Immagine"
                        TxtCampituraMarmo.Text = "Immagine: " + My.Settings.FrmDisplay_ImmagineMarmo
                        On Error Resume Next
                        OpenFileDialog5.FileName = DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo
                        On Error GoTo 0
                End Select
                TxtSpessoreMarmo.Text = My.Settings.FrmDisplay_SpessoreMarmo
            Else
                ToolStrip5.Enabled = False
            End If
        End If

        ' Saving mirrors the loading branch element by element and decodes each label by prefix
        ' with 1-based Mid, e.g. Mid("Colore: Red", 1, 6) gives "Colore". Settings of an unticked
        ' element are left as they were, not cleared.
        If Azione = "Salva" Then
            My.Settings.FrmDisplay_Cordolo = CheckBox1.Checked
            If CheckBox1.CheckState = Windows.Forms.CheckState.Checked Then
                ' At most one of the three tests matches a label; a label that matches none leaves
                ' the stored kind unchanged.
                If TxtCampituraCordolo.Text = "Nessuna" Then
                    My.Settings.FrmDisplay_CampituraCordolo = "Nessuna"
                End If
                If Mid(TxtCampituraCordolo.Text, 1, 6) = "Colore" Then
                    My.Settings.FrmDisplay_CampituraCordolo = "Colore"
                    ' Taken from the swatch, which Form Load and the colour handler keep in step
                    ' with the pick.
                    My.Settings.FrmDisplay_ColoreCordolo = ToolStripButton3.BackColor
                End If
                If Mid(TxtCampituraCordolo.Text, 1, 8) = "Immagine" Then
                    My.Settings.FrmDisplay_CampituraCordolo = "Immagine"
                    ' An empty FileName, as after a cancelled image dialog, keeps the stored image
                    ' name and copies nothing.
                    If Not OpenFileDialog1.FileName = "" Then
                        ' The setting keeps only the bare name; the file is copied into
                        ' DirFileProg, overwriting any file of the same name, because Load and
                        ' Apri look for it there.
                        My.Settings.FrmDisplay_ImmagineCordolo = OpenFileDialog1.SafeFileName
                        On Error Resume Next
                        My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, DirFileProg + My.Settings.FrmDisplay_ImmagineCordolo, True)
                        On Error GoTo 0
                    End If
                End If
                ' CSng parses with the current culture. The KeyPress handlers turn "." into ",",
                ' matching the designer default "0,50", which gives 0.5 under a comma-decimal
                ' culture. Applica has already checked that the text is a number.
                My.Settings.FrmDisplay_BaseCordolo = CSng(TxtBcordolo.Text)
                My.Settings.FrmDisplay_AltezzaCordolo = CSng(TxtHcordolo.Text)
            End If

            My.Settings.FrmDisplay_Muratura = CheckBox4.Checked
            If CheckBox4.CheckState = Windows.Forms.CheckState.Checked Then
                If TxtCampituraMuro.Text = "Nessuna" Then
                    My.Settings.FrmDisplay_CampituraMuratura = "Nessuna"
                End If
                ' Incastro takes its file from OpenFileDialog6, so the path saved is whatever Apri
                ' or the last Immagine pick left in that dialog.
                If TxtCampituraMuro.Text = "Incastro" Then
                    My.Settings.FrmDisplay_CampituraMuratura = "Incastro"
                    If Not OpenFileDialog6.FileName = "" Then
                        My.Settings.FrmDisplay_ImgIncastroMuratura = OpenFileDialog6.SafeFileName
                        On Error Resume Next
                        My.Computer.FileSystem.CopyFile(OpenFileDialog6.FileName, DirFileProg + My.Settings.FrmDisplay_ImgIncastroMuratura, True)
                        On Error GoTo 0
                    End If
                End If

                If Mid(TxtCampituraMuro.Text, 1, 6) = "Colore" Then
                    My.Settings.FrmDisplay_CampituraMuratura = "Colore"
                    ' Curb and masonry share ColorDialog1, so each colour is read from its own
                    ' swatch button.
                    My.Settings.FrmDisplay_ColoreMuratura = ToolStripButton18.BackColor
                End If
                If Mid(TxtCampituraMuro.Text, 1, 8) = "Immagine" Then
                    My.Settings.FrmDisplay_CampituraMuratura = "Immagine"
                    If Not OpenFileDialog6.FileName = "" Then
                        My.Settings.FrmDisplay_ImmagineMuratura = OpenFileDialog6.SafeFileName
                        On Error Resume Next
                        My.Computer.FileSystem.CopyFile(OpenFileDialog6.FileName, DirFileProg + My.Settings.FrmDisplay_ImmagineMuratura, True)
                        On Error GoTo 0
                    End If
                End If
            End If

            ' The anchor sizes are converted only while ticked, the same condition under which
            ' Applica checked them.
            My.Settings.FrmDisplay_BarraAncoraggio = CheckBox3.Checked
            If CheckBox3.CheckState = Windows.Forms.CheckState.Checked Then
                My.Settings.FrmDisplay_LBarraAncoraggio = CSng(TxtLba.Text)
                My.Settings.FrmDisplay_FBarraAncoraggio = CSng(TxtFba.Text)
            End If

            If TxtCampituraTrave.Text = "Nessuna" Then
                My.Settings.FrmDisplay_CampituraTrave = "Nessuna"
            End If
            If Mid(TxtCampituraTrave.Text, 1, 6) = "Colore" Then
                My.Settings.FrmDisplay_CampituraTrave = "Colore"
                ' Unlike Cordolo and Muratura, these elements store the dialog colour directly,
                ' because each owns its dialog, which still holds the last pick or the colour Apri
                ' set.
                My.Settings.FrmDisplay_ColoreTrave = ColorDialog2.Color
            End If
            If Mid(TxtCampituraTrave.Text, 1, 8) = "Immagine" Then
                My.Settings.FrmDisplay_CampituraTrave = "Immagine"
                If Not OpenFileDialog2.FileName = "" Then
                    My.Settings.FrmDisplay_ImmagineTrave = OpenFileDialog2.SafeFileName
                    On Error Resume Next
                    My.Computer.FileSystem.CopyFile(OpenFileDialog2.FileName, DirFileProg + My.Settings.FrmDisplay_ImmagineTrave, True)
                    On Error GoTo 0
                End If
            End If
            If TxtCampituraTavelloni.Text = "Nessuna" Then
                My.Settings.FrmDisplay_CampituraTavelloni = "Nessuna"
            End If
            If Mid(TxtCampituraTavelloni.Text, 1, 6) = "Colore" Then
                My.Settings.FrmDisplay_CampituraTavelloni = "Colore"
                My.Settings.FrmDisplay_ColoreTavelloni = ColorDialog3.Color
            End If
            If Mid(TxtCampituraTavelloni.Text, 1, 8) = "Immagine" Then
                My.Settings.FrmDisplay_CampituraTavelloni = "Immagine"
                If Not OpenFileDialog3.FileName = "" Then
                    My.Settings.FrmDisplay_ImmagineTavelloni = OpenFileDialog3.SafeFileName
                    On Error Resume Next
                    My.Computer.FileSystem.CopyFile(OpenFileDialog3.FileName, DirFileProg + My.Settings.FrmDisplay_ImmagineTavelloni, True)
                    On Error GoTo 0
                End If
            End If
            If TxtCampituraClsRiemp.Text = "Nessuna" Then
                My.Settings.FrmDisplay_CampituraClsRiemp = "Nessuna"
            End If
            If Mid(TxtCampituraClsRiemp.Text, 1, 6) = "Colore" Then
                My.Settings.FrmDisplay_CampituraClsRiemp = "Colore"
                My.Settings.FrmDisplay_ColoreClsRiemp = ColorDialog4.Color
            End If
            If Mid(TxtCampituraClsRiemp.Text, 1, 8) = "Immagine" Then
                My.Settings.FrmDisplay_CampituraClsRiemp = "Immagine"
                If Not OpenFileDialog4.FileName = "" Then
                    My.Settings.FrmDisplay_ImmagineClsRiemp = OpenFileDialog4.SafeFileName
                    On Error Resume Next
                    My.Computer.FileSystem.CopyFile(OpenFileDialog4.FileName, DirFileProg + My.Settings.FrmDisplay_ImmagineClsRiemp, True)
                    On Error GoTo 0
                End If
            End If
            My.Settings.FrmDisplay_Marmo = CheckBox2.Checked
            If CheckBox2.CheckState = Windows.Forms.CheckState.Checked Then
                If TxtCampituraMarmo.Text = "Nessuna" Then
                    My.Settings.FrmDisplay_CampituraMarmo = "Nessuna"
                End If
                If Mid(TxtCampituraMarmo.Text, 1, 6) = "Colore" Then
                    My.Settings.FrmDisplay_CampituraMarmo = "Colore"
                    My.Settings.FrmDisplay_ColoreMarmo = ColorDialog5.Color
                End If
                If Mid(TxtCampituraMarmo.Text, 1, 8) = "Immagine" Then
                    My.Settings.FrmDisplay_CampituraMarmo = "Immagine"
                    If Not OpenFileDialog5.FileName = "" Then
                        My.Settings.FrmDisplay_ImmagineMarmo = OpenFileDialog5.SafeFileName
                        On Error Resume Next
                        My.Computer.FileSystem.CopyFile(OpenFileDialog5.FileName, DirFileProg + My.Settings.FrmDisplay_ImmagineMarmo, True)
                        On Error GoTo 0
                    End If
                End If
                ' CInt stores the thickness as whole centimetres; the designer default is 4.
                My.Settings.FrmDisplay_SpessoreMarmo = CInt(TxtSpessoreMarmo.Text)
            End If
            ' Persists every assignment made above in a single call.
            My.Settings.Save()

        End If

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripButton5.Checked = True
        TxtCampituraTrave.Text = "Nessuna"
        Button1.Visible = True
    End Sub


    ''' <summary>
    ''' Trave colour pick, as for Cordolo but with its own ColorDialog2, whose colour Salva stores
    ''' directly.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ToolStripButton6.Checked = False
        ColorDialog2.ShowDialog()
        TxtCampituraTrave.Text = "Colore: " + ColorDialog2.Color.Name
        ToolStripButton6.BackColor = ColorDialog2.Color
        If ColorDialog2.Color = Color.White Then ToolStripButton6.Checked = True
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Trave image pick; OpenFileDialog2 keeps the full path until Salva copies the file into
    ''' DirFileProg.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ToolStripButton7.Checked = True
        OpenFileDialog2.InitialDirectory = DirFileProg
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.ShowDialog()
        If Not OpenFileDialog2.FileName = "" Then
            TxtCampituraTrave.Text = "Immagine: " + OpenFileDialog2.SafeFileName
            ToolStripButton7.Image = Image.FromFile(OpenFileDialog2.FileName)
        End If
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Tavelloni fill handlers repeat the Trave pattern with ColorDialog3 and OpenFileDialog3.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ToolStripButton8.Checked = True
        TxtCampituraTavelloni.Text = "Nessuna"
        Button1.Visible = True
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        ToolStripButton9.Checked = False
        ColorDialog3.ShowDialog()
        TxtCampituraTavelloni.Text = "Colore: " + ColorDialog3.Color.Name
        ToolStripButton9.BackColor = ColorDialog3.Color
        If ColorDialog3.Color = Color.White Then ToolStripButton9.Checked = True
        Button1.Visible = True
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        ToolStripButton10.Checked = True
        OpenFileDialog3.InitialDirectory = DirFileProg
        OpenFileDialog3.FileName = ""
        OpenFileDialog3.ShowDialog()
        If Not OpenFileDialog3.FileName = "" Then
            TxtCampituraTavelloni.Text = "Immagine: " + OpenFileDialog3.SafeFileName
            ToolStripButton10.Image = Image.FromFile(OpenFileDialog3.FileName)
        End If
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' ClsRiemp fill handlers repeat the pattern with ColorDialog4 and OpenFileDialog4.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ToolStripButton11.Checked = True
        TxtCampituraClsRiemp.Text = "Nessuna"
        Button1.Visible = True
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        ToolStripButton12.Checked = False
        ColorDialog4.ShowDialog()
        TxtCampituraClsRiemp.Text = "Colore: " + ColorDialog4.Color.Name
        ToolStripButton12.BackColor = ColorDialog4.Color
        If ColorDialog4.Color = Color.White Then ToolStripButton12.Checked = True
        Button1.Visible = True
    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        ToolStripButton13.Checked = True
        OpenFileDialog4.InitialDirectory = DirFileProg
        OpenFileDialog4.FileName = ""
        OpenFileDialog4.ShowDialog()
        If Not OpenFileDialog4.FileName = "" Then
            TxtCampituraClsRiemp.Text = "Immagine: " + OpenFileDialog4.SafeFileName
            ToolStripButton13.Image = Image.FromFile(OpenFileDialog4.FileName)
        End If
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Marmo fill handlers repeat the pattern with ColorDialog5 and OpenFileDialog5; Salva reads
    ''' them only while CheckBox2 is ticked.
    ''' </summary>
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        ToolStripButton14.Checked = True
        TxtCampituraMarmo.Text = "Nessuna"
        Button1.Visible = True
    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        ToolStripButton15.Checked = False
        ColorDialog5.ShowDialog()
        TxtCampituraMarmo.Text = "Colore: " + ColorDialog5.Color.Name
        ToolStripButton15.BackColor = ColorDialog5.Color
        If ColorDialog5.Color = Color.White Then ToolStripButton15.Checked = True
        Button1.Visible = True
    End Sub

    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        ToolStripButton16.Checked = True
        OpenFileDialog5.InitialDirectory = DirFileProg
        OpenFileDialog5.FileName = ""
        OpenFileDialog5.ShowDialog()
        If Not OpenFileDialog5.FileName = "" Then
            TxtCampituraMarmo.Text = "Immagine: " + OpenFileDialog5.SafeFileName
            ToolStripButton16.Image = Image.FromFile(OpenFileDialog5.FileName)
        End If
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' The anchor boxes follow the tick; Applica validates them only while ticked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        TxtLba.Enabled = CheckBox3.Checked
        TxtFba.Enabled = CheckBox3.Checked
        Button1.Visible = True
    End Sub


    ''' <summary>
    ''' Fires for any text change, including text set by Apri when it differs, so loading values can
    ''' also show Button1.
    ''' </summary>
    Private Sub TxtBcordolo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBcordolo.TextChanged
        Button1.Visible = True
    End Sub

    Private Sub TxtLba_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLba.TextChanged
        Button1.Visible = True
    End Sub

    Private Sub TxtFba_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFba.TextChanged
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Only typed keys are mapped; pasted text containing "." reaches IsNumeric and CSng unchanged.
    ''' </summary>
    Private Sub TxtLba_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLba.KeyPress
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    Private Sub TxtFba_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFba.KeyPress
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    Private Sub TxtBcordolo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBcordolo.KeyPress
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    Private Sub TxtHcordolo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHcordolo.TextChanged
        Button1.Visible = True
    End Sub

    Private Sub TxtHcordolo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHcordolo.KeyPress
        If e.KeyChar = "." Then e.KeyChar = ","
    End Sub

    ''' <summary>
    ''' All four Muratura fill handlers write TxtCampituraMuro, the single label that Salva decodes
    ''' for this element.
    ''' </summary>
    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        ToolStripButton17.Checked = True
        TxtCampituraMuro.Text = "Nessuna"
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' The pick is kept on ToolStripButton18's BackColor, the value Salva stores for Muratura.
    ''' </summary>
    Private Sub ToolStripButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton18.Click
        ToolStripButton18.Checked = False
        ColorDialog1.ShowDialog()
        TxtCampituraMuro.Text = "Colore: " + ColorDialog1.Color.Name
        ToolStripButton18.BackColor = ColorDialog1.Color
        If ColorDialog1.Color = Color.White Then ToolStripButton18.Checked = True
        Button1.Visible = True
    End Sub

    Private Sub ToolStripButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton19.Click
        ToolStripButton19.Checked = True
        OpenFileDialog6.InitialDirectory = DirFileProg
        OpenFileDialog6.FileName = ""
        OpenFileDialog6.ShowDialog()
        If Not OpenFileDialog6.FileName = "" Then
            TxtCampituraMuro.Text = "Immagine: " + OpenFileDialog6.SafeFileName
            ToolStripButton19.Image = Image.FromFile(OpenFileDialog6.FileName)
        End If
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Incastro only relabels and opens no file dialog, so Salva uses whatever path OpenFileDialog6
    ''' already holds.
    ''' </summary>
    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click
        ToolStripButton20.Checked = True
        TxtCampituraMuro.Text = "Incastro"
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Only the toolbar follows the tick, because Muratura has no size boxes.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ToolStrip6.Enabled = CheckBox4.Checked
        Button1.Visible = True
    End Sub

    Private Sub TxtSpessoreMarmo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSpessoreMarmo.TextChanged
        Button1.Visible = True
    End Sub

    ''' <summary>
    ''' Both separator keys are intercepted here, which pairs with the CInt conversion of the
    ''' thickness in Salva.
    ''' </summary>
    Private Sub TxtSpessoreMarmo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSpessoreMarmo.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = ""
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub
End Class
