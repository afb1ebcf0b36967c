' Edits the material data for concrete and reinforcing steel and recomputes the derived values as
' inputs change. Picking a concrete class in ComboBox1 or a steel grade in ComboBox2 fills preset
' values into MyText boxes. Each TestoChanged handler calls Aggiorna methods that read some boxes
' and write results into others, and the handlers of those boxes carry the chain further when the
' writes raise TestoChanged. A box whose text is not numeric is read as zero, and a zero divisor
' gives "0,00" instead of a quotient. Every edit shows TSsave, whose click saves through SaveMat
' and closes the form.
Partial Public Class FrmMatCa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MyText1 to MyText13 hold the concrete values, starting from the class value in MyText1, and
    ''' MyText14 to MyText19 hold the steel values.
    ''' </summary>
    Friend WithEvents MyText1 As MyText
    Friend WithEvents MyText2 As MyText
    Friend WithEvents MyText3 As MyText
    Friend WithEvents MyText4 As MyText
    Friend WithEvents MyText9 As MyText
    Friend WithEvents MyText8 As MyText
    Friend WithEvents MyText7 As MyText
    Friend WithEvents MyText6 As MyText
    Friend WithEvents MyText5 As MyText
    Friend WithEvents MyText13 As MyText
    Friend WithEvents MyText12 As MyText
    Friend WithEvents Label41 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label44 As Label
    Friend WithEvents TSsave As ToolStripButton
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents MyText14 As MyText
    Friend WithEvents MyText15 As MyText
    Friend WithEvents MyText16 As MyText
    Friend WithEvents MyText17 As MyText
    Friend WithEvents MyText18 As MyText
    Friend WithEvents MyText19 As MyText
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label108 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label113 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label112 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents MyText21 As MyText
    Friend WithEvents MyText22 As MyText
    Friend WithEvents Label122 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents MyText20 As MyText
    Friend WithEvents Label107 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label111 As Label

