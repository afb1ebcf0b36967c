' Moves a steel balcony project between the form's class-level variables and an OLE DB database,
' in both directions. LeggiBalcAcc opens the connection through ApriConnessione. It reads
' geometry, material, profile and check results from BalconeAcciaio, loads from Carichi and safety
' factors from CoefSicAzioni, then every row of CoefSicCombinazioni into parallel arrays.
' SalvaBalcAcc writes the same variables back to the same tables with UPDATE statements, column
' for column, while advancing a progress bar on FrmComando. Both methods share cnn and strSql, and
' the save writes as many combination rows as the read put into the Categ array.
Imports System.Data.OleDb

Partial Public Class FrmBalcAcc
    Inherits System.Windows.Forms.Form

#Region "Dichiarazione Variabili"

    '** GEOMETRIA ***
    ' materiale acciaio
    ' Profilo acciaio
    ' dati e risultati verifiche SLU e SLE per profilo scelto

    ' Dati NTC 2018
    'Dichiarazioni per Calcoli Strutturali
    'Dichiarazioni per Verifica a momento flettente asse Y
    'Dichiarazioni per Verifica a Taglio asse Y

#End Region

    ''' <summary>
    ''' Loads one project into the form variables, using only the first row returned by each of the
    ''' first three tables. Most numeric fields are guarded by IsNumeric, so an empty or non-numeric
    ''' cell leaves the variable with the value it already held instead of setting it to zero.
    ''' </summary>
    Public Sub LeggiBalcAcc()

        ' When ApriConnessione returns False, nothing is read and the Else branch shows MsgErr
        ' together with the project file name.
        If ApriConnessione(MsgErr) = True Then
            Dim dtr As OleDbDataReader

            strSql = "SELECT * FROM BalconeAcciaio"

            Dim cmd As New OleDbCommand(strSql, cnn)
            dtr = cmd.ExecuteReader()
            ' Positions the reader on the first row, which is the only row the code reads from
            ' this table.
            dtr.Read()

            ' Caratteristiche Geometriche 
            If IsNumeric(dtr("Luce").ToString) Then
                Lprof = CSng(dtr("Luce").ToString)
            End If
            If IsNumeric(dtr("Interasse").ToString) Then
                intProf = CSng(dtr("Interasse").ToString)
            End If
            ' Unlike the guarded numeric fields, PresTav here and CarNeve further down go straight
            ' through CBool and CInt, so their cells need to hold values those conversions accept.
            presTav = CBool(dtr("PresTav").ToString)

            If IsNumeric(dtr("HTavelloni").ToString) Then
                hTav = CSng(dtr("HTavelloni").ToString)
            End If
            If IsNumeric(dtr("pSpTav").ToString) Then
                pSpTav = CSng(dtr("pSpTav").ToString)
            End If
            If IsNumeric(dtr("pSpCls").ToString) Then
                pSpCls = CSng(dtr("pSpCls").ToString)
            End If

            ' Dati materiale
            Mat = dtr("Materiale").ToString ' Classe Materiale
            descrMat = dtr("DescrMat").ToString ' Descrizione Materiale
            If IsNumeric(dtr("fyk").ToString) Then
                fyk = CSng(dtr("fyk").ToString)
            End If
            If IsNumeric(dtr("ftk").ToString) Then
                ftk = CSng(dtr("ftk").ToString)
            End If
            If IsNumeric(dtr("E").ToString) Then
                Model = CSng(dtr("E").ToString)
            End If

            ' Dati profilo
            CategEdif = dtr("CategoriaEdificio").ToString
            SiglaProf = dtr("Profilo").ToString
            CategProf = dtr("Categoria").ToString
            If IsNumeric(dtr("h").ToString) Then
                Hprof = CSng(dtr("h").ToString)
            End If
            If IsNumeric(dtr("b").ToString) Then
                Bprof = CSng(dtr("b").ToString)
            End If
            If IsNumeric(dtr("tw").ToString) Then
                spesAnima = CSng(dtr("tw").ToString)
            End If
            If IsNumeric(dtr("tf").ToString) Then
                spesAli = CSng(dtr("tf").ToString)
            End If
            If IsNumeric(dtr("A").ToString) Then
                AreaProf = CSng(dtr("A").ToString)
            End If
            If IsNumeric(dtr("M").ToString) Then
                pspProf = CSng(dtr("M").ToString)
            End If
            If IsNumeric(dtr("Iy").ToString) Then
                Iy = CSng(dtr("Iy").ToString)
            End If
            If IsNumeric(dtr("Wy").ToString) Then
                Wy = CSng(dtr("Wy").ToString)
            End If
            If IsNumeric(dtr("roy").ToString) Then
                roy = CSng(dtr("roy").ToString)
            End If
            If IsNumeric(dtr("Iz").ToString) Then
                Iz = CSng(dtr("Iz").ToString)
            End If
            If IsNumeric(dtr("Wz").ToString) Then
                Wz = CSng(dtr("Wz").ToString)
            End If
            If IsNumeric(dtr("roz").ToString) Then
                roz = CSng(dtr("roz").ToString)
            End If

            ' dati verifiche
            DatiCalcAcc = dtr("DatiCalc").ToString

            ' dati carichi
            If IsNumeric(dtr("QtSLU").ToString) Then
                QtSLU = CSng(dtr("QtSLU").ToString)
            End If
            If IsNumeric(dtr("QtSLE").ToString) Then
                QtSLE = CSng(dtr("QtSLE").ToString)
            End If
            If IsNumeric(dtr("MeY").ToString) Then
                MeY = CSng(dtr("MeY").ToString)
            End If
            If IsNumeric(dtr("TagY").ToString) Then
                TagY = CSng(dtr("TagY").ToString)
            End If
            If IsNumeric(dtr("McRdY").ToString) Then
                McRdY = CSng(dtr("McRdY").ToString)
            End If
            If IsNumeric(dtr("AvAnima").ToString) Then
                AvAnima = CSng(dtr("AvAnima").ToString)
            End If
            If IsNumeric(dtr("VcRdY").ToString) Then
                VcRdY = CSng(dtr("VcRdY").ToString)
            End If
            If IsNumeric(dtr("Freccia").ToString) Then
                Freccia = CSng(dtr("Freccia").ToString)
            End If
            If IsNumeric(dtr("FrecciaMax").ToString) Then
                FrecciaMax = CSng(dtr("FrecciaMax").ToString)
            End If

            ' Each reader is closed before the next command runs on the same connection, because
            ' an open OleDbDataReader keeps the connection busy.
            dtr.Close()

            strSql = "SELECT * FROM Carichi" ' Recordset
            Dim cmdCarichi As New OleDbCommand(strSql, cnn)
            dtr = cmdCarichi.ExecuteReader()
            dtr.Read()

            Dim i As Integer
            Dim ss As String

            ss = "G1"
            If IsNumeric(dtr.Item(ss).ToString) Then
                ' Load values are assigned from the cell text itself, so the conversion to the
                ' variable's declared type happens implicitly on assignment.
                G1 = dtr.Item(ss).ToString
            End If
            For i = 1 To 13
                ' Str(3) returns " 3" with a leading space for the sign, and Trim removes it, so
                ' the column name becomes descrPNS3; the loop fills positions 1 to 13 from
                ' descrPNS1..descrPNS13 and PNS1..PNS13.
                ss = "descrPNS" & Trim(Str(i))
                descrPNS(i) = dtr.Item(ss).ToString
                ss = "PNS" & Trim(Str(i)) & ""
                If IsNumeric(dtr.Item(ss).ToString) Then
                    PNS(i) = dtr.Item(ss).ToString
                End If
            Next i
            ss = "G2"
            If IsNumeric(dtr.Item(ss).ToString) Then
                G2 = dtr.Item(ss).ToString
            End If
            ' Same pattern for five entries, reading descrVLD1..descrVLD5 and VLD1..VLD5 into
            ' positions 1 to 5.
            For i = 1 To 5
                ss = "descrVLD" & Trim(Str(i))
                descrVLD(i) = dtr.Item(ss).ToString
                ss = "VLD" & Trim(Str(i)) & ""
                If IsNumeric(dtr.Item(ss).ToString) Then
                    VLD(i) = dtr.Item(ss).ToString
                End If
            Next i
            If IsNumeric(dtr("Q1").ToString) Then
                Q1 = dtr("Q1").ToString
            End If
            If IsNumeric(dtr("Q21").ToString) Then
                Q21 = dtr("Q21").ToString
            End If
            If IsNumeric(dtr("Q22").ToString) Then
                Q22 = dtr("Q22").ToString
            End If
            descrVMD = dtr("descrVMD").ToString
            CarNeve = CInt(dtr("CarNeve").ToString)
            ' The single-line Ifs keep the same guard, so a non-numeric Zona, Hslm, Ce, Ct, m, Qsk
            ' or Q3 cell leaves the previous value; column m fills miu.
            If IsNumeric(dtr("Zona").ToString) Then Zona = CInt(dtr("Zona").ToString)
            If IsNumeric(dtr("Hslm").ToString) Then Hslm = dtr("Hslm").ToString
            If IsNumeric(dtr("Ce").ToString) Then Ce = dtr("Ce").ToString
            If IsNumeric(dtr("Ct").ToString) Then Ct = dtr("Ct").ToString
            If IsNumeric(dtr("m").ToString) Then miu = dtr("m").ToString
            ' strQsk and strQs are copied as text without a check; a null cell gives an empty
            ' string through ToString.
            strQsk = dtr("strQsk").ToString
            If IsNumeric(dtr("Qsk").ToString) Then Qsk = dtr("Qsk").ToString
            strQs = dtr("strQs").ToString
            If IsNumeric(dtr("Q3").ToString) Then Q3 = dtr("Q3").ToString
            dtr.Close()

            strSql = "SELECT * FROM CoefSicAzioni" ' Recordset
            Dim cmdSicAz As New OleDbCommand(strSql, cnn)
            dtr = cmdSicAz.ExecuteReader()
            ' The partial safety factors come from the first row only, as with the two tables
            ' above.
            dtr.Read()

            If IsNumeric(dtr("GammaM").ToString) Then
                GammaM = dtr("GammaM").ToString
            End If
            If IsNumeric(dtr("GammaG1").ToString) Then
                GammaG1 = dtr("GammaG1").ToString
            End If
            If IsNumeric(dtr("GammaG2").ToString) Then
                GammaG2 = dtr("GammaG2").ToString
            End If
            If IsNumeric(dtr("GammaQ").ToString) Then
                GammaQ = dtr("GammaQ").ToString
            End If

            dtr.Close()

            strSql = "SELECT * FROM CoefSicCombinazioni" ' Recordset
            Dim cmdPsi As New OleDbCommand(strSql, cnn)
            dtr = cmdPsi.ExecuteReader()
            ' riga counts the rows read, and index 0 of each array stays unused so that the k-th
            ' row lands at index k.
            Dim riga As Integer = 0

            ' Resizing to a single element without Preserve discards any data from an earlier
            ' project before rows are appended.
            ReDim Categ(riga)
            ReDim X0i(riga)
            ReDim X1i(riga)
            ReDim X2i(riga)

            Do While dtr.Read()
                riga += 1
                ' All four arrays grow by one together and stay parallel; after three rows UBound
                ' is 3 and the data sits at indexes 1 to 3.
                ReDim Preserve Categ(riga)
                ReDim Preserve X0i(riga)
                ReDim Preserve X1i(riga)
                ReDim Preserve X2i(riga)
                Categ(riga) = dtr("Categoria").ToString
                ' When a cell is not numeric, the new element keeps the default value it received
                ' from ReDim Preserve.
                If IsNumeric(dtr("X0").ToString) Then
                    X0i(riga) = dtr("X0").ToString
                End If
                If IsNumeric(dtr("X1").ToString) Then
                    X1i(riga) = dtr("X1").ToString
                End If
                If IsNumeric(dtr("X2").ToString) Then
                    X2i(riga) = dtr("X2").ToString
                End If
            Loop

            dtr.Close()
            ' The connection is closed after the last reader.
            cnn.Close()
        Else
            MsgBox("Errore nella Lettura del File/Progetto" & vbCrLf _
                   & NomeFileBalcAcc & vbCrLf _
                   & MsgErr, MsgBoxStyle.Critical, "Leggi File/Progetto")
        End If

    End Sub

    ''' <summary>
    ''' Writes the form variables back to the same four tables. Each statement is built by
    ''' concatenation, and every value, numeric ones included, is enclosed in single quotes. Text
    ''' values have each apostrophe doubled so a value such as l'asta stays inside its literal.
    ''' Numbers become text through VB concatenation, which formats them with the current culture.
    ''' </summary>
    Public Sub SalvaBalcAcc()

        If ApriConnessione(MsgErr) = True Then
            ' update database
            With FrmComando
                ' Sets up and shows FrmComando as a progress window before the database work,
                ' writing 1200 into its LblIntervalloTimer label.
                .LblIntervalloTimer.Text = 1200
                .Show()
                .lblComando.Text = "Salvataggio Progetto " & NomeFileBalcAcc & " ... in corso"
                .ProgressBar1.Maximum = 100
                .ProgressBar1.Value = 10
            End With
            ' DoEvents lets the progress window paint before the UPDATE statements run on the UI
            ' thread.
            My.Application.DoEvents()

            FrmComando.ProgressBar1.Value = 20
            ' ****  Geometria
            strSql = "UPDATE BalconeAcciaio SET "
            ' Every assignment ends with a comma and a space; only the last one before WHERE
            ' leaves out the comma.
            strSql = strSql & "Luce=" & "'" & Lprof & "', "
            strSql = strSql & "Interasse=" & "'" & intProf & "', "
            strSql = strSql & "PresTav=" & "'" & presTav & "', "
            strSql = strSql & "HTavelloni=" & "'" & hTav & "', "
            strSql = strSql & "pSpTav=" & "'" & pSpTav & "', "
            strSql = strSql & "pSpCls=" & "'" & pSpCls & "', "
            'Dati Resistenza Materiali
            strSql = strSql & "Materiale=" & "'" & Replace(Mat, "'", "''") & "', "
            strSql = strSql & "DescrMat=" & "'" & Replace(descrMat, "'", "''") & "', "
            strSql = strSql & "fyk=" & "'" & fyk & "', "
            strSql = strSql & "ftk=" & "'" & ftk & "', "
            strSql = strSql & "E=" & "'" & Model & "', "
            strSql = strSql & "CategoriaEdificio=" & "'" & Replace(CategEdif, "'", "''") & "', "
            'Verifiche acciaio
            strSql = strSql & "Profilo=" & "'" & Replace(SiglaProf, "'", "''") & "', "
            strSql = strSql & "Categoria=" & "'" & Replace(CategProf, "'", "''") & "', "
            strSql = strSql & "h=" & "'" & Hprof & "', "
            strSql = strSql & "b=" & "'" & Bprof & "', "
            strSql = strSql & "tw=" & "'" & spesAnima & "', "
            strSql = strSql & "tf=" & "'" & spesAli & "', "
            strSql = strSql & "A=" & "'" & AreaProf & "', "
            strSql = strSql & "M=" & "'" & pspProf & "', "
            strSql = strSql & "Iy=" & "'" & Iy & "', "
            strSql = strSql & "Wy=" & "'" & Wy & "', "
            strSql = strSql & "roy=" & "'" & roy & "', "
            strSql = strSql & "Iz=" & "'" & Iz & "', "
            strSql = strSql & "Wz=" & "'" & Wz & "', "
            strSql = strSql & "roz=" & "'" & roz & "', "
            strSql = strSql & "DatiCalc=" & "'" & DatiCalcAcc & "', "

            strSql = strSql & "QtSLU=" & "'" & QtSLU & "', "
            strSql = strSql & "QtSLE=" & "'" & QtSLE & "', "
            strSql = strSql & "MeY=" & "'" & MeY & "', "
            strSql = strSql & "TagY=" & "'" & TagY & "', "
            strSql = strSql & "McRdY=" & "'" & McRdY & "', "
            strSql = strSql & "AvAnima=" & "'" & AvAnima & "', "
            strSql = strSql & "VcRdY=" & "'" & VcRdY & "', "
            strSql = strSql & "Freccia=" & "'" & Freccia & "', "
            ' This is the last column in SET, so it has no comma, and the trailing space separates
            ' it from WHERE.
            strSql = strSql & "FrecciaMax=" & "'" & FrecciaMax & "' "

            ' BalconeAcciaio, Carichi and CoefSicAzioni are each updated only in the row with ID
            ' 1; any other row is left unchanged.
            strSql = strSql & "WHERE ID=1"
            Dim cmdA As New OleDbCommand(strSql, cnn)
            ' The affected-row count is not checked, so if no row has ID 1 the statement changes
            ' nothing and raises no error.
            cmdA.ExecuteNonQuery()

            FrmComando.ProgressBar1.Value = 40

            ' Extra Acc - Carichi
            strSql = "UPDATE Carichi SET "
            strSql = strSql & "G1=" & "'" & G1 & "', "
            Dim i As Integer
            ' Column names are built the same way as in LeggiBalcAcc, so indexes 1 to 13 map to
            ' PNS1..PNS13 and descrPNS1..descrPNS13 in both directions.
            For i = 1 To 13
                strSql = strSql & "descrPNS" & Trim(Str(i)) & "=" & "'" & Replace(descrPNS(i), "'", "''") & "', "
                strSql = strSql & "PNS" & Trim(Str(i)) & "=" & "'" & PNS(i) & "', "
            Next i

            strSql = strSql & "G2=" & "'" & G2 & "', "
            For i = 1 To 5
                strSql = strSql & "descrVLD" & Trim(Str(i)) & "=" & "'" & Replace(descrVLD(i), "'", "''") & "', "
                strSql = strSql & "VLD" & Trim(Str(i)) & "=" & "'" & VLD(i) & "', "
            Next i

            strSql = strSql & "Q1=" & "'" & Q1 & "', "

            ' The progress value moves while the Carichi statement is still being built; nothing
            ' is written until ExecuteNonQuery below.
            FrmComando.ProgressBar1.Value = 60

            strSql = strSql & "Q21=" & "'" & Q21 & "', "
            strSql = strSql & "Q22=" & "'" & Q22 & "', "
            strSql = strSql & "descrVMD=" & "'" & Replace(descrVMD, "'", "''") & "', "
            strSql = strSql & "CarNeve=" & "'" & CarNeve & "', "
            strSql = strSql & "Zona=" & "'" & Zona & "', "
            strSql = strSql & "Hslm=" & "'" & Hslm & "', "
            strSql = strSql & "Ce=" & "'" & Ce & "', "
            strSql = strSql & "Ct=" & "'" & Ct & "', "
            strSql = strSql & "m=" & "'" & miu & "', "
            strSql = strSql & "strQsk=" & "'" & Replace(strQsk, "'", "''") & "', "
            strSql = strSql & "Qsk=" & "'" & Qsk & "', "
            strSql = strSql & "strQs=" & "'" & Replace(strQs, "'", "''") & "', "
            strSql = strSql & "Q3=" & "'" & Q3 & "' "

            strSql = strSql & "WHERE ID=1"
            Dim cmdC As New OleDbCommand(strSql, cnn)
            cmdC.ExecuteNonQuery()
            ' Coefficienti Sicurezza
            FrmComando.ProgressBar1.Value = 80

            ' The safety factors go back to row ID 1 of CoefSicAzioni.
            strSql = "UPDATE CoefSicAzioni SET "
            strSql = strSql & "GammaM=" & "'" & GammaM & "', "
            strSql = strSql & "GammaG1=" & "'" & GammaG1 & "', "
            strSql = strSql & "GammaG2=" & "'" & GammaG2 & "', "
            strSql = strSql & "GammaQ=" & "'" & GammaQ & "' "
            strSql = strSql & "WHERE ID=1"
            Dim cmdD As New OleDbCommand(strSql, cnn)
            cmdD.ExecuteNonQuery()
            ' Coefficienti di combinazione
            Dim nriC As Integer
            ' Issues one UPDATE for each array index from 1 to UBound(Categ), skipping index 0 as
            ' the read does. Index nriC is written to the row whose ID equals nriC, so indexes
            ' match IDs when the read returned the rows in ID order starting at 1. X0i, X1i and
            ' X2i use the same bound, because the read grows all four arrays together.
            For nriC = 1 To UBound(Categ)
                strSql = "UPDATE CoefSicCombinazioni SET "
                strSql = strSql & "Categoria=" & "'" & Replace(Categ(nriC), "'", "''") & "', "
                strSql = strSql & "X0=" & "'" & X0i(nriC) & "', "
                strSql = strSql & "X1=" & "'" & X1i(nriC) & "', "
                strSql = strSql & "X2=" & "'" & X2i(nriC) & "' "
                strSql = strSql & "WHERE ID=" & nriC
                ' A new command is created for each row's statement.
                Dim cmdE As New OleDbCommand(strSql, cnn)
                cmdE.ExecuteNonQuery()
            Next nriC
            cnn.Close()
            ' The bar reaches 100 after the connection closes; FrmComando is not hidden in this
            ' method.
            FrmComando.ProgressBar1.Value = 100
        Else
            ' Reached only when ApriConnessione returns False; no table is touched and the
            ' progress window is not shown.
            MsgBox("Errore nella Registrazione dei dati sul File/Progetto" & vbCrLf _
                   & NomeFileBalcAcc & vbCrLf _
                   & MsgErr, MsgBoxStyle.Critical, "Update File/Progetto")
        End If

    End Sub

End Class
