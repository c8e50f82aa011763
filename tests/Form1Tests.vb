''' <summary>
''' Tests for the ZDLike typing window, driven through the default instances of Form1 and
''' AjoutTexte. Every test passes a lambda to Lancer, which points XDG_CONFIG_HOME at a random temp
''' path, shows Form1 on a fresh STA thread, runs the lambda there and rethrows any failure on the
''' test thread. Taper, Refusee and PendantModal stand in for the user. Taper types, Refusee sends a
''' key press and reads back whether it was refused, and PendantModal arms a timer before a call
''' that blocks on a modal dialog. The tests read and set the form's public fields and labels
''' directly to check typing errors, line changes, speed, record and saved state.
''' </summary>
Public Class Form1Tests

    ' Each test gets a thread of its own, and so new default instances of Form1 and AjoutTexte,
    ' and a new folder for record.txt. The main window is shown, so that Form1_Load runs.
    Private Sub Lancer(ByVal test As Action(Of ZDLike.Form1))
        ' The worker thread writes this through its closure, and it is read only after Join has
        ' returned.
        Dim erreur As Exception = Nothing
        ' The variable is process-wide and must be set before the thread starts so that Form1_Load
        ' reads the new path. GetRandomFileName only builds a name and creates no folder.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()))
        Dim fil As New System.Threading.Thread(
            Sub()
                Try
                    ' Show rather than ShowDialog, so the call returns once Load has run and the
                    ' test continues on this thread.
                    ZDLike.My.MyProject.Forms.Form1.Show()
                    test(ZDLike.My.MyProject.Forms.Form1)
                    ' Assigning Nothing releases the default instance, so the next access builds a
                    ' new one. It is skipped when the test throws.
                    ZDLike.My.MyProject.Forms.Form1 = Nothing
                Catch ex As Exception
                    ' A failed assertion inside the lambda lands here too, since xUnit asserts
                    ' throw exceptions.
                    erreur = ex
                End Try
            End Sub)
        ' A background thread cannot keep the process alive if Join times out.
        fil.IsBackground = True
        ' WinForms windows and the RichTextBox need a single-threaded apartment.
        fil.SetApartmentState(System.Threading.ApartmentState.STA)
        fil.Start()
        ' A modal window left open would otherwise stop the run.
        Assert.True(fil.Join(60000), "bloqué sur une fenêtre modale")
        ' The worker's exception is wrapped with ToString so that its original stack trace stays
        ' in the message.
        If erreur IsNot Nothing Then Throw New Exception(erreur.ToString())
    End Sub

    ' Typing: one character at a time, as the keyboard adds them to the box.
    Private Sub Taper(ByVal zone As RichTextBox, ByVal texte As String)
        For Each c As Char In texte
            ' Each concatenation assigns Text, so the form sees one text change per character
            ' instead of one for the whole string.
            zone.Text &= c
        Next
    End Sub

    ' A key sent through the box's KeyPress event; True when it is refused.
    Private Function Refusee(ByVal zone As RichTextBox, ByVal touche As Char) As Boolean
        Dim e As New KeyPressEventArgs(touche)
        ' OnKeyPress is protected on Control. Invoking it by reflection runs the box's KeyPress
        ' handlers with this e, and Handled shows what they decided.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(zone, New Object() {e})
        Return e.Handled
    End Function

    ' Runs the action from the message loop of the modal window that the next call opens.
    Private Function PendantModal(ByVal action As Action, Optional ByVal repeter As Boolean = False) As Timer
        ' The WinForms Timer ticks on the message loop of this thread, which a modal dialog keeps
        ' pumping while the caller is blocked.
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick, Sub()
                                       ' The timer is disabled before the action, so a one-shot
                                       ' action runs only once even if it opens a loop of its own.
                                       ' With repeter it fires every 100 ms until stopped.
                                       minuterie.Enabled = repeter
                                       action()
                                   End Sub
        minuterie.Start()
        Return minuterie
    End Function

    <Fact>
    Public Sub Demarrage_TexteParDefautSurSeptLignes()
        Lancer(Sub(f)
                   Dim lignes = {f.lblTexte1, f.lblTexte2, f.lblTexte3, f.lblTexte4, f.lblTexte5, f.lblTexte6, f.lblTexte7}.Select(Function(l) l.Text).ToList()
                   Assert.Equal(7, f.intDernierChamp)
                   Assert.StartsWith("Notre connaissance", f.strTexteATaper)
                   Assert.Equal(f.strTexteATaper, String.Concat(lignes))
                   ' None of the seven labels is left empty, so the default text fills all of
                   ' them.
                   Assert.DoesNotContain("", lignes)
                   ' A line ends at the last space within 75 characters, and keeps it.
                   Assert.Equal("Notre connaissance du monde est immensément plus vaste qu'il y a quelques ", lignes(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Frappe_ErreurEnRougeVitesseEtLigneSuivante()
        Lancer(Sub(f)
                   Taper(f.RichTextBox1, "Notre con")
                   Assert.False(f.PeriodeErreur)
                   Dim limite = Now.AddSeconds(5)
                   ' Pumps messages for up to five seconds until the speed label gets a value.
                   Do While f.lblVitesse.Text = "" And Now < limite
                       Application.DoEvents()
                   Loop
                   Assert.EndsWith(" MPM", f.lblVitesse.Text)

                   ' "x" is typed where "n" is expected, the tenth character.
                   Taper(f.RichTextBox1, "x")
                   Assert.True(f.PeriodeErreur)
                   ' Only the x is red: the second colour of the box's RTF.
                   Assert.Contains("\colortbl \red0\green0\blue0;\red255\green0\blue0;", f.RichTextBox1.Rtf)
                   ' \cf1 switches to colour 1, red, just before the x, and the correct prefix
                   ' keeps the default colour.
                   Assert.Contains("Notre con\cf1 x", f.RichTextBox1.Rtf)
                   ' While an error is shown, an ordinary key is refused but Backspace is let
                   ' through.
                   Assert.True(Refusee(f.RichTextBox1, "n"c))
                   Assert.False(Refusee(f.RichTextBox1, ControlChars.Back))
                   ' Putting back the correct prefix clears the error state.
                   f.RichTextBox1.Text = "Notre con"
                   Assert.False(f.PeriodeErreur)
                   Assert.False(Refusee(f.RichTextBox1, "n"c))

                   Taper(f.RichTextBox1, Mid(f.lblTexte1.Text, 10))
                   Assert.Equal(2, f.intChampEnCours)
                   Assert.True(f.RichTextBox1.ReadOnly)
                   Assert.False(f.RichTextBox2.ReadOnly)
                   ' Every line up to the current one counts.
                   Taper(f.RichTextBox2, "siè")
                   Assert.Equal(Len(f.lblTexte1.Text) + 3, f.intCaracteresFrappes())
               End Sub)
    End Sub

    <Fact>
    Public Sub Fin_VitesseFinaleEtRecord()
        Lancer(Sub(f)
                   Dim felicitations As Integer
                   Dim fermeture = PendantModal(Sub()
                                                    ' ToList takes a copy because Close removes forms
                                                    ' from OpenForms during the loop.
                                                    For Each boite In Application.OpenForms.Cast(Of Form)().Where(Function(b) b.Modal).ToList()
                                                        If boite.Text = "Zone Libre - Free Zone" Then felicitations += 1
                                                        boite.Close()
                                                    Next
                                                End Sub, True)
                   Dim modeles = {f.lblTexte1, f.lblTexte2, f.lblTexte3, f.lblTexte4, f.lblTexte5, f.lblTexte6, f.lblTexte7}
                   For i = 0 To 6
                       Taper(f.zonesFrappe(i), modeles(i).Text)
                   Next
                   Assert.EndsWith(" MPM", f.lblVitesse.Text)
                   Assert.All(f.zonesFrappe, Sub(z) Assert.Equal("", z.Text))
                   Assert.Equal(1, f.intChampEnCours)
                   Assert.False(f.RichTextBox1.ReadOnly)
                   Assert.Equal(f.lblVitesse.Text, f.lblRecord.Text)
                   Assert.True(f.dblRecord > 0)
                   ' Exactly one congratulation box appears, the one shown for the new record.
                   Assert.Equal(1, felicitations)

                   ' A slower run leaves the record.
                   f.dblRecord = Double.MaxValue
                   f.lblRecord.Text = "record"
                   For i = 0 To 6
                       Taper(f.zonesFrappe(i), modeles(i).Text)
                   Next
                   ' Stops the repeating timer so it no longer ticks while the rest of this test
                   ' runs.
                   fermeture.Stop()
                   Assert.Equal(Double.MaxValue, f.dblRecord)
                   Assert.Equal("record", f.lblRecord.Text)
                   ' A slower run opens no new congratulation box.
                   Assert.Equal(1, felicitations)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangerTexte_ParLaBoiteDeDialogue()
        Lancer(Sub(f)
                   Dim texteDialogue As String = Nothing
                   Dim curseur As Integer
                   Taper(f.RichTextBox1, f.lblTexte1.Text)
                   f.dblRecord = 30
                   f.lblRecord.Text = "30.00 MPM"
                   PendantModal(Sub()
                                    ' Typing in the middle of the text leaves the caret there.
                                    ZDLike.My.MyProject.Forms.AjoutTexte.txtTexte.Text = "Un neuf"
                                    ZDLike.My.MyProject.Forms.AjoutTexte.txtTexte.SelectionStart = 2
                                    ZDLike.My.MyProject.Forms.AjoutTexte.txtTexte.SelectedText = " texte"
                                    curseur = ZDLike.My.MyProject.Forms.AjoutTexte.txtTexte.SelectionStart
                                    ZDLike.My.MyProject.Forms.AjoutTexte.txtTexte.Text = "Un texte" & vbCrLf & "neuf"
                                    texteDialogue = ZDLike.My.MyProject.Forms.AjoutTexte.txtTexte.Text
                                    ZDLike.My.MyProject.Forms.AjoutTexte.btnCharger.PerformClick()
                                End Sub)
                   ' PerformClick blocks until the dialog closes, which is why the timer was armed
                   ' first.
                   f.btnModifierTexte.PerformClick()
                   ' Caret 2 plus the six characters of " texte" gives 8.
                   Assert.Equal(8, curseur)
                   ' Reading the text back shows that the dialog's box had already dropped the
                   ' line break.
                   Assert.Equal("Un texteneuf", texteDialogue)
                   Assert.Equal("Un texteneuf", f.lblTexte1.Text)
                   ' A text this short fits on a single line.
                   Assert.Equal(1, f.intDernierChamp)
                   Assert.Equal(0.0, f.dblRecord)
                   Assert.Equal("", f.lblRecord.Text)
                   ' The run starts again on line 1.
                   Assert.Equal(1, f.intChampEnCours)
                   Assert.False(f.RichTextBox1.ReadOnly)

                   ' An empty text only closes the dialog.
                   PendantModal(Sub()
                                    ZDLike.My.MyProject.Forms.AjoutTexte.txtTexte.Text = ""
                                    ZDLike.My.MyProject.Forms.AjoutTexte.btnCharger.PerformClick()
                                End Sub)
                   f.btnModifierTexte.PerformClick()
                   Assert.Equal("Un texteneuf", f.lblTexte1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EffacerRecord_VideLeRecord()
        Lancer(Sub(f)
                   f.dblRecord = 12
                   f.lblRecord.Text = "12.00 MPM"
                   f.btnSupprRec.PerformClick()
                   Assert.Equal("", f.lblRecord.Text)
                   Assert.Equal(0.0, f.dblRecord)
               End Sub)
    End Sub

    <Fact>
    Public Sub Fermeture_EnregistreTexteEtRecordRelusAuDemarrage()
        Lancer(Sub(f)
                   f.ChargerTexte("Un texte à garder")
                   f.dblRecord = 42.5
                   ' Closing saves the text and record, and the next default instance reads them
                   ' from the same XDG_CONFIG_HOME.
                   f.Close()
                   Dim suivante = ZDLike.My.MyProject.Forms.Form1
                   Assert.NotSame(f, suivante)
                   suivante.Show()
                   Assert.Equal("Un texte à garder", suivante.lblTexte1.Text)
                   Assert.Equal(42.5, suivante.dblRecord)
                   ' FormatNumber follows the current culture, so the expected label uses it as
                   ' well.
                   Assert.Equal(FormatNumber(42.5, 2) & " MPM", suivante.lblRecord.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChargerTexte_MotLongEtTexteDePlusDeSeptLignes()
        Lancer(Sub(f)
                   f.ChargerTexte(New String("a"c, 80) & " fin")
                   Assert.Equal(New String("a"c, 75), f.lblTexte1.Text)
                   Assert.Equal("aaaaa fin", f.lblTexte2.Text)
                   Assert.Equal(2, f.intDernierChamp)

                   Dim dix = "abcdefghi "
                   ' The text is 49 × 10 + 9 = 499 characters. A 75-character window ends its last
                   ' space at character 70, so each line holds seven groups, and seven lines take
                   ' only 490 characters.
                   f.ChargerTexte(String.Concat(Enumerable.Repeat(dix, 49)) & "abcdefghi")
                   Assert.Equal(7, f.intDernierChamp)
                   Assert.Equal(String.Concat(Enumerable.Repeat(dix, 7)), f.lblTexte7.Text)
               End Sub)
    End Sub

End Class
