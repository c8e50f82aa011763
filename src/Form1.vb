''' <summary>
''' Runs a typing-speed exercise: a text is cut into at most seven reference lines, and the user
''' retypes each one in the matching RichTextBox of pnlFrappe. Every text change is checked against
''' the reference line. A correct prefix is shown in black and a wrong character in red, and while
''' an error stands only Backspace is accepted. Finishing a line unlocks the next box and locks the
''' previous one, and a timer shows the live words-per-minute speed. The text and the best speed are
''' stored in record.txt: they are written when the form closes and read back when it loads.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Set by Frappe whenever the typed text stops matching its reference line; KeyPress then
    ''' rejects every key except Backspace until a match returns.
    ''' </summary>
    Public PeriodeErreur As Boolean
    ''' <summary>
    ''' Number of reference lines filled by ChargerTexte, from 0 for an empty text up to 7; reaching
    ''' the end of this line ends the exercise.
    ''' </summary>
    Public intDernierChamp As Integer
    ''' <summary>
    ''' One-based number of the line being typed, so its box is zonesFrappe(intChampEnCours - 1).
    ''' </summary>
    Public intChampEnCours As Integer = 1
    Public dblRecord As Double
    ''' <summary>
    ''' Seven slots, indexes 0 to 6, filled in Form_Load in the order RichTextBox1 to RichTextBox7.
    ''' </summary>
    Public zonesFrappe(6) As RichTextBox
    Public lngCaracteresFrappes As Integer
    ''' <summary>
    ''' Times of day, in milliseconds since midnight.
    ''' </summary>
    Public dblHeureDebut, dblHeureFin As Double
    Public dblEcoule As Double
    ''' <summary>
    ''' Whole text to type, including any part beyond the seven displayed lines; it is the first
    ''' line written to record.txt.
    ''' </summary>
    Public strTexteATaper As String

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        EnregistrerTexte()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LireTexte calls ChargerTexte, which reaches controls only through pnlFrappe and
        ' lblRecord, so it can run before zonesFrappe is filled.
        LireTexte()
        Me.RichTextBox1.Focus()
        zonesFrappe(0) = RichTextBox1
        zonesFrappe(1) = RichTextBox2
        zonesFrappe(2) = RichTextBox3
        zonesFrappe(3) = RichTextBox4
        zonesFrappe(4) = RichTextBox5
        zonesFrappe(5) = RichTextBox6
        zonesFrappe(6) = RichTextBox7
    End Sub

    Public Sub ChargerTexte(ByVal strTexte As String)

        Dim ctl As Control
        Dim posEspace As Integer
        Dim strReste As String
        Dim strSouschaine As String
        Dim intChamp As Integer = 1

        strTexteATaper = strTexte
        strReste = strTexte
        ' Only RichTextBox controls are emptied, so the reference lines keep their old text until
        ' they are overwritten below.
        For Each ctl In Me.pnlFrappe.Controls
            If TypeOf ctl Is System.Windows.Forms.RichTextBox Then
                ctl.Text = ""
            End If
        Next
        ' Only lblTexte1 to lblTexte7 exist, so at most seven lines are filled.
        Do Until strReste = "" Or intChamp > 7
            ' For a long text, the first 75 characters are taken and cut after their last space;
            ' if the last space is at position 70, the line holds characters 1 to 70 with the
            ' trailing space, and the rest starts at 71. Without any space, the cut falls at
            ' exactly 75.
            If Len(strReste) > 75 Then
                strSouschaine = Mid(strReste, 1, 75)
                posEspace = InStrRev(strSouschaine, " ")
                If posEspace <> 0 Then
                    strSouschaine = Mid(strSouschaine, 1, posEspace)
                End If
                ' Reference lines are found by name, so they must be named lblTexte1 to lblTexte7
                ' and sit directly in pnlFrappe.
                Me.pnlFrappe.Controls("lblTexte" & intChamp).Text = strSouschaine
                strReste = Mid(strReste, Len(strSouschaine) + 1)
            Else
                Me.pnlFrappe.Controls("lblTexte" & intChamp).Text = strReste
                strReste = ""
            End If
            intChamp += 1
        Loop
        ' A new text starts with no record, because speeds on different texts are not compared.
        dblRecord = 0
        lblRecord.Text = ""
        ' The loop leaves intChamp one past the last filled line; a text split into 70, 75 and 15
        ' characters ends with intChamp 4, giving 3.
        intDernierChamp = intChamp - 1
    End Sub

    Private Sub btnModifierTexte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifierTexte.Click
        AjoutTexte.ShowDialog()
    End Sub

    Private Sub RichTextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        ' This handler is attached to RichTextBox1 only, so Ctrl key combinations are swallowed in
        ' the first box alone.
        If e.Control Then e.Handled = True
    End Sub

    Private Sub RichTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox1.KeyPress, RichTextBox2.KeyPress, RichTextBox3.KeyPress, RichTextBox4.KeyPress, RichTextBox5.KeyPress, RichTextBox6.KeyPress, RichTextBox7.KeyPress
        ' While the typed text is wrong, only Backspace goes through, to erase the error.
        If PeriodeErreur And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    Private Sub RichTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.LostFocus, RichTextBox2.LostFocus, RichTextBox3.LostFocus, RichTextBox4.LostFocus, RichTextBox5.LostFocus, RichTextBox6.LostFocus, RichTextBox7.LostFocus, lblTexte1.LostFocus, lblTexte2.LostFocus, lblTexte3.LostFocus, lblTexte4.LostFocus, lblTexte5.LostFocus, lblTexte6.LostFocus, lblTexte7.LostFocus
        ' Whenever a typing box or a reference line loses focus, focus returns to the box of the
        ' current line, keeping the caret where typing is expected.
        zonesFrappe(intChampEnCours - 1).Focus()
    End Sub

    Private Sub Frappe(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged, RichTextBox2.TextChanged, RichTextBox3.TextChanged, RichTextBox4.TextChanged, RichTextBox5.TextChanged, RichTextBox6.TextChanged, RichTextBox7.TextChanged

        ' The sender is matched to its reference line by identity; sender is Object, so the
        ' selection members below are reached by late binding.
        Dim labelAssocie As System.Windows.Forms.RichTextBox = Nothing
        Dim dblVitesse As Double

        If sender Is RichTextBox1 Then
            labelAssocie = lblTexte1
        ElseIf sender Is RichTextBox2 Then
            labelAssocie = lblTexte2
        ElseIf sender Is RichTextBox3 Then
            labelAssocie = lblTexte3
        ElseIf sender Is RichTextBox4 Then
            labelAssocie = lblTexte4
        ElseIf sender Is RichTextBox5 Then
            labelAssocie = lblTexte5
        ElseIf sender Is RichTextBox6 Then
            labelAssocie = lblTexte6
        ElseIf sender Is RichTextBox7 Then
            labelAssocie = lblTexte7
        End If

        If Len(RichTextBox1.Text) = 1 Then
            dblHeureDebut = Now.TimeOfDay.TotalMilliseconds
            tmrVitesse.Enabled = True
        End If

        ' Prefix test: typing "Not" against "Notre " compares with Mid(…, 1, 3) = "Not" and counts
        ' as correct.
        If sender.text = Mid(labelAssocie.Text, 1, Len(sender.text)) Then
            PeriodeErreur = False
            ' The whole box is repainted black so that a character marked red earlier loses its
            ' colour once Backspace has removed the error; the caret is then put back at the end.
            sender.SelectionStart = 0
            sender.SelectionLength = Len(sender.text)
            sender.SelectionColor = System.Drawing.Color.Black
            sender.SelectionStart = Len(sender.text)
            If sender.text = labelAssocie.Text Then
                ' Last filled line completed: the exercise is over.
                If intChampEnCours = intDernierChamp Then
                    dblVitesse = CalculMPM()
                    lblVitesse.Text = FormatNumber(dblVitesse, 2) & " MPM"
                    ' True keeps the final speed in lblVitesse while the boxes are cleared and the
                    ' timer stops.
                    EffacerFrappe(True)
                    If dblVitesse > dblRecord Then
                        lblRecord.Text = FormatNumber(dblVitesse, 2) & " MPM"
                        dblRecord = dblVitesse
                        MessageBox.Show("Félicitations, vous venez de battre votre record !", "Zone Libre - Free Zone", System.Windows.Forms.MessageBoxButtons.OK)
                    End If

                    intChampEnCours = 1
                Else
                    ' The next box is unlocked before the finished one is locked, and focus moves
                    ' to it.
                    intChampEnCours += 1
                    zonesFrappe(intChampEnCours - 1).ReadOnly = False
                    zonesFrappe(intChampEnCours - 1).Focus()
                    zonesFrappe(intChampEnCours - 2).ReadOnly = True
                End If
            End If
        Else
            PeriodeErreur = True
            ' Because KeyPress blocks everything but Backspace once an error exists, the wrong
            ' character is normally the last one, so only that character is coloured red.
            sender.selectionstart = Len(sender.text) - 1
            sender.selectionlength = 1
            sender.selectioncolor = System.Drawing.Color.Red
            sender.selectionstart = Len(sender.text)
            If chkSon.Checked Then Beep()
        End If
    End Sub

    Public Sub EffacerFrappe(ByVal blnFin As Boolean)
        ' Only the boxes of the filled lines are cleared and locked; the first box is then
        ' reopened for a new attempt.
        For i As Integer = 0 To intDernierChamp - 1
            zonesFrappe(i).Text = ""
            zonesFrappe(i).ReadOnly = True
        Next
        If Not blnFin Then lblVitesse.Text = ""
        tmrVitesse.Enabled = False
        intChampEnCours = 1
        zonesFrappe(0).ReadOnly = False
        zonesFrappe(0).Focus()
    End Sub

    ''' <summary>
    ''' Finished lines hold their full reference text, so summing the lengths of boxes 1 to
    ''' intChampEnCours counts every character typed so far, spaces included.
    ''' </summary>
    Public Function intCaracteresFrappes() As Integer
        Dim intLettres As Integer
        For i As Integer = 0 To intChampEnCours - 1
            intLettres += Len(zonesFrappe(i).Text)
        Next
        intCaracteresFrappes = intLettres
    End Function

    Public Function CalculMPM() As Double
        Dim dblFin As Double = Now.TimeOfDay.TotalMilliseconds
        Dim dblCaracteresParMinute As Double

        dblEcoule = dblFin - dblHeureDebut
        ' With 300 characters in 60000 ms, elapsed minutes are 1, giving 300 characters per
        ' minute; dividing by 6 counts six characters as one word, giving 50 MPM.
        dblCaracteresParMinute = intCaracteresFrappes() / (dblEcoule / 1000 / 60) '1000 pour ms. 60 pour minute
        CalculMPM = dblCaracteresParMinute / 6
    End Function

    Private Sub tmrVitesse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrVitesse.Tick
        ' The running display is rounded to whole words, while the final result in Frappe shows
        ' two decimals.
        lblVitesse.Text = FormatNumber(CalculMPM(), 0) & " MPM"
    End Sub

    Public Sub EnregistrerTexte()
        Dim strRacine As String = ""
        Try
            ' The per-user application data folder, checked second, wins over Program Files when
            ' both exist.
            If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles) Then
                strRacine = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
            End If
            If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData) Then
                strRacine = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
            End If
            If Not System.IO.Directory.Exists(strRacine & "\ZoneLibre") Then System.IO.Directory.CreateDirectory(strRacine & "\ZoneLibre")
            ' record.txt holds two lines: the text, then the record written with CStr, so its
            ' format follows the current culture.
            Dim monStream As New System.IO.StreamWriter(strRacine & "\ZoneLibre\record.txt")
            monStream.WriteLine(strTexteATaper)
            monStream.WriteLine(CStr(dblRecord))
            monStream.Close()
        Catch ex As Exception

            ' If anything in the first attempt throws, such as creating the folder, the file is
            ' written next to the executable instead.
            Try
                Dim monStream As New System.IO.StreamWriter(Application.StartupPath & "\record.txt")
                monStream.WriteLine(strTexteATaper)
                monStream.WriteLine(CStr(dblRecord))
                monStream.Close()
            Catch err As Exception
                MessageBox.Show(err.Message, "Erreur d'enregistrement", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End Try

    End Sub

    Public Sub LireTexte()
        Dim strRacine As String = ""
        ' The search order matches EnregistrerTexte: a ZoneLibre folder under application data
        ' takes precedence over one under Program Files.
        If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\ZoneLibre") Then strRacine = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\ZoneLibre") Then strRacine = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        If System.IO.File.Exists(strRacine & "\ZoneLibre\record.txt") Then
            Dim monStream As New System.IO.StreamReader(strRacine & "\ZoneLibre\record.txt")
            strTexteATaper = monStream.ReadLine()
            ' ChargerTexte resets dblRecord to 0, so the record must be read after this call and
            ' not before it.
            ChargerTexte(strTexteATaper)
            ' The second line is turned into a Double by implicit conversion, which throws if the
            ' line is missing or not a number.
            dblRecord = monStream.ReadLine()
            lblRecord.Text = FormatNumber(dblRecord, 2) & " MPM"
            monStream.Close()
        ElseIf System.IO.File.Exists(Application.StartupPath & "\record.txt") Then
            Dim monStream As New System.IO.StreamReader(Application.StartupPath & "\record.txt")
            strTexteATaper = monStream.ReadLine()
            ChargerTexte(strTexteATaper)
            dblRecord = monStream.ReadLine()
            lblRecord.Text = FormatNumber(dblRecord, 2) & " MPM"
            monStream.Close()
        Else
            ' Used when no record.txt is found in either place; the record stays at 0.
            strTexteATaper = "Notre connaissance du monde est immensément plus vaste qu'il y a quelques siècles, mais nous ne savons guère mieux répondre à la question : pourquoi y a-t-il quelque chose plutôt que rien ? Il apparaît pourtant une différence majeure : désormais la question est posée au physicien, et non plus au théologien et au philosophe. La réponse éventuelle peut ainsi être critiquée sur des bases rationnelles, et elle ne demande pas à être acceptée éternellement par un acte de foi."
            ChargerTexte(strTexteATaper)
        End If
    End Sub

    Private Sub btnSupprRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprRec.Click
        ' The record is reset only when one is being shown.
        If lblRecord.Text <> "" Then
            lblRecord.Text = ""
            dblRecord = 0
        End If
    End Sub

End Class
