''' <summary>
''' Checks the top and bottom reinforcement strings and the distribution bar diameter and spacing,
''' and stops at the first bad one with a message and focus on its box. Only when all pass are the
''' strings, their areas from clsVerSez.EstraiAs and the two numbers copied into FrmCA. DatiFer is
''' then set to 2 and Tag to "ModifFerriYES" before the form closes.
''' </summary>
Public Class FrmFerri

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'con i forchettoni l'armatura inferiore è uguale alla superiore
        If Not Panel2.Visible Then TextBox2.Text = TextBox1.Text
        Dim ErrMsg As String = "Impossibile Procedere" & vbNewLine & vbNewLine
        ' Or evaluates both sides, so EstraiAs runs even when the bar count is already 0; a result
        ' of 0 from either call rejects the string.
        If DetermNferri_daStringa(TextBox1.Text) = 0 Or clsVerSez.EstraiAs(TextBox1.Text) = 0 Then
            MsgBox(ErrMsg & "Armatura Superiore non corretta (es. 2f12 + 3f14)", MsgBoxStyle.Critical, "Modifica Ferri")
            TextBox1.Focus()
        ElseIf DetermNferri_daStringa(TextBox2.Text) = 0 Or clsVerSez.EstraiAs(TextBox2.Text) = 0 Then
            MsgBox(ErrMsg & "Armatura Inferiore non corretta (es. 2f12 + 3f14)", MsgBoxStyle.Critical, "Modifica Ferri")
            TextBox2.Focus()
        ElseIf Val(TextBox3.Text) <= 0 Or Val(TextBox4.Text) <= 0 Then
            MsgBox(ErrMsg & "Inserire Diametro e Passo dell'armatura di ripartizione", MsgBoxStyle.Critical, "Modifica Ferri")
            TextBox3.Focus()
        Else
            FrmCA.strAsSup = TextBox1.Text
            FrmCA.AsSup = clsVerSez.EstraiAs(TextBox1.Text)
            FrmCA.strAsInf = TextBox2.Text
            FrmCA.AsInf = clsVerSez.EstraiAs(TextBox2.Text)
            FrmCA.Dstaffe = Val(TextBox3.Text)
            FrmCA.Pstaffe = Val(TextBox4.Text)
            FrmCA.DatiFer = 2
            FrmCA.Tag = "ModifFerriYES"
            Close()
        End If
    End Sub

    Private Sub FrmFerri_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'la prossima apertura riparte dalle impostazioni iniziali
        Dispose()
    End Sub

End Class
