' Collects the load entries of an analysis form and keeps their running totals on screen.
' CalcolaG2 adds the ticked entries 1–13 into MyTextG2, CalcolaQ1 adds the ticked entries 14–18
' into MyTextQ1, and ScriviQ21/ScriviQ22 copy the value pair of the selected radio button into
' MyTextQ21 and MyTextQ22. CalcolaQt then adds MyTextG2, MyTextQ1, MyTextQ21, MyTextQ3 and
' MyTextQ4 into the Label17 caption. The shared FrmAttivo flag gates every calculation. A visible
' TSsave acts as the unsaved-changes marker that FormClosing checks before it lets the form close.
Imports System.Data.OleDb
Partial Public Class FrmAnalisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the value of every entry 1–13 whose CheckBox is ticked and whose text is numeric,
    ''' writes the sum to MyTextG2 with two decimals, then refreshes the overall total. Nothing
    ''' happens until FrmAttivo is set in Load. Example: CheckBox1 ticked with 1,50, CheckBox2
    ''' unticked with 2,00, CheckBox3 ticked with "abc" gives 1,50 under a culture that uses a comma
    ''' for decimals.
    ''' </summary>
    Private Sub CalcolaG2()
        ' Starts at 0. With no ticked numeric entry the method writes 0,00, not a blank.
        Dim whatG As Single

        If FrmAttivo Then


            ' IsNumeric guards the implicit conversion of Testo to Single. A blank or non-numeric
            ' field therefore counts as zero instead of raising a conversion error. Parsing
            ' follows the current culture.
            If CheckBox1.Checked And IsNumeric(MyText1.Testo) Then
                whatG = whatG + MyText1.Testo
            End If
            If CheckBox2.Checked And IsNumeric(MyText2.Testo) Then
                whatG += MyText2.Testo
            End If
            If CheckBox3.Checked And IsNumeric(MyText3.Testo) Then
                whatG += MyText3.Testo
            End If
            If CheckBox4.Checked And IsNumeric(MyText4.Testo) Then
                whatG += MyText4.Testo
            End If
            If CheckBox5.Checked And IsNumeric(MyText5.Testo) Then
                whatG += MyText5.Testo
            End If
            If CheckBox6.Checked And IsNumeric(MyText6.Testo) Then
                whatG += MyText6.Testo
            End If
            If CheckBox7.Checked And IsNumeric(MyText7.Testo) Then
                whatG += MyText7.Testo
            End If
            If CheckBox8.Checked And IsNumeric(MyText8.Testo) Then
                whatG += MyText8.Testo
            End If
            If CheckBox9.Checked And IsNumeric(MyText9.Testo) Then
                whatG += MyText9.Testo
            End If
            If CheckBox10.Checked And IsNumeric(MyText10.Testo) Then
                whatG += MyText10.Testo
            End If
            If CheckBox11.Checked And IsNumeric(MyText11.Testo) Then
                whatG += MyText11.Testo
            End If
            If CheckBox12.Checked And IsNumeric(MyText12.Testo) Then
                whatG += MyText12.Testo
            End If

            If CheckBox13.Checked And IsNumeric(MyText13.Testo) Then
                whatG += MyText13.Testo
            End If


            ' FormatNumber rounds the Single sum to two decimals, which hides float drift from
            ' adding many two-decimal values.
            MyTextG2.Testo = FormatNumber(whatG, 2)
            ' MyTextG2_TestoChanged also calls CalcolaQt, so the total may be rebuilt twice per
            ' edit. CalcolaQt always recomputes from the fields, so the repeat gives the same
            ' result.
            CalcolaQt()
        End If
    End Sub
    ''' <summary>
    ''' Works like CalcolaG2 for entries 14–18 and writes their sum to MyTextQ1, which CalcolaQt
    ''' then adds into the overall total. It is likewise inert while FrmAttivo is False.
    ''' </summary>
    Private Sub CalcolaQ1()
        Dim whatG As Single

        If FrmAttivo Then


            If CheckBox14.Checked And IsNumeric(MyText14.Testo) Then
                whatG = whatG + MyText14.Testo
            End If
            If CheckBox15.Checked And IsNumeric(MyText15.Testo) Then
                whatG += MyText15.Testo
            End If
            If CheckBox16.Checked And IsNumeric(MyText16.Testo) Then
                whatG += MyText16.Testo
            End If
            If CheckBox17.Checked And IsNumeric(MyText17.Testo) Then
                whatG += MyText17.Testo
            End If
            If CheckBox18.Checked And IsNumeric(MyText18.Testo) Then
                whatG += MyText18.Testo
            End If
            ' Always overwrites MyTextQ1, so unticking every entry resets it to 0,00.
            MyTextQ1.Testo = FormatNumber(whatG, 2)
            CalcolaQt()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the overall total from the five result fields and shows it in Label17. Each field
    ''' adds only when it holds numeric text, and MyTextQ22 is not part of the sum. It runs after
    ''' every partial recalculation and also marks the form as modified.
    ''' </summary>
    Private Sub CalcolaQt()
        Dim whatG As Single


        If FrmAttivo Then


            ' The Q3 and Q4 terms below are added whenever numeric, whatever the state of
            ' CheckBox19 and CheckBox20. Those boxes only enable or disable editing.
            If IsNumeric(MyTextG2.Testo) Then
                whatG = whatG + MyTextG2.Testo
            End If
            If IsNumeric(MyTextQ1.Testo) Then
                whatG += MyTextQ1.Testo
            End If
            If IsNumeric(MyTextQ21.Testo) Then
                whatG += MyTextQ21.Testo
            End If
            If IsNumeric(MyTextQ3.Testo) Then
                whatG += MyTextQ3.Testo
            End If

            If IsNumeric(MyTextQ4.Testo) Then
                whatG += MyTextQ4.Testo
            End If

            ' The caption ends in kN/m² and its spaces are left unfilled. Label22 is kept at a
            ' fixed offset from this label so the two stay aligned.
            Label17.Text = "Sovraccarico  Q = G +Q  +Q  +Q   = " + FormatNumber(whatG, 2) + " kN/m²"
            ' Keeps the label right-aligned 20 px from the form's right edge, because its width
            ' changes with the length of the total. Example: form width 900 and label width 300
            ' give Left 580.
            Label17.Left = Me.Width - Label17.Width - 20
            ' Label22 follows Label17 at a fixed 106 px, so moving or resizing Label17 also moves
            ' it.
            Label22.Left = Label17.Left + 106
            ' A visible TSsave is the form's unsaved-changes marker, and FrmAnalisi_FormClosing
            ' reads it.
            TSsave.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Asks whether to save only when TSsave is visible, meaning something changed since load or
    ''' the last save.
    ''' </summary>
    Private Sub FrmAnalisi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Resp As String
        If TSsave.Visible Then
            ' MsgBox returns a MsgBoxResult, stored here as a String. The Select Case below
            ' compares it with the numeric results Yes = 6 and Cancel = 2, and any other answer,
            ' No included, falls through.
            Resp = MsgBox("Attenzione!" & vbCrLf & _
                            "Le modifiche apportate all'Analisi dei Carichi non sono state salvate." & vbCrLf & vbCrLf & _
                            "Si desidera Salvare prima di uscire ?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton1 Or MsgBoxStyle.Question, "Chiudi Analisi dei Carichi")
            Select Case Resp
                Case 6 ' Yes
                    AggiornaAnalisi()
                    ' The close is cancelled whenever TSsave is still visible after
                    ' AggiornaAnalisi returns. The form therefore stays open unless that call
                    ' clears the marker.
                    If TSsave.Visible Then
                        e.Cancel = True
                    End If
                Case 2 ' Annulla,  ritorno al form senza salvare
                    e.Cancel = True
                Case Else ' No uscita senza salvare

            End Select

        End If
    End Sub


    ''' <summary>
    ''' Each entry CheckBox handler enables or disables its pair of fields, then recalculates.
    ''' Entries 1–10 all pass the same auxTextBox as their description box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged


        ' ImpostaCheckSel runs before the recalculation, so the entry's fields are already enabled
        ' or disabled when the sum is taken. The sum itself reads only Checked and the value.
        ImpostaCheckSel(CheckBox1.Checked, auxTextBox, MyText1)
        CalcolaG2()

    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged


        ImpostaCheckSel(CheckBox2.Checked, auxTextBox, MyText2)
        CalcolaG2()
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged

        ImpostaCheckSel(CheckBox3.Checked, auxTextBox, MyText3)
        CalcolaG2()
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged

        ImpostaCheckSel(CheckBox4.Checked, auxTextBox, MyText4)
        CalcolaG2()
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged

        ImpostaCheckSel(CheckBox5.Checked, auxTextBox, MyText5)
        CalcolaG2()
    End Sub
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged

        ImpostaCheckSel(CheckBox6.Checked, auxTextBox, MyText6)
        CalcolaG2()
    End Sub
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged

        ImpostaCheckSel(CheckBox7.Checked, auxTextBox, MyText7)
        CalcolaG2()
    End Sub
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        ImpostaCheckSel(CheckBox8.Checked, auxTextBox, MyText8)
        CalcolaG2()
    End Sub
    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged

        ImpostaCheckSel(CheckBox9.Checked, auxTextBox, MyText9)
        CalcolaG2()
    End Sub
    ''' <summary>
    ''' Entry 10 also drives ComboBox1, whose selection writes a preset value into MyText10.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged

        ImpostaCheckSel(CheckBox10.Checked, auxTextBox, MyText10)

        ' Modalità Editing on per combobox

        ComboBox1.Enabled = CheckBox10.Checked
        ' Opening the drop-down as soon as the box is ticked prompts an immediate choice.
        ' Unticking closes it again.
        ComboBox1.DroppedDown = CheckBox10.Checked
        CalcolaG2()
    End Sub
    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        ' Entries 11–13 each have their own description box, TxtPNS1–3, instead of the shared
        ' auxTextBox.
        ImpostaCheckSel(CheckBox11.Checked, TxtPNS1, MyText11)
        If CheckBox11.Checked Then
            ' ImpostaCheckSel has just moved focus to TxtPNS1, and selecting all of its text lets
            ' typing replace the existing description.
            TxtPNS1.SelectAll()
        End If
        CalcolaG2()
    End Sub
    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        ImpostaCheckSel(CheckBox12.Checked, TxtPNS2, MyText12)
        If CheckBox12.Checked Then
            TxtPNS2.SelectAll()
        End If
        CalcolaG2()
    End Sub
    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged

        ImpostaCheckSel(CheckBox13.Checked, TxtPNS3, MyText13)
        If CheckBox13.Checked Then
            TxtPNS3.SelectAll()
        End If

        CalcolaG2()
    End Sub
    ''' <summary>
    ''' Any edit of an entry value reruns the sum. An unticked entry still triggers it but adds
    ''' nothing.
    ''' </summary>
    Private Sub MyText1_TestoChanged(sender As Object, e As EventArgs) Handles MyText1.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText2_TestoChanged(sender As Object, e As EventArgs) Handles MyText2.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText3_TestoChanged(sender As Object, e As EventArgs) Handles MyText3.TestoChanged
        CalcolaG2()
    End Sub

    Private Sub MyText4_TestoChanged(sender As Object, e As EventArgs) Handles MyText4.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText5_TestoChanged(sender As Object, e As EventArgs) Handles MyText5.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText6_TestoChanged(sender As Object, e As EventArgs) Handles MyText6.TestoChanged
        CalcolaG2()
    End Sub

    Private Sub MyText7_TestoChanged(sender As Object, e As EventArgs) Handles MyText7.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText8_TestoChanged(sender As Object, e As EventArgs) Handles MyText8.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText9_TestoChanged(sender As Object, e As EventArgs) Handles MyText9.TestoChanged
        CalcolaG2()
    End Sub

    Private Sub MyText10_TestoChanged(sender As Object, e As EventArgs) Handles MyText10.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText11_TestoChanged(sender As Object, e As EventArgs) Handles MyText11.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText12_TestoChanged(sender As Object, e As EventArgs) Handles MyText12.TestoChanged
        CalcolaG2()
    End Sub
    Private Sub MyText13_TestoChanged(sender As Object, e As EventArgs) Handles MyText13.TestoChanged
        CalcolaG2()
    End Sub


    ''' <summary>
    ''' Sets FrmAttivo first so the calculations below actually run, then fills the partial sums and
    ''' the total from the values already in the controls.
    ''' </summary>
    Private Sub FrmAnalisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FrmAttivo = True ' indica che la form è completamente attiva
        CalcolaG2()
        CalcolaQ1()
        ' CalcolaQt has just shown TSsave. Hiding it here means a freshly opened form does not
        ' count as modified, and FormClosing will not prompt unless the user changes something.
        TSsave.Visible = False
    End Sub
    ''' <summary>
    ''' Fills one entry from given data. It ticks the CheckBox, enables and whitens both fields,
    ''' writes the description, and writes the value with two decimals.
    ''' </summary>
    Sub CaricaVLD(ChkAUx As CheckBox, textAux As TextBox, TestoAux As String, MyTextAux As MyText, auxVal As Single)
        ' Setting Checked raises CheckedChanged only if the state actually changes. The text and
        ' value are assigned afterwards, so they are the final contents either way.
        ChkAUx.Checked = True
        textAux.Enabled = True
        MyTextAux.Enabled = True
        textAux.BackColor = Color.White
        MyTextAux.BackColor = Color.White
        textAux.Text = TestoAux
        ' Assigning Testo can raise TestoChanged and so a recalculation, but only once FrmAttivo
        ' is True.
        MyTextAux.Testo = FormatNumber(auxVal, 2)

    End Sub

    ''' <summary>
    ''' Maps the ComboBox1 index to a preset MyText10 value, from 0,40 at index 0 up to 2,00 at
    ''' index 4 in steps of 0,40. Any other index, including -1 for no selection, leaves 0,00. The
    ''' comma-decimal strings are later parsed with the current culture.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        MyText10.Testo = "0,00"
        If ComboBox1.SelectedIndex = 0 Then
            MyText10.Testo = "0,40"
        End If
        If ComboBox1.SelectedIndex = 1 Then
            MyText10.Testo = "0,80"
        End If
        If ComboBox1.SelectedIndex = 2 Then
            MyText10.Testo = "1,20"
        End If
        If ComboBox1.SelectedIndex = 3 Then
            MyText10.Testo = "1,60"
        End If
        If ComboBox1.SelectedIndex = 4 Then
            MyText10.Testo = "2,00"
        End If
    End Sub

    ''' <summary>
    ''' Entries 14–18 pair CheckBox14–18 with the description boxes TxtVLD1–5 and the value fields
    ''' MyText14–18, and feed CalcolaQ1 instead of CalcolaG2.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged

        ImpostaCheckSel(CheckBox14.Checked, TxtVLD1, MyText14)
        CalcolaQ1()

    End Sub

    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox15.CheckedChanged
        ImpostaCheckSel(CheckBox15.Checked, TxtVLD2, MyText15)
        CalcolaQ1()
    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged

        ImpostaCheckSel(CheckBox16.Checked, TxtVLD3, MyText16)
        CalcolaQ1()


    End Sub

    Private Sub CheckBox17_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox17.CheckedChanged

        ImpostaCheckSel(CheckBox17.Checked, TxtVLD4, MyText17)
        CalcolaQ1()

    End Sub
    Private Sub CheckBox18_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox18.CheckedChanged

        ImpostaCheckSel(CheckBox18.Checked, TxtVLD5, MyText18)
        CalcolaQ1()

    End Sub


    ''' <summary>
    ''' Editing a value among entries 14–18 recomputes MyTextQ1, and through it the overall total.
    ''' </summary>
    Private Sub MyText14_TestoChanged(sender As Object, e As EventArgs) Handles MyText14.TestoChanged
        CalcolaQ1()
    End Sub
    Private Sub MyText15_TestoChanged(sender As Object, e As EventArgs) Handles MyText15.TestoChanged
        CalcolaQ1()
    End Sub
    Private Sub MyText16_TestoChanged(sender As Object, e As EventArgs) Handles MyText16.TestoChanged
        CalcolaQ1()
    End Sub
    Private Sub MyText17_TestoChanged(sender As Object, e As EventArgs) Handles MyText17.TestoChanged
        CalcolaQ1()
    End Sub
    Private Sub MyText18_TestoChanged(sender As Object, e As EventArgs) Handles MyText18.TestoChanged
        CalcolaQ1()
    End Sub
#Region "RadioButtondelle variabili in Mobile"
    ''' <summary>
    ''' The 19 radio buttons each own a value pair, MyText19+n and MyText38+n. Selecting a button
    ''' enables its pair and copies its values into MyTextQ21 and MyTextQ22. The button being
    ''' cleared also raises this event and writes 0,00 into both targets, so the targets end up
    ''' holding the selected pair only if the selected button's event comes last.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Enabling the pair comes before the copy. The copy reads only the Checked flag and the
        ' text, so the order matters only for focus and colours.
        ImpostaRadioSel(RadioButton1.Checked, MyText19, MyText38)
        ScriviQ21(RadioButton1.Checked, MyText19)
        ScriviQ22(RadioButton1.Checked, MyText38)
    End Sub
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ImpostaRadioSel(RadioButton2.Checked, MyText20, MyText39)
        ScriviQ21(RadioButton2.Checked, MyText20)
        ScriviQ22(RadioButton2.Checked, MyText39)

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        ImpostaRadioSel(RadioButton3.Checked, MyText21, MyText40)
        ScriviQ21(RadioButton3.Checked, MyText21)
        ScriviQ22(RadioButton3.Checked, MyText40)

    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        ImpostaRadioSel(RadioButton4.Checked, MyText22, MyText41)
        ScriviQ21(RadioButton4.Checked, MyText22)
        ScriviQ22(RadioButton4.Checked, MyText41)

    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        ImpostaRadioSel(RadioButton5.Checked, MyText23, MyText42)
        ScriviQ21(RadioButton5.Checked, MyText23)
        ScriviQ22(RadioButton5.Checked, MyText42)

    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged

        ImpostaRadioSel(RadioButton6.Checked, MyText24, MyText43)
        ScriviQ21(RadioButton6.Checked, MyText24)
        ScriviQ22(RadioButton6.Checked, MyText43)

    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        ImpostaRadioSel(RadioButton7.Checked, MyText25, MyText44)
        ScriviQ21(RadioButton7.Checked, MyText25)
        ScriviQ22(RadioButton7.Checked, MyText44)

    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged

        ImpostaRadioSel(RadioButton8.Checked, MyText26, MyText45)
        ScriviQ21(RadioButton8.Checked, MyText26)
        ScriviQ22(RadioButton8.Checked, MyText45)

    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged

        ImpostaRadioSel(RadioButton9.Checked, MyText27, MyText46)
        ScriviQ21(RadioButton9.Checked, MyText27)
        ScriviQ22(RadioButton9.Checked, MyText46)

    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged
        ImpostaRadioSel(RadioButton10.Checked, MyText28, MyText47)
        ScriviQ21(RadioButton10.Checked, MyText28)
        ScriviQ22(RadioButton10.Checked, MyText47)

    End Sub

    Private Sub RadioButton11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton11.CheckedChanged
        ImpostaRadioSel(RadioButton11.Checked, MyText29, MyText48)
        ScriviQ21(RadioButton11.Checked, MyText29)
        ScriviQ22(RadioButton11.Checked, MyText48)

    End Sub

    Private Sub RadioButton12_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton12.CheckedChanged

        ImpostaRadioSel(RadioButton12.Checked, MyText30, MyText49)
        ScriviQ21(RadioButton12.Checked, MyText30)
        ScriviQ22(RadioButton12.Checked, MyText49)

    End Sub

    Private Sub RadioButton13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged

        ImpostaRadioSel(RadioButton13.Checked, MyText31, MyText50)
        ScriviQ21(RadioButton13.Checked, MyText31)
        ScriviQ22(RadioButton13.Checked, MyText50)

    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged
        ImpostaRadioSel(RadioButton14.Checked, MyText32, MyText51)
        ScriviQ21(RadioButton14.Checked, MyText32)
        ScriviQ22(RadioButton14.Checked, MyText51)

    End Sub

    Private Sub RadioButton15_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton15.CheckedChanged

        ImpostaRadioSel(RadioButton15.Checked, MyText33, MyText52)
        ScriviQ21(RadioButton15.Checked, MyText33)
        ScriviQ22(RadioButton15.Checked, MyText52)

    End Sub

    Private Sub RadioButton16_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton16.CheckedChanged

        ImpostaRadioSel(RadioButton16.Checked, MyText34, MyText53)
        ScriviQ21(RadioButton16.Checked, MyText34)
        ScriviQ22(RadioButton16.Checked, MyText53)

    End Sub

    Private Sub RadioButton17_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton17.CheckedChanged

        ImpostaRadioSel(RadioButton17.Checked, MyText35, MyText54)
        ScriviQ21(RadioButton17.Checked, MyText35)
        ScriviQ22(RadioButton17.Checked, MyText54)

    End Sub

    Private Sub RadioButton18_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton18.CheckedChanged
        ImpostaRadioSel(RadioButton18.Checked, MyText36, MyText55)
        ScriviQ21(RadioButton18.Checked, MyText36)
        ScriviQ22(RadioButton18.Checked, MyText55)

    End Sub

    ''' <summary>
    ''' The last option also owns a free-text box, TxtVMD1, which is editable only while this button
    ''' is selected.
    ''' </summary>
    Private Sub RadioButton19_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton19.CheckedChanged
        If RadioButton19.Checked Then
            TxtVMD1.Enabled = True
            TxtVMD1.BackColor = Color.White
        Else

            TxtVMD1.Enabled = False
            TxtVMD1.BackColor = DefaultBackColor

        End If

        ImpostaRadioSel(RadioButton19.Checked, MyText37, MyText56)
        ScriviQ21(RadioButton19.Checked, MyText37)
        ScriviQ22(RadioButton19.Checked, MyText56)

    End Sub
#End Region
#Region "MugliaTesti"
    ''' <summary>
    ''' Edits to the first field of a pair refresh MyTextQ21 using the matching button's state. An
    ''' edit to a field whose button is cleared would write 0,00, but ImpostaRadioSel keeps those
    ''' fields disabled, so normally only the selected pair changes.
    ''' </summary>
    Private Sub MyText19_TestoChanged(sender As Object, e As EventArgs) Handles MyText19.TestoChanged
        ScriviQ21(RadioButton1.Checked, MyText19)
    End Sub

    Private Sub MyText20_TestoChanged(sender As Object, e As EventArgs) Handles MyText20.TestoChanged
        ScriviQ21(RadioButton2.Checked, MyText20)
    End Sub

    Private Sub MyText21_TestoChanged(sender As Object, e As EventArgs) Handles MyText21.TestoChanged
        ScriviQ21(RadioButton3.Checked, MyText21)
    End Sub

    Private Sub MyText22_TestoChanged(sender As Object, e As EventArgs) Handles MyText22.TestoChanged
        ScriviQ21(RadioButton4.Checked, MyText22)
    End Sub

    Private Sub MyText23_TestoChanged(sender As Object, e As EventArgs) Handles MyText23.TestoChanged
        ScriviQ21(RadioButton5.Checked, MyText23)
    End Sub

    Private Sub MyText24_TestoChanged(sender As Object, e As EventArgs) Handles MyText24.TestoChanged
        ScriviQ21(RadioButton6.Checked, MyText24)
    End Sub

    Private Sub MyText25_TestoChanged(sender As Object, e As EventArgs) Handles MyText25.TestoChanged
        ScriviQ21(RadioButton7.Checked, MyText25)
    End Sub

    Private Sub MyText26_TestoChanged(sender As Object, e As EventArgs) Handles MyText26.TestoChanged
        ScriviQ21(RadioButton8.Checked, MyText26)
    End Sub

    Private Sub MyText27_TestoChanged(sender As Object, e As EventArgs) Handles MyText27.TestoChanged
        ScriviQ21(RadioButton9.Checked, MyText27)
    End Sub

    Private Sub MyText28_TestoChanged(sender As Object, e As EventArgs) Handles MyText28.TestoChanged
        ScriviQ21(RadioButton10.Checked, MyText28)
    End Sub

    Private Sub MyText29_TestoChanged(sender As Object, e As EventArgs) Handles MyText29.TestoChanged
        ScriviQ21(RadioButton11.Checked, MyText29)
    End Sub

    Private Sub MyText30_TestoChanged(sender As Object, e As EventArgs) Handles MyText30.TestoChanged
        ScriviQ21(RadioButton12.Checked, MyText30)
    End Sub

    Private Sub MyText31_TestoChanged(sender As Object, e As EventArgs) Handles MyText31.TestoChanged
        ScriviQ21(RadioButton13.Checked, MyText31)
    End Sub

    Private Sub MyText32_TestoChanged(sender As Object, e As EventArgs) Handles MyText32.TestoChanged
        ScriviQ21(RadioButton14.Checked, MyText32)
    End Sub

    Private Sub MyText33_TestoChanged(sender As Object, e As EventArgs) Handles MyText33.TestoChanged
        ScriviQ21(RadioButton15.Checked, MyText33)
    End Sub

    Private Sub MyText34_TestoChanged(sender As Object, e As EventArgs) Handles MyText34.TestoChanged
        ScriviQ21(RadioButton16.Checked, MyText34)
    End Sub

    Private Sub MyText35_TestoChanged(sender As Object, e As EventArgs) Handles MyText35.TestoChanged
        ScriviQ21(RadioButton17.Checked, MyText35)
    End Sub

    Private Sub MyText36_TestoChanged(sender As Object, e As EventArgs) Handles MyText36.TestoChanged
        ScriviQ21(RadioButton18.Checked, MyText36)
    End Sub

    Private Sub MyText37_TestoChanged(sender As Object, e As EventArgs) Handles MyText37.TestoChanged
        ScriviQ21(RadioButton19.Checked, MyText37)
    End Sub


    ''' <summary>
    ''' Same rule as the MyText19–37 handlers, but for the second field of each pair and the
    ''' MyTextQ22 target.
    ''' </summary>
    Private Sub MyText38_TestoChanged(sender As Object, e As EventArgs) Handles MyText38.TestoChanged
        ScriviQ22(RadioButton1.Checked, MyText38)
    End Sub

    Private Sub MyText39_TestoChanged(sender As Object, e As EventArgs) Handles MyText39.TestoChanged
        ScriviQ22(RadioButton2.Checked, MyText39)
    End Sub

    Private Sub MyText40_TestoChanged(sender As Object, e As EventArgs) Handles MyText40.TestoChanged
        ScriviQ22(RadioButton3.Checked, MyText40)
    End Sub

    Private Sub MyText41_TestoChanged(sender As Object, e As EventArgs) Handles MyText41.TestoChanged
        ScriviQ22(RadioButton4.Checked, MyText41)
    End Sub

    Private Sub MyText42_TestoChanged(sender As Object, e As EventArgs) Handles MyText42.TestoChanged
        ScriviQ22(RadioButton5.Checked, MyText42)
    End Sub

    Private Sub MyText43_TestoChanged(sender As Object, e As EventArgs) Handles MyText43.TestoChanged
        ScriviQ22(RadioButton6.Checked, MyText43)
    End Sub

    Private Sub MyText44_TestoChanged(sender As Object, e As EventArgs) Handles MyText44.TestoChanged
        ScriviQ22(RadioButton7.Checked, MyText44)
    End Sub

    Private Sub MyText45_TestoChanged(sender As Object, e As EventArgs) Handles MyText45.TestoChanged
        ScriviQ22(RadioButton8.Checked, MyText45)
    End Sub

    Private Sub MyText46_TestoChanged(sender As Object, e As EventArgs) Handles MyText46.TestoChanged
        ScriviQ22(RadioButton9.Checked, MyText46)
    End Sub

    Private Sub MyText47_TestoChanged(sender As Object, e As EventArgs) Handles MyText47.TestoChanged
        ScriviQ22(RadioButton10.Checked, MyText47)
    End Sub

    Private Sub MyText48_TestoChanged(sender As Object, e As EventArgs) Handles MyText48.TestoChanged
        ScriviQ22(RadioButton11.Checked, MyText48)
    End Sub

    Private Sub MyText49_TestoChanged(sender As Object, e As EventArgs) Handles MyText49.TestoChanged
        ScriviQ22(RadioButton12.Checked, MyText49)
    End Sub

    Private Sub MyText50_TestoChanged(sender As Object, e As EventArgs) Handles MyText50.TestoChanged
        ScriviQ22(RadioButton13.Checked, MyText50)
    End Sub

    Private Sub MyText51_TestoChanged(sender As Object, e As EventArgs) Handles MyText51.TestoChanged
        ScriviQ22(RadioButton14.Checked, MyText51)
    End Sub

    Private Sub MyText52_TestoChanged(sender As Object, e As EventArgs) Handles MyText52.TestoChanged
        ScriviQ22(RadioButton15.Checked, MyText52)
    End Sub

    Private Sub MyText53_TestoChanged(sender As Object, e As EventArgs) Handles MyText53.TestoChanged
        ScriviQ22(RadioButton16.Checked, MyText53)
    End Sub

    Private Sub MyText54_TestoChanged(sender As Object, e As EventArgs) Handles MyText54.TestoChanged
        ScriviQ22(RadioButton17.Checked, MyText54)
    End Sub

    Private Sub MyText55_TestoChanged(sender As Object, e As EventArgs) Handles MyText55.TestoChanged
        ScriviQ22(RadioButton18.Checked, MyText55)
    End Sub

    Private Sub MyText56_TestoChanged(sender As Object, e As EventArgs) Handles MyText56.TestoChanged
        ScriviQ22(RadioButton19.Checked, MyText56)
    End Sub
#End Region
    ''' <summary>
    ''' Writes the first value of a radio pair into MyTextQ21. When Sel is False or the text is not
    ''' numeric it writes 0,00, so MyTextQ21 is always overwritten.
    ''' </summary>
    Private Sub ScriviQ21(Sel As Boolean, myT As MyText)
        Dim MyAux As Single
        ' Marks the form as modified only after Load has set FrmAttivo, so setup before that does
        ' not trigger a save prompt.
        If FrmAttivo Then
            TSsave.Visible = True
        End If
        If Sel Then
            If IsNumeric(myT.Testo) Then
                MyAux = myT.Testo
            End If
        End If
        MyTextQ21.Testo = FormatNumber(MyAux, 2)

    End Sub
    ''' <summary>
    ''' Same as ScriviQ21, but writes into MyTextQ22, which CalcolaQt does not add into the total.
    ''' </summary>
    Private Sub ScriviQ22(Sel As Boolean, myT As MyText)
        Dim MyAux As Single
        If FrmAttivo Then
            TSsave.Visible = True
        End If
        If Sel Then
            If IsNumeric(myT.Testo) Then
                MyAux = myT.Testo
            End If
        End If
        MyTextQ22.Testo = FormatNumber(MyAux, 2)
    End Sub
    ''' <summary>
    ''' Enables or disables an entry's description box and value field together, using white for the
    ''' active state and the default control colour for the inactive one.
    ''' </summary>
    Private Sub ImpostaCheckSel(Check As Boolean, TxtBox As TextBox, MyTxt As MyText)
        '  Il TextBox ausiliario per l'edit in escape
        If FrmAttivo Then
            TSsave.Visible = True
        End If
        If Check Then
            TxtBox.Enabled = True
            TxtBox.BackColor = Color.White
            MyTxt.Enabled = True
            MyTxt.ColoreSfondo = Color.White
            ' Focus moves to the description box even while FrmAttivo is False. ImpostaRadioSel,
            ' in contrast, moves focus only after Load.
            TxtBox.Select()
        Else
            TxtBox.Enabled = False
            TxtBox.BackColor = DefaultBackColor
            MyTxt.Enabled = False
            MyTxt.ColoreSfondo = DefaultBackColor
        End If
    End Sub

    ''' <summary>
    ''' Toggles both fields of a radio pair together. MyText uses ColoreSfondo here instead of
    ''' BackColor.
    ''' </summary>
    Private Sub ImpostaRadioSel(Check As Boolean, MyTxt1 As MyText, MyTxt2 As MyText)

        If FrmAttivo Then
            TSsave.Visible = True
        End If
        If Check Then
            MyTxt1.Enabled = True
            MyTxt1.ColoreSfondo = Color.White
            MyTxt2.Enabled = True
            MyTxt2.ColoreSfondo = Color.White
            ' Focus moves only after Load, so selecting a radio during setup does not steal focus.
            If FrmAttivo Then
                MyTxt1.Select()
            End If
        Else
            MyTxt1.Enabled = False
            MyTxt1.ColoreSfondo = DefaultBackColor
            MyTxt2.Enabled = False
            MyTxt2.ColoreSfondo = DefaultBackColor
        End If
    End Sub


    ''' <summary>
    ''' Enables the snow box, its value MyTextQ3 and the PicNeve picture, and tints the picture
    ''' while it is active. Unchecking leaves the MyTextQ3 value in place, and CalcolaQt still adds
    ''' it if it is numeric.
    ''' </summary>
    Private Sub CheckBox19_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox19.CheckedChanged
        If CheckBox19.Checked Then
            TxtCarNeve.Enabled = True
            TxtCarNeve.BackColor = Color.White
            MyTextQ3.Enabled = True
            PicNeve.Enabled = True
            PicNeve.BackColor = Color.FromArgb(192, 192, 255)
        Else
            TxtCarNeve.Enabled = False
            TxtCarNeve.BackColor = DefaultBackColor
            MyTextQ3.Enabled = False
            PicNeve.Enabled = False
            PicNeve.BackColor = Color.White
        End If
        ' Recalculates so that the caption and the modified marker update even though no value
        ' changed.
        CalcolaQt()
    End Sub

    ''' <summary>
    ''' Enables the wind box and picture, but MyTextQ4 is neither enabled nor disabled here. Its
    ''' value reaches the total only through CalcolaQt's numeric check.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox20.CheckedChanged
        If CheckBox20.Checked Then
            TxtCarVento.Enabled = True
            TxtCarVento.BackColor = Color.White
            PicVento.Enabled = True
            PicVento.BackColor = Color.FromArgb(192, 192, 255)
        Else
            TxtCarVento.Enabled = False
            TxtCarVento.BackColor = DefaultBackColor
            PicVento.Enabled = False
            PicVento.BackColor = Color.White
        End If
        CalcolaQt()

    End Sub

    ''' <summary>
    ''' Changes to either partial sum, whether typed or written by CalcolaG2 or CalcolaQ1, flow on
    ''' into the overall total.
    ''' </summary>
    Private Sub MyTextG2_TestoChanged(sender As Object, e As EventArgs) Handles MyTextG2.TestoChanged
        CalcolaQt()
    End Sub

    Private Sub MyTextq1_TestoChanged(sender As Object, e As EventArgs) Handles MyTextQ1.TestoChanged
        CalcolaQt()
    End Sub
End Class
