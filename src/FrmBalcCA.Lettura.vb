' Loads a reinforced-concrete balcony project from an OLE DB database into the form's fields and
' reports the project's progress in TreeView1. LeggiBalcCA opens the connection through
' ApriConnessione and reads the first row of several tables, plus every row of the
' combination-coefficient table, into the form's fields. ControllaStatoProgetto reads those same
' fields to set the text and icon of three nodes: DatiBalcone, Carichi and Verifica. SaveProg
' calls SalvaBalcCA and refreshes that status only when the save succeeds. The shared strSql field
' holds the SQL while loading and the node text while building the status.
Imports System.Data.OleDb

Partial Public Class FrmBalcCA
    Inherits System.Windows.Forms.Form

#Region "Subs di Supporto"
    ''' <summary>
    ''' Sets each status node from the current field values, so it must run after LeggiBalcCA or
    ''' after any edit; image index 0 means not entered, 1 means partial or failing, and 2 means
    ''' complete or passing.
    ''' </summary>
    Public Sub ControllaStatoProgetto()
        'alla fine controlla lo status di alcune attività e setta opportunamente il treeview

        'DatiBalcone
        Dim variabiliAttese As Integer
        ' A solid slab needs five inputs. A joist slab also needs the joist and block sizes
        ' counted below, which makes eight.
        If SolettaPiena Then
            variabiliAttese = 5
        Else
            variabiliAttese = 8
        End If
        Dim numVariabiliImputate As Integer = 0
        If lBalc > 0 Then numVariabiliImputate += 1
        If hBalc > 0 Then numVariabiliImputate += 1
        ' The concrete class counts only when both its name and its Rck value are set; the steel
        ' class on the next line works the same way.
        If ClasseCls <> "" And Rck <> 0 Then numVariabiliImputate += 1
        If ClasseAcciaio <> "" And Fyk <> 0 Then numVariabiliImputate += 1
        If CategEdif <> "" Then numVariabiliImputate += 1
        If Not SolettaPiena Then
            If bPign > 0 Then numVariabiliImputate += 1
            If hPign > 0 Then numVariabiliImputate += 1
            If bTrav > 0 Then numVariabiliImputate += 1
        End If

        With TreeView1.Nodes.Item("DatiBalcone")
            ' The count can never exceed variabiliAttese, because only the expected inputs are
            ' counted. For example, a joist slab with only lBalc, hBalc and ClasseCls plus Rck
            ' gives 3 < 8, so the node shows "In Fase di Inserimento".
            Select Case numVariabiliImputate
                Case 0
                    .Text = "[Dati Balcone]: Non Inseriti"
                    .ImageIndex = 0
                    .SelectedImageIndex = 0
                Case Is < variabiliAttese
                    .Text = "[Dati Balcone]: In Fase di Inserimento"
                    .ImageIndex = 1
                    .SelectedImageIndex = 1
                Case Is = variabiliAttese
                    .Text = "[Dati Balcone]: Completi"
                    .ImageIndex = 2
                    .SelectedImageIndex = 2
            End Select
        End With

        'Carichi Testa
        strSql = ""
        ' Builds a checklist suffix marking which load groups are non-zero. Q1 and Q3 appear in
        ' the checklist but do not affect the icon chosen below.
        If G2 <> 0 Then : strSql &= "[x]PNS; "
        Else : strSql &= "[ ]PNS; " : End If
        If Q1 <> 0 Then : strSql &= "[x]VLD; "
        Else : strSql &= "[ ]VLD; " : End If
        If Q21 <> 0 Then : strSql &= "[x]VMD; "
        Else : strSql &= "[ ]VMD; " : End If
        If Q3 <> 0 Then : strSql &= "[x]BD. "
        Else : strSql &= "[ ]BD. " : End If
        ' The status depends only on G2 and Q21: both zero means not entered, one zero means
        ' incomplete, and both set means complete. For example, G2=2 and Q21=0 gives
        ' "Inseriti/Incompleti".
        If G2 = 0 And Q21 = 0 Then
            TreeView1.Nodes.Item("Carichi").Text = "[Carichi]: Non Inseriti " & strSql
            TreeView1.Nodes.Item("Carichi").ImageIndex = 0
            TreeView1.Nodes.Item("Carichi").SelectedImageIndex = 0
        ElseIf G2 = 0 Or Q21 = 0 Then
            TreeView1.Nodes.Item("Carichi").Text = "[Carichi]: Inseriti/Incompleti " & strSql
            TreeView1.Nodes.Item("Carichi").ImageIndex = 1
            TreeView1.Nodes.Item("Carichi").SelectedImageIndex = 1
        Else
            TreeView1.Nodes.Item("Carichi").Text = "[Carichi]: Completi " & strSql
            TreeView1.Nodes.Item("Carichi").ImageIndex = 2
            TreeView1.Nodes.Item("Carichi").SelectedImageIndex = 2
        End If

        'Verifica
        If Not DatiCalcCA Then
            ' DatiCalcCA is the DatiCalc flag read in LeggiBalcCA, so no results are judged until
            ' a calculation has been stored.
            TreeView1.Nodes.Item("Verifica").Text = "[Verifica]: Non Eseguita"
            TreeView1.Nodes.Item("Verifica").ImageIndex = 0
            TreeView1.Nodes.Item("Verifica").SelectedImageIndex = 0
        Else
            strSql = "SLU [Momento "
            ' A check passes when demand over capacity is at most 1. For example, MeY=10 and
            ' McRdY=12 gives 0.83, which is OK.
            If MeY / McRdY <= 1 Then : strSql &= " OK ]  "
            Else : strSql &= " KO ]  " : End If
            strSql &= "[Taglio "
            If TagY / VcRdY <= 1 Then
                strSql &= " OK ]  "
            Else : strSql &= " KO ]  " : End If
            strSql &= "SLE [Fessuraz. "
            ' Cracking is OK only when both the frequent and the quasi-permanent crack widths are
            ' within their limits, which are read from CoefSicSLE.
            If WkFreq <= WlimFreq And WkQuasiP <= WlimQuasiP Then : strSql &= " OK ]"
            Else : strSql &= " KO ]" : End If
            ' The icon is chosen by searching the built text, so any single KO among the three
            ' checks gives the partial icon.
            If InStr(strSql, "KO") > 0 Then
                TreeView1.Nodes.Item("Verifica").ImageIndex = 1
                TreeView1.Nodes.Item("Verifica").SelectedImageIndex = 1
            Else
                TreeView1.Nodes.Item("Verifica").ImageIndex = 2
                TreeView1.Nodes.Item("Verifica").SelectedImageIndex = 2
            End If
            TreeView1.Nodes.Item("Verifica").Text = "[Verifica]: " & strSql
        End If
    End Sub
    ''' <summary>
    ''' Fills the form's fields in a fixed table order: balcony, loads, action safety factors,
    ''' combination coefficients, then SLE coefficients. Only the first record of each single-row
    ''' table is used.
    ''' </summary>
    Public Sub LeggiBalcCA()
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim rec As OleDb.OleDbDataReader
        Dim n As Integer
        Dim campo As String

        ' If the connection cannot be opened, nothing is read and the user sees the file name and
        ' the error text in MsgErr.
        If ApriConnessione(MsgErr) Then
            Try
                'Tabella Balcone
                strSql = "SELECT * FROM BalconeCementoArmato"
                cmd = New OleDb.OleDbCommand(strSql, cnn)
                rec = cmd.ExecuteReader
                rec.Read()
                ' The IsNumeric guard skips empty or non-numeric cells, and a DBNull converts to
                ' an empty string. A skipped field keeps the value it already had, not zero.
                ' Numeric strings are converted implicitly on assignment.
                If IsNumeric(rec("lBalc").ToString) Then lBalc = rec("lBalc").ToString
                If IsNumeric(rec("hBalc").ToString) Then hBalc = rec("hBalc").ToString
                ' Flags and text fields are taken without a numeric check and converted directly
                ' from the cell's string.
                SolettaPiena = rec("SolettaPiena").ToString
                If IsNumeric(rec("hPign").ToString) Then hPign = rec("hPign").ToString
                If IsNumeric(rec("bPign").ToString) Then bPign = rec("bPign").ToString
                If IsNumeric(rec("bTrav").ToString) Then bTrav = rec("bTrav").ToString
                'interasse travetti
                interTrav = bTrav + bPign
                If IsNumeric(rec("hCald").ToString) Then hCald = rec("hCald").ToString
                ArmForchettoni = rec("ArmForchettoni").ToString
                ClasseCls = rec("ClasseCls").ToString
                If IsNumeric(rec("Rck").ToString) Then Rck = rec("Rck").ToString
                If IsNumeric(rec("Fck").ToString) Then Fck = rec("Fck").ToString
                If IsNumeric(rec("gammaC").ToString) Then gammaC = rec("gammaC").ToString
                If IsNumeric(rec("alfaCC").ToString) Then alfaCC = rec("alfaCC").ToString
                If IsNumeric(rec("Fcm").ToString) Then Fcm = rec("Fcm").ToString
                If IsNumeric(rec("Fctm").ToString) Then Fctm = rec("Fctm").ToString
                If IsNumeric(rec("Fctk05").ToString) Then Fctk05 = rec("Fctk05").ToString
                If IsNumeric(rec("Fctk95").ToString) Then Fctk95 = rec("Fctk95").ToString
                If IsNumeric(rec("Ec").ToString) Then Ec = rec("Ec").ToString
                If IsNumeric(rec("eps_c2").ToString) Then eps_c2 = rec("eps_c2").ToString
                If IsNumeric(rec("eps_cu").ToString) Then eps_cu = rec("eps_cu").ToString
                If IsNumeric(rec("Fcd").ToString) Then Fcd = rec("Fcd").ToString
                If IsNumeric(rec("Fctd").ToString) Then Fctd = rec("Fctd").ToString
                ClasseAcciaio = rec("ClasseAcciaio").ToString
                ' An empty steel class defaults to B450C, so the steel-class part of the input
                ' count in ControllaStatoProgetto then depends only on Fyk.
                If ClasseAcciaio = "" Then ClasseAcciaio = "B450C"
                If IsNumeric(rec("Fyk").ToString) Then Fyk = rec("Fyk").ToString
                If IsNumeric(rec("gammaS").ToString) Then gammaS = rec("gammaS").ToString
                If IsNumeric(rec("Fyd").ToString) Then Fyd = rec("Fyd").ToString
                If IsNumeric(rec("Es").ToString) Then Es = rec("Es").ToString
                If IsNumeric(rec("eps_yd").ToString) Then eps_yd = rec("eps_yd").ToString
                If IsNumeric(rec("eps_ud").ToString) Then eps_ud = rec("eps_ud").ToString
                If IsNumeric(rec("Coprif").ToString) Then Coprif = rec("Coprif").ToString
                controllaDuttilità = rec("controllaDuttilità").ToString
                CategEdif = rec("CategoriaEdificio").ToString
                ' This flag decides whether ControllaStatoProgetto judges the stored results or
                ' reports "Non Eseguita".
                DatiCalcCA = rec("DatiCalc").ToString
                If IsNumeric(rec("DatiFer").ToString) Then DatiFer = rec("DatiFer").ToString
                If IsNumeric(rec("QtSLU").ToString) Then QtSLU = rec("QtSLU").ToString
                If IsNumeric(rec("QtSLE_Freq").ToString) Then QtSLE_Freq = rec("QtSLE_Freq").ToString
                If IsNumeric(rec("QtSLE_QuasiP").ToString) Then QtSLE_QuasiP = rec("QtSLE_QuasiP").ToString
                If IsNumeric(rec("MeY").ToString) Then MeY = rec("MeY").ToString
                If IsNumeric(rec("MeY_Freq").ToString) Then MeY_Freq = rec("MeY_Freq").ToString
                If IsNumeric(rec("MeY_QuasiP").ToString) Then MeY_QuasiP = rec("MeY_QuasiP").ToString
                If IsNumeric(rec("TagY").ToString) Then TagY = rec("TagY").ToString
                If IsNumeric(rec("McRdY").ToString) Then McRdY = rec("McRdY").ToString
                If IsNumeric(rec("VcRdY").ToString) Then VcRdY = rec("VcRdY").ToString
                If IsNumeric(rec("AsInf").ToString) Then AsInf = rec("Asinf").ToString
                strAsInf = rec("strAsInf").ToString
                If IsNumeric(rec("AsSup").ToString) Then AsSup = rec("AsSup").ToString
                strAsSup = rec("strAsSup").ToString
                If IsNumeric(rec("Dstaffe").ToString) Then Dstaffe = rec("Dstaffe").ToString
                If IsNumeric(rec("Pstaffe").ToString) Then Pstaffe = rec("Pstaffe").ToString
                If IsNumeric(rec("epsFreq").ToString) Then epsFreq = rec("epsFreq").ToString
                If IsNumeric(rec("DsmFreq").ToString) Then DsmFreq = rec("DsmFreq").ToString
                If IsNumeric(rec("WkFreq").ToString) Then WkFreq = rec("WkFreq").ToString
                If IsNumeric(rec("epsQuasiP").ToString) Then epsQuasiP = rec("epsQuasiP").ToString
                If IsNumeric(rec("DsmQuasiP").ToString) Then DsmQuasiP = rec("DsmQuasiP").ToString
                If IsNumeric(rec("WkQuasiP").ToString) Then WkQuasiP = rec("WkQuasiP").ToString
                If IsNumeric(rec("minNFer").ToString) Then minNFer = rec("minNFer").ToString
                If IsNumeric(rec("minDFer").ToString) Then minDFer = rec("minDFer").ToString
                If IsNumeric(rec("maxDFer").ToString) Then maxDFer = rec("maxDFer").ToString
                If IsNumeric(rec("minFRip").ToString) Then minFRip = rec("minFRip").ToString
                If IsNumeric(rec("maxFRip").ToString) Then maxFRip = rec("maxFRip").ToString
                If IsNumeric(rec("minPRip").ToString) Then minPRip = rec("minPRip").ToString
                If IsNumeric(rec("maxPRip").ToString) Then maxPRip = rec("maxPRip").ToString
                rec.Close()

                ' Tabella Carichi
                strSql = "SELECT * FROM Carichi"
                cmd = New OleDb.OleDbCommand(strSql, cnn)
                rec = cmd.ExecuteReader
                rec.Read()

                'TESTATA
                campo = "G1"
                If IsNumeric(rec(campo).ToString) Then G1 = rec(campo).ToString
                ' Column names are built as descrPNS1..descrPNS13 and PNS1..PNS13. Trim removes
                ' the leading space that Str adds for positive numbers, so n=3 gives "PNS3".
                For n = 1 To 13
                    campo = "descrPNS" & Trim(Str(n))
                    descrPNS(n) = rec(campo).ToString
                    campo = "PNS" & Trim(Str(n)) : If IsNumeric(rec(campo).ToString) Then PNS(n) = rec(campo).ToString
                Next n
                campo = "G2"
                If IsNumeric(rec(campo).ToString) Then G2 = rec(campo).ToString

                ' The same naming pattern is used for the five VLD load items.
                For n = 1 To 5
                    campo = "descrVLD" & Trim(Str(n))
                    descrVLD(n) = rec(campo).ToString
                    campo = "VLD" & Trim(Str(n)) : If IsNumeric(rec(campo).ToString) Then VLD(n) = rec(campo).ToString
                Next n
                If IsNumeric(rec("Q1").ToString) Then Q1 = rec("Q1").ToString
                If IsNumeric(rec("Q21").ToString) Then Q21 = rec("Q21").ToString
                If IsNumeric(rec("Q22").ToString) Then Q22 = rec("Q22").ToString
                descrVMD = rec("descrVMD").ToString
                CarNeve = rec("CarNeve").ToString
                If IsNumeric(rec("Zona").ToString) Then Zona = rec("Zona").ToString
                If IsNumeric(rec("Hslm").ToString) Then Hslm = rec("Hslm").ToString
                If IsNumeric(rec("Ce").ToString) Then Ce = rec("Ce").ToString
                If IsNumeric(rec("Ct").ToString) Then Ct = rec("Ct").ToString
                ' The column named "m" is stored in the field miu.
                If IsNumeric(rec("m").ToString) Then miu = rec("m").ToString
                strQsk = rec("strQsk").ToString
                If IsNumeric(rec("Qsk").ToString) Then Qsk = rec("Qsk").ToString
                strQs = rec("strQs").ToString
                If IsNumeric(rec("Q3").ToString) Then Q3 = rec("Q3").ToString
                rec.Close()

                'Tabella Sicurezza Azioni
                strSql = "SELECT * FROM CoefSicAzioni"
                cmd = New OleDb.OleDbCommand(strSql, cnn)
                rec = cmd.ExecuteReader
                rec.Read()
                If IsNumeric(rec("GammaM").ToString) Then GammaM = rec("GammaM").ToString
                If IsNumeric(rec("GammaG1").ToString) Then GammaG1 = rec("GammaG1").ToString
                If IsNumeric(rec("GammaG2").ToString) Then GammaG2 = rec("GammaG2").ToString
                If IsNumeric(rec("GammaQ").ToString) Then GammaQ = rec("GammaQ").ToString
                rec.Close()

                'Tabella Coeff. Combinazioni Carichi
                strSql = "SELECT * FROM CoefSicCombinazioni"
                cmd = New OleDb.OleDbCommand(strSql, cnn)
                rec = cmd.ExecuteReader()
                ' The arrays start with only index 0, then grow by one per row, so entries fill
                ' indices 1..n and index 0 stays unused. For example, three rows give an upper
                ' bound of 3.
                n = 0
                ReDim Categ(n), X0i(n), X1i(n), X2i(n)
                Do While rec.Read
                    n = n + 1
                    ReDim Preserve Categ(n), X0i(n), X1i(n), X2i(n)
                    Categ(n) = rec("Categoria").ToString
                    If IsNumeric(rec("X0").ToString) Then X0i(n) = rec("X0").ToString
                    If IsNumeric(rec("X1").ToString) Then X1i(n) = rec("X1").ToString
                    If IsNumeric(rec("X2").ToString) Then X2i(n) = rec("X2").ToString
                Loop
                rec.Close()

                'Tabella Coefficienti SLE
                strSql = "SELECT * FROM CoefSicSLE"
                cmd = New OleDb.OleDbCommand(strSql, cnn)
                rec = cmd.ExecuteReader
                rec.Read()
                ' The crack-width limits read here are compared with WkFreq and WkQuasiP in
                ' ControllaStatoProgetto.
                CondizAmb = rec("CondizAmb").ToString
                If IsNumeric(rec("kT").ToString) Then kT = rec("kT").ToString
                If IsNumeric(rec("k1").ToString) Then k1 = rec("k1").ToString
                If IsNumeric(rec("k2").ToString) Then k2 = rec("k2").ToString
                If IsNumeric(rec("k3").ToString) Then k3 = rec("k3").ToString
                If IsNumeric(rec("k4").ToString) Then k4 = rec("k4").ToString
                If IsNumeric(rec("WlimFreq").ToString) Then WlimFreq = rec("WlimFreq").ToString
                If IsNumeric(rec("WlimQuasiP").ToString) Then WlimQuasiP = rec("WlimQuasiP").ToString
            Finally
                ' This reader is not closed inside the Try, so the Finally block closes it. The
                ' Finally block also closes the connection whether the reads succeed or throw.
                If rec IsNot Nothing Then rec.Close()
                cnn.Close()
            End Try

        Else
            ' The message includes NomeFileBalcCa so the user can see which project failed to
            ' load.
            MsgBox("Errore nella Lettura del File/Progetto" & vbCrLf & NomeFileBalcCa & vbCrLf & MsgErr, vbCritical, "Leggi File/Progetto")
            Exit Sub
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Saves through SalvaBalcCA. Only on success does it hide the TSsaveCA item and rebuild the
    ''' tree status, so a failed save leaves both unchanged.
    ''' </summary>
    Public Sub SaveProg()
        If SalvaBalcCA() Then
            TSsaveCA.Visible = False
            ControllaStatoProgetto()
        End If
    End Sub


End Class
