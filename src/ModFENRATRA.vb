' Runs the multi-document shell of a balcony design program. It creates, opens and reopens steel
' and reinforced-concrete project files, shows each one in its own child window under MdiFrmAvvio,
' and keeps the open-project list and a five-entry recent-files list. To create a project it
' copies a template file to the chosen path. CaricaFrmBalcAcc or CaricaFrmBalcCA then places the
' form, adds the path to ListBoxProgAttivi (which every open path checks for duplicates) and calls
' ScriviFileRecenti. The module also holds the shared OleDb connection, scales and fonts, plus
' helpers that parse specification strings, count bars and draw the load, bending-moment and shear
' diagrams of a cantilever.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Data
Imports System.IO

Module ModFENRATRA
    Public strSql As String 'stringa contenente la query SQL che verra passata al dataset
    ''' <summary>
    ''' A single connection shared by the whole program; ApriConnessione reopens it whenever the
    ''' project path changes.
    ''' </summary>
    Public cnn As OleDbConnection = New OleDbConnection
    Public MsgErr As String 'contiene l'errore accaduto durante l'apertura della connessione
    Public NomeProgetto As String
    ''' <summary>
    ''' Holds only the steel form created most recently; each create or open call replaces it before
    ''' calling CaricaFrmBalcAcc, which reads it.
    ''' </summary>
    Public FrmAcc As FrmBalcAcc 'Per la gestione multidocumento
    ''' <summary>
    ''' Counts steel projects loaded with a file name. Together with ntFrmCA it sets the cascade
    ''' offset of the next window, and nothing in this module decreases it.
    ''' </summary>
    Public ntFrmAcc As Integer 'Per il posizionamento a cascata
    Public FrmCA As FrmBalcCA
    Public ntFrmCA As Integer
    Public ScalaDis As Single   '=(realpressbox/ precisione della gradazione dei righelli)
    Public Scala As Single   'Scala del disegno
    Public ScalaX As Single   'Scala del disegno rispetto all'asse x
    Public ScalaM As Single   'Scala del disegno rispetto all'asse x (metri)
    Public ScalaT As Single  'Scala dello spessore

    Public Filestampa As SIM_MSD11.clsModStampa
    Public Specifica As String
    Public clsVerSez As SIM_VSCASL20.clsGenVerSez

    ''' <summary>
    ''' Nine flags, indices 0 to 8.
    ''' </summary>
    Public stamp(8) As Boolean

    ''' <summary>
    ''' Both folder paths end with a backslash, so a file name can be appended to them directly.
    ''' </summary>
    Public DirFileProg = My.Application.Info.DirectoryPath & "\Settings\"
    Public DirImage = My.Application.Info.DirectoryPath & "\Image\"

    ''' <summary>
    ''' Set from the ProgTipo setting when the module starts, and refreshed when the user picks a
    ''' replacement template in the create methods.
    ''' </summary>
    Public NomeDefaultFileProgetto = My.Settings.ProgTipo

    Public FontC7R = New Font("Courier New", 7, FontStyle.Regular)
    Public FontC8R = New Font("Courier New", 8, FontStyle.Regular)
    Public FontC10R = New Font("Courier New", 10, FontStyle.Regular)
    Public FontC10S = New Font("Courier New", 10, FontStyle.Underline)
    Public FontC10B = New Font("Courier New", 10, FontStyle.Bold)
    Public FontS10R = New Font("Symbol", 10, FontStyle.Regular)
    Public FontS11R = New Font("Symbol", 11, FontStyle.Regular)
    Public FontA12B = New Font("Arial", 12, FontStyle.Bold)
    Public IcoZoom As Icon = My.Resources.Zoom

    ''' <summary>
    ''' Returns True when the connection opens; otherwise it writes the error text into the caller's
    ''' MsgErr (which hides the module field) and returns False. NomeProgetto must already hold the
    ''' database path.
    ''' </summary>
    Public Function ApriConnessione(ByRef MsgErr As String) As Boolean 'ritorna true x connessione effettuata
        ' The connection string cannot be changed while the connection is open, so any connection
        ' still open from an earlier project is closed first.
        If cnn.State = ConnectionState.Open Then
            cnn.Close()
        End If
        Try
            cnn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Data Source=" & NomeProgetto & ";"
            cnn.Open()
            Return True
        Catch ex As Exception
            MsgErr = Err.Description
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Creates a steel project by copying the template file to a path the user chooses, then loads
    ''' it in a new child window.
    ''' </summary>
    Public Sub CreaNuovoProgettoAcciaio()
        ' If the template is missing, the user can locate it. That only stores the new path in the
        ' settings; this branch always ends the method without creating a project.
        If Not File.Exists(NomeDefaultFileProgetto) Then
            If MsgBox("Impossibile creare Nuovo Progetto Balcone in Acciaio." & vbCrLf & _
               "Il file distribuito con il programma non è stato trovato." & vbCrLf & vbCrLf & _
               NomeDefaultFileProgetto & vbCrLf & vbCrLf & _
               "Si Desidera Cercare detto File ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, _
               "Crea Nuovo Progetto Balcone Acciaio") = MsgBoxResult.Yes Then
                MdiFrmAvvio.OpenFileDialog.FilterIndex = 3
                MdiFrmAvvio.OpenFileDialog.InitialDirectory() = DirFileProg
                MdiFrmAvvio.OpenFileDialog.FileName = "ProgTipo.fenratra"
                If MdiFrmAvvio.OpenFileDialog.ShowDialog = DialogResult.OK Then
                    My.Settings.ProgTipo = MdiFrmAvvio.OpenFileDialog.FileName
                    My.Settings.Save()
                    NomeDefaultFileProgetto = My.Settings.ProgTipo
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            Exit Sub
        End If
        MdiFrmAvvio.SaveFileDialogAc.Title = "Crea Nuovo Progetto Balcone in Acciaio"
        MdiFrmAvvio.SaveFileDialogAc.FileName = ""
        If MdiFrmAvvio.SaveFileDialogAc.ShowDialog() = DialogResult.OK Then
            ' A path already shown in the open-project list is refused, because the copy below
            ' would overwrite a file that is in use.
            For i As Integer = 0 To MdiFrmAvvio.ListBoxProgAttivi.Items.Count - 1
                If MdiFrmAvvio.ListBoxProgAttivi.Items(i) = MdiFrmAvvio.SaveFileDialogAc.FileName Then
                    MsgBox("Impossibile Procedere!" & vbCrLf & "Progetto in Uso", vbCritical, _
                       "Crea Nuovo Progetto Balcone Acciaio")
                    Exit Sub
                End If
            Next
            Try
                FrmAcc = New FrmBalcAcc()
                FrmAcc.NomeFileBalcAcc = MdiFrmAvvio.SaveFileDialogAc.FileName
                ' Deletes any existing file first, because CopyFile does not overwrite an existing
                ' destination by default.
                If File.Exists(FrmAcc.NomeFileBalcAcc) Then File.Delete(FrmAcc.NomeFileBalcAcc)
                My.Computer.FileSystem.CopyFile(NomeDefaultFileProgetto, FrmAcc.NomeFileBalcAcc)
                CaricaFrmBalcAcc()
            Catch
                MsgBox("Errore nella creazione del Nuovo Progetto Balcone in Acciaio:" & vbCrLf & _
                    MdiFrmAvvio.SaveFileDialogAc.FileName & vbCrLf & _
                    Err.Description, vbCritical, "Crea Nuovo Progetto Balcone Acciaio")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same flow as CreaNuovoProgettoAcciaio, but it uses the concrete save dialog, FrmCA and
    ''' CaricaFrmBalcCA.
    ''' </summary>
    Public Sub CreaNuovoProgettoCA()
        If Not File.Exists(NomeDefaultFileProgetto) Then
            If MsgBox("Impossibile creare Nuovo Progetto Balcone in Cemento Armato." & vbCrLf & _
               "Il file distribuito con il programma non è stato trovato." & vbCrLf & vbCrLf & _
               NomeDefaultFileProgetto & vbCrLf & vbCrLf & _
               "Si Desidera Cercare detto File ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, _
               "Crea Nuovo Progetto Balcone in Cemento Armato") = MsgBoxResult.Yes Then
                MdiFrmAvvio.OpenFileDialog.FilterIndex = 3
                MdiFrmAvvio.OpenFileDialog.InitialDirectory() = DirFileProg
                MdiFrmAvvio.OpenFileDialog.FileName = "ProgTipo.fenratra"
                If MdiFrmAvvio.OpenFileDialog.ShowDialog = DialogResult.OK Then
                    My.Settings.ProgTipo = MdiFrmAvvio.OpenFileDialog.FileName
                    My.Settings.Save()
                    NomeDefaultFileProgetto = My.Settings.ProgTipo
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
            Exit Sub
        End If
        MdiFrmAvvio.SaveFileDialogCA.Title = "Crea Nuovo Progetto Balcone in Cemento Armato"
        MdiFrmAvvio.SaveFileDialogCA.FileName = ""
        If MdiFrmAvvio.SaveFileDialogCA.ShowDialog() = DialogResult.OK Then
            For i As Integer = 0 To MdiFrmAvvio.ListBoxProgAttivi.Items.Count - 1
                If MdiFrmAvvio.ListBoxProgAttivi.Items(i) = MdiFrmAvvio.SaveFileDialogCA.FileName Then
                    MsgBox("Impossibile Procedere!" & vbCrLf & "Progetto in Uso", vbCritical, _
                       "Crea Nuovo Progetto Balcone in Cemento Armato")
                    Exit Sub
                End If
            Next
            Try
                FrmCA = New FrmBalcCA()
                FrmCA.NomeFileBalcCa = MdiFrmAvvio.SaveFileDialogCA.FileName
                If File.Exists(FrmCA.NomeFileBalcCa) Then File.Delete(FrmCA.NomeFileBalcCa)
                My.Computer.FileSystem.CopyFile(NomeDefaultFileProgetto, FrmCA.NomeFileBalcCa)
                CaricaFrmBalcCA()
            Catch
                MsgBox("Errore nella creazione del Nuovo Progetto Balcone in Cemento Armato:" & vbCrLf & _
                    MdiFrmAvvio.SaveFileDialogCA.FileName & vbCrLf & _
                    Err.Description, vbCritical, "Crea Nuovo Progetto Balcone in Cemento Armato")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the open dialog and sends the chosen file to the steel or the concrete form based on
    ''' its last four characters. Either branch is skipped if the file is already open.
    ''' </summary>
    Public Sub ApriProgetto()
        MdiFrmAvvio.OpenFileDialog.Title = "Apri Progetto Balcone"
        MdiFrmAvvio.OpenFileDialog.FileName = ""
        ' Restores the file-type filter used last time; it is saved again below only if the user
        ' changed it.
        MdiFrmAvvio.OpenFileDialog.FilterIndex = My.Settings.FilterIndexOpenFile
        If MdiFrmAvvio.OpenFileDialog.ShowDialog() = DialogResult.OK Then
            If Microsoft.VisualBasic.Right(MdiFrmAvvio.OpenFileDialog.FileName, 4) = "bcsa" Then
                For i As Integer = 0 To MdiFrmAvvio.ListBoxProgAttivi.Items.Count - 1
                    If MdiFrmAvvio.ListBoxProgAttivi.Items(i) = MdiFrmAvvio.OpenFileDialog.FileName Then
                        MsgBox("Progetto già Aperto", MsgBoxStyle.Information, _
                            "Apri File Progetto")
                        Exit Sub
                    End If
                Next
                FrmAcc = New FrmBalcAcc
                FrmAcc.NomeFileBalcAcc = MdiFrmAvvio.OpenFileDialog.FileName
                CaricaFrmBalcAcc()
            ElseIf Microsoft.VisualBasic.Right(MdiFrmAvvio.OpenFileDialog.FileName, 4) = "bcsc" Then
                For i As Integer = 0 To MdiFrmAvvio.ListBoxProgAttivi.Items.Count - 1
                    If MdiFrmAvvio.ListBoxProgAttivi.Items(i) = MdiFrmAvvio.OpenFileDialog.FileName Then
                        MsgBox("Progetto già Aperto", MsgBoxStyle.Information, _
                            "Apri File Progetto")
                        Exit Sub
                    End If
                Next
                FrmCA = New FrmBalcCA
                FrmCA.NomeFileBalcCa = MdiFrmAvvio.OpenFileDialog.FileName
                CaricaFrmBalcCA()
            Else
                MsgBox("Formato File/Progetto non riconosciuto", vbExclamation, "Apri File Progetto")
            End If
            ' Runs even when the extension is not recognised, so the filter the user chose is
            ' still remembered.
            If MdiFrmAvvio.OpenFileDialog.FilterIndex <> My.Settings.FilterIndexOpenFile Then
                My.Settings.FilterIndexOpenFile = MdiFrmAvvio.OpenFileDialog.FilterIndex
                My.Settings.Save()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows FrmAcc as an MDI child, offset from earlier windows, and registers its file. Example:
    ''' with one steel and one concrete window already open, Left grows by 40 and Top becomes 16% of
    ''' the parent height plus 60.
    ''' </summary>
    Public Sub CaricaFrmBalcAcc()
        With FrmAcc
            ' Mono accepts the MDI parent only before the window is shown.
            .MdiParent = MdiFrmAvvio
            .Left += 20 * (ntFrmAcc + ntFrmCA)
            .Top = 0.16 * MdiFrmAvvio.Height + 30 * (ntFrmAcc + ntFrmCA)
            .Show()
            ' A form without a file name is still shown, but it is not counted, listed or added to
            ' the recent files.
            If FrmAcc.NomeFileBalcAcc <> "" Then
                ntFrmAcc = ntFrmAcc + 1
                MdiFrmAvvio.PanelProgAttivi.Visible = True
                MdiFrmAvvio.ListBoxProgAttivi.Items.Add(FrmAcc.NomeFileBalcAcc)
                MdiFrmAvvio.ListBoxProgAttivi.SelectedItem = FrmAcc.NomeFileBalcAcc
                ' The list is sized to its items plus three spare rows. For example, 2 items at a
                ' 13-pixel item height give 65 pixels; the panel then grows to that height plus
                ' Label4.
                MdiFrmAvvio.ListBoxProgAttivi.Height = (MdiFrmAvvio.ListBoxProgAttivi.Items.Count + 3) * MdiFrmAvvio.ListBoxProgAttivi.GetItemHeight(0)
                MdiFrmAvvio.PanelProgAttivi.Height = MdiFrmAvvio.Label4.Height + MdiFrmAvvio.ListBoxProgAttivi.Height
                ScriviFileRecenti(FrmAcc.NomeFileBalcAcc)
                ' ImpostaMenu is called last, so the menu sees the updated list.
                MdiFrmAvvio.ImpostaMenu()

            End If
        End With
    End Sub

    ''' <summary>
    ''' Concrete counterpart of CaricaFrmBalcAcc. It shares the same cascade counters, so windows of
    ''' both kinds step past each other.
    ''' </summary>
    Public Sub CaricaFrmBalcCA()
        With FrmCA
            ' Mono accepts the MDI parent only before the window is shown.
            .MdiParent = MdiFrmAvvio
            .Left += 20 * (ntFrmAcc + ntFrmCA)
            .Top = 0.16 * MdiFrmAvvio.Height + 30 * (ntFrmAcc + ntFrmCA)
            .Show()
            If FrmCA.NomeFileBalcCa <> "" Then
                ntFrmCA = ntFrmCA + 1
                MdiFrmAvvio.PanelProgAttivi.Visible = True
                MdiFrmAvvio.ListBoxProgAttivi.Items.Add(FrmCA.NomeFileBalcCa)
                MdiFrmAvvio.ListBoxProgAttivi.SelectedItem = FrmCA.NomeFileBalcCa
                MdiFrmAvvio.ListBoxProgAttivi.Height = (MdiFrmAvvio.ListBoxProgAttivi.Items.Count + 3) * MdiFrmAvvio.ListBoxProgAttivi.GetItemHeight(0)
                MdiFrmAvvio.PanelProgAttivi.Height = MdiFrmAvvio.Label4.Height + MdiFrmAvvio.ListBoxProgAttivi.Height
                ScriviFileRecenti(FrmCA.NomeFileBalcCa)
                MdiFrmAvvio.ImpostaMenu()

            End If
        End With
    End Sub

    ''' <summary>
    ''' Keeps up to five recent paths in FileRecenti1 to FileRecenti5. A path already stored changes
    ''' nothing: it is not moved and nothing is saved.
    ''' </summary>
    Public Sub ScriviFileRecenti(ByVal nomefile As String)
        Dim gia_esiste As Boolean
        gia_esiste = False
        If My.Settings.FileRecenti1 = nomefile Then gia_esiste = True
        If My.Settings.FileRecenti2 = nomefile Then gia_esiste = True
        If My.Settings.FileRecenti3 = nomefile Then gia_esiste = True
        If My.Settings.FileRecenti4 = nomefile Then gia_esiste = True
        If My.Settings.FileRecenti5 = nomefile Then gia_esiste = True
        If Not gia_esiste Then
            ' When slot 5 is taken, all entries shift down one slot, dropping slot 1, and the new
            ' path goes into slot 5. Otherwise it fills the first empty slot. Example: with slots
            ' A, B and three empty ones, X goes into slot 3.
            If My.Settings.FileRecenti5 <> "" Then
                My.Settings.FileRecenti1 = My.Settings.FileRecenti2
                My.Settings.FileRecenti2 = My.Settings.FileRecenti3
                My.Settings.FileRecenti3 = My.Settings.FileRecenti4
                My.Settings.FileRecenti4 = My.Settings.FileRecenti5
                My.Settings.FileRecenti5 = nomefile
            ElseIf My.Settings.FileRecenti1 = "" Then
                My.Settings.FileRecenti1 = nomefile
            ElseIf My.Settings.FileRecenti2 = "" Then
                My.Settings.FileRecenti2 = nomefile
            ElseIf My.Settings.FileRecenti3 = "" Then
                My.Settings.FileRecenti3 = nomefile
            ElseIf My.Settings.FileRecenti4 = "" Then
                My.Settings.FileRecenti4 = nomefile
            ElseIf My.Settings.FileRecenti5 = "" Then
                My.Settings.FileRecenti5 = nomefile
            End If
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Sets Enabled on every descendant of ctr at any depth. ctr itself is left as it is.
    ''' </summary>
    Public Sub ImpostaControlli(ByVal ctr As Control, ByVal Val As Boolean)
        Dim ctrl As Control
        For Each ctrl In ctr.Controls
            ctrl.Enabled = Val

            If ctrl.HasChildren Then
                ImpostaControlli(ctrl, Val)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks the control tree and calls aggValnDec on each MyText that has more than zero decimals.
    ''' </summary>
    Public Sub ImpostadecimaliText(ctr As Control)
        Try
            For Each ctrl As Control In ctr.Controls

                ' This compares exact types, so a class derived from MyText is not matched.
                If ctrl.GetType Is GetType(MyText) Then
                    Dim myT As MyText = ctrl
                    If myT.Ndecimali > 0 Then myT.aggValnDec()
                End If
                If ctrl.HasChildren Then
                    ImpostadecimaliText(ctrl)
                End If

            Next ctrl
        Catch
            MsgBox(ctr.Name)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a fixed set of default values into FrmAnalisi. They use a comma as the decimal
    ''' separator, and the MyText38 to MyText56 block repeats the values of MyText19 to MyText37 one
    ''' for one.
    ''' </summary>
    Public Sub RiempTextAnalisiValnorm()
        With FrmAnalisi
            .MyText1.Testo = "0,30"
            .MyText2.Testo = "0,50"
            .MyText3.Testo = "0,10"
            .MyText4.Testo = "0,25"
            .MyText5.Testo = "0,40"
            .MyText6.Testo = "0,80"
            .MyText7.Testo = "0,10"
            .MyText8.Testo = "0,30"
            .MyText9.Testo = "0,60"
            .MyText19.Testo = "2,00"
            .MyText20.Testo = "2,00"
            .MyText21.Testo = "3,00"
            .MyText22.Testo = "4,00"
            .MyText23.Testo = "3,00"
            .MyText24.Testo = "4,00"
            .MyText25.Testo = "5,00"
            .MyText26.Testo = "5,00"
            .MyText27.Testo = "5,00"
            .MyText28.Testo = "4,00"
            .MyText29.Testo = "5,00"
            .MyText30.Testo = "6,00"
            .MyText31.Testo = "0,00"
            .MyText32.Testo = "2,50"
            .MyText33.Testo = "5,00"
            .MyText34.Testo = "0,50"
            .MyText35.Testo = "0,00"
            .MyText36.Testo = "0,00"
            .MyText37.Testo = "0,00"
            .MyText38.Testo = "2,00"
            .MyText39.Testo = "2,00"
            .MyText40.Testo = "3,00"
            .MyText41.Testo = "4,00"
            .MyText42.Testo = "3,00"
            .MyText43.Testo = "4,00"
            .MyText44.Testo = "5,00"
            .MyText45.Testo = "5,00"
            .MyText46.Testo = "5,00"
            .MyText47.Testo = "4,00"
            .MyText48.Testo = "5,00"
            .MyText49.Testo = "6,00"
            .MyText50.Testo = "0,00"
            .MyText51.Testo = "2,50"
            .MyText52.Testo = "5,00"
            .MyText53.Testo = "0,50"
            .MyText54.Testo = "0,00"
            .MyText55.Testo = "0,00"
            .MyText56.Testo = "0,00"

        End With
    End Sub

    ''' <summary>
    ''' Reads the value that follows Variabile in a string of entries ending in "|", matching the
    ''' name without regard to case. Example: Variabile "L=" and Specifica "A=1|L=2.5|" give Pos1 =
    ''' 5 and Pos2 = 10, so it returns Mid(.., 7, 3) = "2.5". A name that is not found returns "".
    ''' </summary>
    Public Function Estrai_Valore(Variabile As String, Specifica As String)
        Dim ValVariabile
        Dim Pos1, Pos2 As Long
        ValVariabile = ""
        Pos1 = InStr(1, Specifica, Variabile, vbTextCompare)
        If Pos1 Then
            ' A name that itself starts with "|" would match its own pipe, so the search for the
            ' closing pipe starts one character later.
            If Left(Variabile, 1) = "|" Then
                Pos2 = InStr(Pos1 + 1, Specifica, "|", vbTextCompare)
            Else
                Pos2 = InStr(Pos1, Specifica, "|", vbTextCompare)
            End If
            If Pos2 <> 0 And Pos1 <> Pos2 Then ValVariabile = Mid(Specifica, Pos1 + Len(Variabile), Pos2 - Pos1 - Len(Variabile))
        End If
        ' Italian boolean words and the grouped forms of one number are turned into the plain
        ' forms used elsewhere.
        If ValVariabile = "Falso" Then ValVariabile = "False"
        If ValVariabile = "Vero" Then ValVariabile = "True"
        If ValVariabile = "16.711.680" Or ValVariabile = "16 711 680" Then ValVariabile = "16711680"
        Estrai_Valore = ValVariabile
    End Function

    ''' <summary>
    ''' Returns True if the file was already open (its list row is then selected) or was opened now.
    ''' It returns False when the file is missing or its extension is not recognised.
    ''' </summary>
    Public Function ApriFileRecente(NomeFile As String) As Boolean 'ritorna true x file aperto o già attivo
        If Microsoft.VisualBasic.Right(NomeFile, 4) = "bcsa" Then
            For i As Integer = 0 To MdiFrmAvvio.ListBoxProgAttivi.Items.Count - 1
                If MdiFrmAvvio.ListBoxProgAttivi.Items(i) = NomeFile Then
                    MdiFrmAvvio.ListBoxProgAttivi.SelectedIndex = i
                    Return True
                End If
            Next
            If File.Exists(NomeFile) Then
                FrmAcc = New FrmBalcAcc
                FrmAcc.NomeFileBalcAcc = NomeFile
                CaricaFrmBalcAcc()
                Return True
            Else
                MsgBox("Il file selezionato non esiste.", vbCritical, "Apri File Recente")
                Return False
            End If
        ElseIf Microsoft.VisualBasic.Right(NomeFile, 4) = "bcsc" Then
            For i As Integer = 0 To MdiFrmAvvio.ListBoxProgAttivi.Items.Count - 1
                If MdiFrmAvvio.ListBoxProgAttivi.Items(i) = NomeFile Then
                    MdiFrmAvvio.ListBoxProgAttivi.SelectedIndex = i
                    Return True
                End If
            Next
            If File.Exists(NomeFile) Then
                FrmCA = New FrmBalcCA
                FrmCA.NomeFileBalcCa = NomeFile
                CaricaFrmBalcCA()
                Return True
            Else
                MsgBox("Il file selezionato non esiste.", vbCritical, "Apri File Recente")
                Return False
            End If
        Else
            MsgBox("Formato File/Progetto non riconosciuto", vbExclamation, "Apri File Recente")
            Return False
        End If
    End Function


    ''' <summary>
    ''' Returns 0 when L &lt; DFer + 2c, 1 in the band up to DFer + 3c, and Int((L - c)/2/DFer) from
    ''' there on. E.g. DFer = 1.6, c = 3, L = 50: since 50 ≥ 10.6, the result is Int(47/3.2) =
    ''' Int(14.69) = 14.
    ''' </summary>
    Public Function NferMax(DFer As Single, L As Single, c As Single)
        If L < DFer + 2 * c Then
            Return 0
        ElseIf L >= DFer + 3 * c Then
            Return Int((L - c) / 2 / DFer)
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Maps the first six characters of a description ("Cat. A" to "Cat. K", with no J) to 1 to 10.
    ''' Anything else also returns 1; for example "Cat. C ..." gives 3.
    ''' </summary>
    Public Function IndiceCategCar(DescrCar As String) As Integer
        Select Case Left(DescrCar, 6)
            Case "Cat. A"
                Return 1
            Case "Cat. B"
                Return 2
            Case "Cat. C"
                Return 3
            Case "Cat. D"
                Return 4
            Case "Cat. E"
                Return 5
            Case "Cat. F"
                Return 6
            Case "Cat. G"
                Return 7
            Case "Cat. H"
                Return 8
            Case "Cat. I"
                Return 9
            Case "Cat. K"
                Return 10
            Case Else
                Return 1
        End Select
    End Function

    ''' <summary>
    ''' Draws, inside the rectangle that starts at xPic, yPic and measures Ldis by Hdis, the
    ''' support, the stacked load bands with their legend, the length dimension, and the moment and
    ''' shear diagrams. Load data come from FrmAcc when FrmChiamante is "FrmAcc", and from FrmCA
    ''' otherwise.
    ''' </summary>
    Public Sub DisegnaDiagrammi(ByVal auxPic As PictureBox,
    ByVal xPic As Single,
    ByVal yPic As Single,
    ByVal Ldis As Single,
    ByVal Hdis As Single, ByVal AreaGraf As System.Drawing.Graphics, ByVal FrmChiamante As String)
        Dim l, h As Single
        Dim discr, Periodo As Integer
        discr = 1
        Dim LD As Single
        Dim p1, p2 As PointF
        Dim x, y, x1, y1, xF, yF, desti, lpasso, hpasso, pesoTL As Single
        Dim G1, G2, Q1, Q21, Q22, Q23, QSLU As Single
        Dim pen1 As New System.Drawing.Pen(System.Drawing.Color.Black, 1)
        Dim pen3 As New System.Drawing.Pen(System.Drawing.Color.Black, 3)
        Dim pen4 As New System.Drawing.Pen(System.Drawing.Color.Blue, 1)
        Dim pen6 As New System.Drawing.Pen(System.Drawing.Color.Blue, 2)

        'Definizione dei font x il disegno
        Dim Fnt As Font
        Dim sFont As String
        Dim AreaBrush1 As New SolidBrush(Color.Gray)
        Dim AreaBrush2 As New SolidBrush(Color.Red)
        Dim AreaBrush3 As New SolidBrush(Color.Beige)
        Dim AreaBrush4 As New SolidBrush(Color.Blue)
        Dim AreaBrush5 As New SolidBrush(Color.Gray)

        l = auxPic.Width
        h = auxPic.Height

        ' Keeps the drawing area within the picture box.
        If Ldis > l Then Ldis = l
        If Hdis > h Then Hdis = h
        If FrmChiamante = "FrmAcc" Then
            LD = FrmAcc.Lprof
            'Calcolo del carico unitario
            If FrmAcc.intProf <> 0 Then
                QSLU = FrmAcc.QtSLU * (FrmAcc.intProf / 100)
            Else
                QSLU = FrmAcc.QtSLU
            End If
            G1 = FrmAcc.G1
            G2 = FrmAcc.G2
            Q1 = FrmAcc.Q1
            Q21 = FrmAcc.Q21
            Q22 = FrmAcc.Q3
            Q23 = FrmAcc.QtSLU
        Else
            LD = FrmCA.lBalc
            'Calcolo del carico unitario
            If Not FrmCA.SolettaPiena Then
                QSLU = FrmCA.QtSLU * (FrmCA.interTrav / 100)
            Else
                QSLU = FrmCA.QtSLU
            End If
            G1 = FrmCA.G1
            G2 = FrmCA.G2
            Q1 = FrmCA.Q1
            Q21 = FrmCA.Q21
            Q22 = FrmCA.Q3
            Q23 = FrmCA.QtSLU
        End If
        ' desti keeps the real length for the formulas and labels. LD is only a drawing factor: it
        ' becomes 1 when the length is zero or negative, and discr caps it at 1, so the beam never
        ' spans more than 0.65 * Ldis.
        desti = LD
        If LD <= 0 Then
            LD = 1
        End If
        If LD > discr Then LD = discr

        h = Hdis
        lpasso = 0.65 * Ldis / discr
        hpasso = 10
        pesoTL = 10
        p1.X = xPic + 0.05 * Ldis
        p1.Y = yPic + 0.05 * Hdis
        p2.X = p1.X
        p2.Y = yPic + 0.3 * Hdis
        ' Thick vertical line for the fixed support. The loop below adds 30 slanted hatch strokes
        ' along it, each yF = one thirtieth of its height.
        AreaGraf.DrawLine(pen3, p1, p2)
        p1.X = xPic + 0.05 * Ldis
        p1.Y = yPic + 0.05 * Hdis
        p2.X = p1.X - 0.015 * Ldis
        p2.Y = yPic + 0.3 * Hdis
        yF = (p2.Y - p1.Y) / 30
        For y = yPic + 0.05 * Hdis To yPic + 0.3 * Hdis Step yF
            p2.Y = p1.Y + yF
            AreaGraf.DrawLine(pen1, p1, p2)
            p1.Y = p2.Y
        Next
        p1.X = xPic + 0.05 * Ldis
        p1.Y = yPic + 0.2 * Hdis
        p2.X = p1.X + LD * lpasso
        p2.Y = p1.Y
        AreaGraf.DrawLine(pen3, p1, p2)
        xF = LD * lpasso - 1
        x1 = xPic + 0.05 * Ldis + 1
        ' Five stacked bands show G1, G2, Q1, Q21 and Q22, from 0.2 up to 0.1 of Hdis. A zero load
        ' is drawn as a band 0.01 high, so its row stays visible but flat.
        If G1 <> 0 Then
            yF = 0.02 * Hdis
        Else
            yF = 0.01
        End If
        y1 = yPic + 0.2 * Hdis - yF
        AreaGraf.FillRectangle(AreaBrush1, x1, y1, xF, yF)
        AreaGraf.DrawRectangle(pen1, x1, y1, xF, yF)
        If G2 <> 0 Then
            yF = 0.02 * Hdis
        Else
            yF = 0.01
        End If
        y1 = yPic + 0.175 * Hdis - yF
        AreaGraf.FillRectangle(AreaBrush2, x1, y1, xF, yF)
        AreaGraf.DrawRectangle(pen1, x1, y1, xF, yF)
        If Q1 <> 0 Then
            yF = 0.02 * Hdis
        Else
            yF = 0.01
        End If
        y1 = yPic + 0.15 * Hdis - yF
        AreaGraf.FillRectangle(AreaBrush3, x1, y1, xF, yF)
        AreaGraf.DrawRectangle(pen1, x1, y1, xF, yF)
        If Q21 <> 0 Then
            yF = 0.02 * Hdis
        Else
            yF = 0.01
        End If
        y1 = yPic + 0.125 * Hdis - yF
        AreaGraf.FillRectangle(AreaBrush4, x1, y1, xF, yF)
        AreaGraf.DrawRectangle(pen1, x1, y1, xF, yF)
        If Q22 <> 0 Then
            yF = 0.02 * Hdis
        Else
            yF = 0.01
        End If
        y1 = yPic + 0.1 * Hdis - yF
        AreaGraf.FillRectangle(AreaBrush5, x1, y1, xF, yF)
        AreaGraf.DrawRectangle(pen1, x1, y1, xF, yF)

        ' The legend sits 20 pixels to the right of the beam's free end, with each text row
        ' aligned to its band.
        If My.Settings.FrmDisplay_Legenda Then
            Fnt = New Font("Arial", 10, FontStyle.Underline Or FontStyle.Bold)
            p1.X = xPic + 0.05 * Ldis + LD * lpasso + 20
            p1.Y = yPic + 0.05 * Hdis
            yF = 0.02 * Hdis
            sFont = "Carichi"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            Fnt.Dispose()
            Fnt = New Font("Courier New", 8, FontStyle.Regular)
            p1.Y = yPic + 0.2 * Hdis - yF
            sFont = "G1  = " & FormatNumber(G1, 2) & " kN/m²"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            p1.Y = yPic + 0.175 * Hdis - yF
            sFont = "G2  = " & FormatNumber(G2, 2) & " kN/m²"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            p1.Y = yPic + 0.15 * Hdis - yF
            sFont = "Qk1 = " & FormatNumber(Q1, 2) & " kN/m²"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)

            p1.Y = yPic + 0.125 * Hdis - yF
            sFont = "Qk2 = " & FormatNumber(Q21, 2) & " kN/m²"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)

            p1.Y = yPic + 0.1 * Hdis - yF
            sFont = "Qk3 = " & FormatNumber(Q22, 2) & " kN/m²"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)

            'Q
            p1.Y = yPic + 0.3 * Hdis
            sFont = "Q = " & FormatNumber(Q23, 2) & " kN/m²"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            'q
            p1.Y = yPic + 0.3 * Hdis + 15
            sFont = "q = " & FormatNumber(QSLU, 2) & " kN/ml"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            Fnt.Dispose()
        End If

        ' Dimension line at 0.25 * Hdis with slanted end ticks. The label box is 80 by 18, centred
        ' on the span, and turns yellow when the length is zero.
        If My.Settings.FrmDisplay_DisQuote Then
            Fnt = New Font("Arial", 9)
            sFont = "L = " + Format(desti, "0.00") & "m."
            x = xPic + 0.05 * Ldis
            y = yPic + 0.25 * Hdis
            p1.X = x
            p1.Y = y
            p2.X = x + LD * lpasso
            p2.Y = p1.Y
            AreaGraf.DrawLine(pen4, p1, p2)
            p1.X = x + 0.01 * lpasso
            p1.Y = y - 0.01 * lpasso
            p2.X = x - 0.01 * lpasso
            p2.Y = y + 0.01 * lpasso
            AreaGraf.DrawLine(pen6, p1, p2)
            p1.X = x + LD * lpasso
            p1.Y = y - 0.02 * lpasso
            p2.X = x + LD * lpasso
            p2.Y = y + 0.02 * lpasso
            AreaGraf.DrawLine(pen4, p1, p2)
            p1.X = x + 1.01 * LD * lpasso
            p1.Y = y - 0.01 * lpasso
            p2.X = x + 0.99 * LD * lpasso
            p2.Y = y + 0.01 * lpasso
            AreaGraf.DrawLine(pen6, p1, p2)
            xF = 40
            p1.X = x + 0.5 * LD * lpasso - xF
            p1.Y = y - 10
            If desti <> 0 Then
                AreaGraf.FillRectangle(Brushes.White, p1.X, p1.Y, 80, 18)
            Else
                AreaGraf.FillRectangle(Brushes.Yellow, p1.X, p1.Y, 80, 18)
            End If
            p1.X = p1.X + 0.3 * xF
            AreaGraf.DrawString(sFont, Fnt, Brushes.Blue, p1)
            Fnt.Dispose()
        End If
        ' Dashed guides run down both ends through the two diagrams. pen4 is set back to solid
        ' afterwards because the curves below reuse it.
        pen4.DashStyle = Drawing2D.DashStyle.Dash
        p1.X = xPic + 0.05 * Ldis
        p1.Y = yPic + 0.3 * Hdis
        p2.X = p1.X
        p2.Y = yPic + 0.95 * Hdis
        AreaGraf.DrawLine(pen4, p1, p2)
        p1.X = p1.X + LD * lpasso
        p2.X = p1.X
        AreaGraf.DrawLine(pen4, p1, p2)
        pen4.DashStyle = Drawing2D.DashStyle.Solid

        'Diagramma del momento flettente
        'asseX
        p1.X = xPic + 0.05 * Ldis - 10
        p1.Y = yPic + 0.6 * Hdis
        p2.X = p1.X + LD * lpasso + 20
        p2.Y = p1.Y
        AreaGraf.DrawLine(pen6, p1, p2)

        ' These are the coefficients of M(x) = q/2·x² - q·L·x + q·L²/2 = q/2·(L-x)². It peaks at
        ' the support and is zero at the free end. Example: q = 2 and L = 1.5 give M(0) = 2.25.
        Dim Mx, V1, V2, V3 As Single
        V1 = 0.5 * QSLU * desti ^ 2
        V2 = QSLU / 2
        V3 = -QSLU * desti
        Dim EssM As Single = 0.5 * QSLU * desti ^ 2
        Periodo = discr

        'calcolo delle pendenze scala
        hpasso = LD / Periodo * 0.5 * h / hpasso
        xF = LD / 30
        'ascisa, ordinata
        For x = 0 To desti + 0.01 Step xF
            Mx = V2 * x ^ 2 + V3 * x + V1
            ' The first point draws a vertical line from the axis up to M(0). Each later point
            ' joins on from the previous one, which p2 holds.
            If x = 0 Then
                p1.X = xPic + 0.05 * Ldis
                p1.Y = yPic + 0.6 * Hdis
                p2.X = p1.X
                p2.Y = p1.Y - Mx * hpasso
                AreaGraf.DrawLine(pen6, p1, p2)
            Else
                p1.X = p2.X
                p1.Y = p2.Y
                p2.X = xPic + 0.05 * Ldis + x * lpasso * LD / desti
                p2.Y = yPic + 0.6 * Hdis - Mx * hpasso
                AreaGraf.DrawLine(pen4, p1, p2)
            End If
        Next x
        If My.Settings.FrmDisplay_Legenda Then
            Fnt = New Font("Arial", 10, FontStyle.Underline Or FontStyle.Bold)
            p1.X = xPic + 0.05 * Ldis + LD * lpasso + 10
            p1.Y = yPic + 0.6 * Hdis - 65
            sFont = "Momento Flettente"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)

            Fnt.Dispose()
            Fnt = New Font("Courier New", 8, FontStyle.Regular)
            p1.Y = p1.Y + 15
            sFont = "M(x) =  q/2·x² - q·L·x + q·L²/2 = "
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)

            p1.Y = p1.Y + 15
            sFont = "     = " & FormatNumber(0.5 * QSLU, 2) & "·x² " & _
            "-" & FormatNumber(QSLU * desti, 2) & "·x " & _
            "+ " & FormatNumber(0.5 * QSLU * desti ^ 2, 2)
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)

            p1.Y = p1.Y + 15
            sFont = "M(0) = q·L²/2 = " & FormatNumber(0.5 * QSLU * desti ^ 2, 2) & " kNm"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            Fnt.Dispose()
        End If

        'Diagramma del taglio
        p1.X = xPic + 0.05 * Ldis - 10
        p1.Y = yPic + 0.95 * Hdis
        p2.X = p1.X + LD * lpasso + 20
        p2.Y = p1.Y
        AreaGraf.DrawLine(pen6, p1, p2)
        ' Shear is drawn as a straight line from q·L at the support down to zero at the free end.
        ' Its scale is LD * 0.25 * Hdis / 10, which is 10 pixels per unit when Hdis is 400.
        V1 = QSLU * desti
        Periodo = discr
        hpasso = LD / Periodo * 0.25 * h / pesoTL

        p1.X = xPic + 0.05 * Ldis
        p1.Y = yPic + 0.95 * Hdis
        p2.X = p1.X
        p2.Y = p1.Y - V1 * hpasso
        AreaGraf.DrawLine(pen6, p1, p2)

        p1.X = p2.X
        p1.Y = p2.Y
        p2.X = xPic + 0.05 * Ldis + LD * lpasso
        p2.Y = yPic + 0.95 * Hdis
        AreaGraf.DrawLine(pen4, p1, p2)

        If My.Settings.FrmDisplay_Legenda Then
            Fnt = New Font("Arial", 10, FontStyle.Underline Or FontStyle.Bold)
            p1.X = xPic + 0.05 * Ldis + LD * lpasso + 10
            p1.Y = yPic + 0.95 * Hdis - 50
            sFont = "Taglio"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            Fnt.Dispose()
            Fnt = New Font("Courier New", 8, FontStyle.Regular)
            p1.Y = p1.Y + 15
            sFont = "T(x) =  q·x - q·L = " & FormatNumber(QSLU, 2) & "·x " & _
            "-" & FormatNumber(QSLU * desti, 2)
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            p1.Y = p1.Y + 15
            sFont = "T(0) = -q·L = " & FormatNumber(-QSLU * desti, 2) & " kN"
            AreaGraf.DrawString(sFont, Fnt, Brushes.Black, p1)
            Fnt.Dispose()
        End If
        ' Pens and brushes are created on every call, so they are disposed here; the fonts are
        ' disposed after each use.
        pen1.Dispose()
        pen3.Dispose()
        pen4.Dispose()
        pen6.Dispose()
        AreaBrush1.Dispose()
        AreaBrush2.Dispose()
        AreaBrush3.Dispose()
        AreaBrush4.Dispose()
        AreaBrush5.Dispose()
    End Sub

    ''' <summary>
    ''' Adds up the bar counts written before each "f" or "F" in a string such as "2F12 + 3F14".
    ''' Spaces are removed first, giving "2f12+3f14". The first term adds 2, the rest becomes
    ''' "3f14", and the last term adds 3, so the result is 5.
    ''' </summary>
    Public Function DetermNferri_daStringa(strAs As String)
        Dim sommapA1 As Integer = 0

        Dim str As String = Replace(strAs, " ", "", 1, -1, CompareMethod.Binary)
        str = Replace(str, "F", "f", 1, -1, CompareMethod.Binary)
        Do
            Dim pf, ppiu As Integer
            Dim a As Integer

            pf = InStr(1, str, "f", CompareMethod.Binary)
            ppiu = InStr(1, str, "+", CompareMethod.Binary)
            If pf > 0 And ppiu = 0 Then
                a = Val(Left(str, pf - 1))
                ' A final term with nothing after its "f", or with a count of 0, is not added; the
                ' loop ends with the sum so far.
                If (Len(str) - pf <= 0) OrElse a = 0 Then Exit Do

                sommapA1 += a
                Return sommapA1
            ElseIf (pf > 0 And ppiu > 0) Then
                a = Val(Left(str, pf - 1))
                If a <> 0 Then sommapA1 += a
                ' A string ending in "+" stops here; otherwise parsing goes on with the text after
                ' the first plus sign.
                If Len(str) <= ppiu Then Exit Do
                str = Mid(str, ppiu + 1, Len(str))
            Else
                Exit Do
            End If
        Loop

        Return sommapA1
    End Function
End Module