#Region "CalcestruzzoB"

    ''' <summary>
    ''' Maps the class name to the value written into MyText1 and the category shown in Label41; for
    ''' example "C25/30" gives "30,00" and "ordinario". Text matching no case leaves both unchanged
    ''' but still shows TSsave. The preset strings use a comma as decimal separator, so IsNumeric
    ''' and CSng read them as numbers only under a culture that uses the comma.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox1.Text
            Case "C8/10"
                MyText1.Testo = "10,00"
                Label41.Text = "non strutturale"
            Case "C12/15"
                MyText1.Testo = "15,00"
                Label41.Text = "non strutturale"
            Case "C16/20"
                MyText1.Testo = "20,00"
                Label41.Text = "non strutturale"
            Case "C20/25"
                MyText1.Testo = "25,00"
                Label41.Text = "ordinario"
            Case "C25/30"
                MyText1.Testo = "30,00"
                Label41.Text = "ordinario"
            Case "C28/35"
                MyText1.Testo = "35,00"
                Label41.Text = "ordinario"
            Case "C32/40"
                MyText1.Testo = "40,00"
                Label41.Text = "ordinario"
            Case "C35/45"
                MyText1.Testo = "45,00"
                Label41.Text = "ordinario"
            Case "C40/50"
                MyText1.Testo = "50,00"
                Label41.Text = "ordinario"
            Case "C45/55"
                MyText1.Testo = "55,00"
                Label41.Text = "ordinario"
            Case "C50/60"
                MyText1.Testo = "60,00"
                Label41.Text = "alte Prestazioni"
            Case "C55/67"
                MyText1.Testo = "67,00"
                Label41.Text = "alte Prestazioni"
            Case "C60/75"
                MyText1.Testo = "75,00"
                Label41.Text = "alte Prestazioni"
            Case "C70/85"
                MyText1.Testo = "85,00"
                Label41.Text = "alte Resistenze"
            Case "C80/95"
                MyText1.Testo = "95,00"
                Label41.Text = "alte Resistenze"
            Case "C90/105"
                MyText1.Testo = "105,00"
                Label41.Text = "alte Resistenze"
        End Select
        ' Showing TSsave marks the form as having unsaved edits, and it is set even when no case
        ' matched.
        TSsave.Visible = True
        MyText1.Focus()
    End Sub
    ''' <summary>
    ''' Start of the concrete chain: MyText1 feeds MyText2, and from there MyText5, MyText12 and
    ''' MyText13 follow.
    ''' </summary>
    Private Sub MyText1_TestoChanged(sender As Object, e As EventArgs) Handles MyText1.TestoChanged
        AggiornaFck()
        TSsave.Visible = True
    End Sub
    Private Sub MyText2_TestoChanged(sender As Object, e As EventArgs) Handles MyText2.TestoChanged
        AggiornaFcm()
        AggiornaFcd()
        AggiornaFctd()
        TSsave.Visible = True
    End Sub
    Private Sub MyText3_TestoChanged(sender As Object, e As EventArgs) Handles MyText3.TestoChanged
        AggiornaFcd()
        AggiornaFctd()
        TSsave.Visible = True
    End Sub
    Private Sub MyText4_TestoChanged(sender As Object, e As EventArgs) Handles MyText4.TestoChanged
        AggiornaFcd()
        TSsave.Visible = True
    End Sub
    Private Sub MyText5_TestoChanged(sender As Object, e As EventArgs) Handles MyText5.TestoChanged
        AggiornaFctm()
        AggiornaEc()
        TSsave.Visible = True
    End Sub
    Private Sub MyText6_TestoChanged(sender As Object, e As EventArgs) Handles MyText6.TestoChanged
        AggiornaFctk05()
        AggiornaFctk95()
        TSsave.Visible = True
    End Sub
    Private Sub MyText7_TestoChanged(sender As Object, e As EventArgs) Handles MyText7.TestoChanged
        AggiornaFctd()
        TSsave.Visible = True
    End Sub
    ''' <summary>
    ''' Writes 0.83 times MyText1 into MyText2; "30,00" gives 24.90, and non-numeric text gives
    ''' 0.00. Format with "0.00" uses the current culture's decimal separator.
    ''' </summary>
    Private Sub AggiornaFck()
        Dim fck As Single
        If IsNumeric(MyText1.Testo) Then fck = CSng(MyText1.Testo)
        MyText2.Testo = Format(0.83 * fck, "0.00")
    End Sub
    ''' <summary>
    ''' Writes MyText2 plus 8 into MyText5, so 24.90 becomes 32.90, which then drives AggiornaFctm
    ''' and AggiornaEc through MyText5's handler.
    ''' </summary>
    Private Sub AggiornaFcm()
        Dim fck As Single
        If IsNumeric(MyText2.Testo) Then fck = CSng(MyText2.Testo)
        MyText5.Testo = Format(fck + 8, "0.00")
    End Sub
    ''' <summary>
    ''' Computes MyText4 times MyText2 divided by MyText3 into MyText12; with 0.85, 24.90 and 1.5
    ''' the result is 14.11.
    ''' </summary>
    Private Sub AggiornaFcd()
        Dim fck As Single
        If IsNumeric(MyText2.Testo) Then fck = CSng(MyText2.Testo)
        Dim g_c As Single
        If IsNumeric(MyText3.Testo) Then g_c = CSng(MyText3.Testo)
        Dim a_cc As Single
        If IsNumeric(MyText4.Testo) Then a_cc = CSng(MyText4.Testo)
        ' A zero or non-numeric MyText3 leaves g_c at 0, so the division is skipped and a fixed
        ' "0,00" is written.
        If g_c <> 0 Then
            MyText12.Testo = Format(a_cc * fck / g_c, "0.00")
        Else
            MyText12.Testo = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Divides MyText7 by MyText3 into MyText13; 1.79 over 1.5 gives 1.19, and a zero divisor gives
    ''' "0,00".
    ''' </summary>
    Private Sub AggiornaFctd()
        Dim fctm As Single
        If IsNumeric(MyText7.Testo) Then fctm = CSng(MyText7.Testo)
        Dim g_c As Single
        If IsNumeric(MyText3.Testo) Then g_c = CSng(MyText3.Testo)
        If g_c <> 0 Then
            MyText13.Testo = Format(fctm / g_c, "0.00")
        Else
            MyText13.Testo = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Reads three boxes: MyText1 picks the formula, MyText2 feeds the first branch and MyText5 the
    ''' second.
    ''' </summary>
    Private Sub AggiornaFctm()
        Dim fck As Single
        If IsNumeric(MyText1.Testo) Then fck = CSng(MyText1.Testo)
        Dim fcm As Single
        If IsNumeric(MyText2.Testo) Then fcm = CSng(MyText2.Testo)
        Dim fcmb As Single
        If IsNumeric(MyText5.Testo) Then fcmb = CSng(MyText5.Testo)
        ' With MyText1 at 60 or less the result is 0.3 times MyText2 to the power 2/3, so 24.90
        ' gives 2.56; above 60 it is 2.12 times ln(1 + MyText5/10). Label44 shows the caption of
        ' the branch taken.
        If fck <= 60 Then
            MyText6.Testo = Format(0.3 * fcm ^ (2 / 3), "0.00")
            Label44.Text = "= 0.3·fck^2/3"
        Else
            MyText6.Testo = Format(2.12 * Math.Log(1 + fcmb / 10), "0.00")
            Label44.Text = "= 2,12·ln(1+ fcm/10)"
        End If
    End Sub
    ''' <summary>
    ''' Writes 22000 times (MyText5/10) to the power 0.3 into MyText9; 32.90 gives about 31447.
    ''' </summary>
    Private Sub AggiornaEc()
        Dim fcm As Single
        If IsNumeric(MyText5.Testo) Then fcm = CSng(MyText5.Testo)
        MyText9.Testo = Format(22000 * (fcm / 10) ^ (0.3), "0.00")
    End Sub
    ''' <summary>
    ''' MyText7 gets 0.7 times MyText6, so 2.56 gives 1.79, and MyText7's handler then recomputes
    ''' MyText13.
    ''' </summary>
    Private Sub AggiornaFctk05()
        Dim fctm As Single
        If IsNumeric(MyText6.Testo) Then fctm = CSng(MyText6.Testo)
        MyText7.Testo = Format(0.7 * fctm, "0.00")
    End Sub
    ''' <summary>
    ''' MyText8 gets 1.3 times MyText6, so 2.56 gives 3.33.
    ''' </summary>
    Private Sub AggiornaFctk95()
        Dim fctm As Single
        If IsNumeric(MyText6.Testo) Then fctm = CSng(MyText6.Testo)
        MyText8.Testo = Format(1.3 * fctm, "0.00")
    End Sub
    ''' <summary>
    ''' Closes without calling SaveMat.
    ''' </summary>
    Private Sub TSclose_Click(sender As Object, e As EventArgs) Handles TSclose.Click
        Close()
    End Sub
