''' <summary>
''' Dialog for entering text with no line breaks: each edit strips CR and LF and keeps the caret in
''' place, and the button passes non-empty text to Form1.ChargerTexte, then calls
''' Form1.EffacerFrappe(False) and closes.
''' </summary>
Public Class AjoutTexte

    Private Sub btnCharger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCharger.Click
        ' Empty text just closes the dialog without loading anything.
        If txtTexte.Text = "" Then
            Me.Close()
        Else
            Form1.ChargerTexte(txtTexte.Text)
            Form1.EffacerFrappe(False)
            Me.Close()
        End If
    End Sub

    Private Sub AjoutTexte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTexte.Focus()
        txtTexte.Text = "a"
        txtTexte.Text = ""
    End Sub

    Private Sub txtTexte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTexte.TextChanged
        ' The caret is counted without line breaks, e.g. "ab" CR LF "c" with the caret at 5 gives
        ' "abc", so the caret is restored to 3.
        Dim intCurseur As Integer = Len(Mid(txtTexte.Text, 1, txtTexte.SelectionStart).Replace(vbCr, "").Replace(vbLf, ""))
        txtTexte.Text = txtTexte.Text.Replace(Environment.NewLine, "")
        txtTexte.Text = txtTexte.Text.Replace(vbCrLf, "")
        ' Lone CR or LF characters not paired as CR LF are removed here and on the next line.
        txtTexte.Text = txtTexte.Text.Replace(vbCr, "")
        txtTexte.Text = txtTexte.Text.Replace(vbLf, "")
        ' Reassigning Text resets the caret, so it is put back after the characters that were
        ' before it, less the removed line breaks.
        txtTexte.SelectionStart = intCurseur
    End Sub
End Class