#End Region
#Region "ArmaturaB"
    ''' <summary>
    ''' Panel1 stays enabled only while CheckBox1 is checked, and toggling counts as an edit.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
        TSsave.Visible = True
    End Sub
    ''' <summary>
    ''' B450A and B450C share the same presets. MyText14 is written before MyText15, so AggiornaFyd
    ''' runs after each write and its last result uses both new values. Any other grade leaves the
    ''' boxes unchanged.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Select Case ComboBox2.Text
            Case "B450A", "B450C"
                MyText14.Testo = "450,00"
                MyText15.Testo = "1,15"
                MyText16.Testo = "210000,00"
                MyText18.Testo = "0,01"
        End Select
        TSsave.Visible = True
        ' Moves focus to the strength box just filled.
        MyText14.Focus()
    End Sub
    ''' <summary>
    ''' MyText14 and MyText15 both feed AggiornaFyd, whose write into MyText19 leads on to
    ''' AggiornaEpsyd.
    ''' </summary>
    Private Sub MyText14_TestoChanged(sender As Object, e As EventArgs) Handles MyText14.TestoChanged
        AggiornaFyd()
        TSsave.Visible = True
    End Sub
    Private Sub MyText15_TestoChanged(sender As Object, e As EventArgs) Handles MyText15.TestoChanged
        AggiornaFyd()
        TSsave.Visible = True
    End Sub
    ''' <summary>
    ''' MyText16 and MyText19 both feed AggiornaEpsyd, so a change in either divisor or dividend
    ''' refreshes MyText17.
    ''' </summary>
    Private Sub MyText16_TestoChanged(sender As Object, e As EventArgs) Handles MyText16.TestoChanged
        AggiornaEpsyd()
        TSsave.Visible = True
    End Sub
    Private Sub MyText19_TestoChanged(sender As Object, e As EventArgs) Handles MyText19.TestoChanged
        AggiornaEpsyd()
        TSsave.Visible = True
    End Sub
    ''' <summary>
    ''' Divides MyText14 by MyText15 into MyText19; 450 over 1.15 gives 391.30.
    ''' </summary>
    Private Sub AggiornaFyd()
        Dim fyk As Single
        If IsNumeric(MyText14.Testo) Then fyk = CSng(MyText14.Testo)
        Dim gs As Single
        If IsNumeric(MyText15.Testo) Then gs = CSng(MyText15.Testo)
        ' A zero, negative or non-numeric MyText15 falls back to 1.15 instead of dividing by it.
        If gs <= 0 Then gs = 1.15F
        MyText19.Testo = Format(fyk / gs, "0.00")
    End Sub
    ''' <summary>
    ''' Divides MyText19 by MyText16 into MyText17, rounded to MyText17.Ndecimali digits by
    ''' FormatNumber; 391.30 over 210000 is about 0.0018633. A modulus that is zero or not numeric
    ''' gives "0,00".
    ''' </summary>
    Private Sub AggiornaEpsyd()
        Dim fyd, Es As Single
        If IsNumeric(MyText19.Testo) Then fyd = CSng(MyText19.Testo)
        If IsNumeric(MyText16.Testo) Then Es = CSng(MyText16.Testo)
        If Es > 0 Then
            MyText17.Testo = FormatNumber(fyd / Es, MyText17.Ndecimali)
        Else
            MyText17.Testo = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' A typed period or comma is replaced by Chr(0), the usual Windows Forms way of keeping the
    ''' character out, so this box and the ones below take no decimal separator.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox6.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox7.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox8.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(0)
    End Sub
#End Region
    ''' <summary>
    ''' Saves through SaveMat before closing, so SaveMat reads the boxes while the form is still
    ''' open.
    ''' </summary>
    Private Sub TSsave_Click(sender As Object, e As EventArgs) Handles TSsave.Click
        SaveMat()
        Close()
    End Sub

End Class
