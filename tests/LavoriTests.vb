' One test for each job, driving the program's own forms as a child would.
Public Class LavoriTests
    ''' <summary>
    ''' Short alias for the program's default form instances, which Reimposta replaces before each
    ''' test.
    ''' </summary>
    Private ReadOnly Property Forms As Global.Corso_Incantesimi.My.MyProject.MyForms
        Get
            Return Global.Corso_Incantesimi.My.MyProject.Forms
        End Get
    End Property

    Private Function Pronto1(prova As FrmAddizioniDisegnate) As Boolean
        ' Used as the sign that the trial is waiting for spheres on a new sum.
        Return prova.BtnBacchetta.Visible AndAlso prova.BtnBacchetta.Enabled
    End Function

    ' Adds the second addend's spheres with the wand, then types the answer.
    Private Sub RispondiProva1(prova As FrmAddizioniDisegnate, giusta As Boolean)
        ' Example: for "3 + 4 = " the wand is pressed 4 times, then 7 is typed, or 8 when giusta
        ' is False.
        Attendi(Function() Pronto1(prova))
        Dim n = Addendi(prova.Label1.Text)
        For i = 1 To n(1)
            prova.BtnBacchetta.PerformClick()
        Next
        Rispondi(prova.BoxRisultato, n(0) + n(1) + If(giusta, 0, 1))
    End Sub

    ' Waits for a trial's completion screen, checks that the back button kept its designed
    ' height, and goes back to the classroom with it.
    Private Sub TornaInAulaDallaProvaSuperata(superata As Label, aula As Button, altezza As Integer)
        ' The completion screen can take a while to appear, hence the 20 s limit. The short pump
        ' lets pending layout finish before the height is measured.
        Attendi(Function() superata.Visible AndAlso aula.Enabled, 20000)
        Pompa(100)
        Assert.Equal(altezza, aula.Height)
        aula.PerformClick()
        Assert.True(Forms.FrmIntro.Visible)
    End Sub

    <Fact>
    Sub MenuAulaCambiaAiutoLetturaESuoni()
        ' Each item flips a flag in Module1 and relabels itself. Switching reading help on also
        ' shows one message box, which the timer in SuUi closes and counts.
        SuUi(Sub()
                 Dim aula = Forms.FrmIntro
                 Apri(aula, Function() aula.Visible)
                 aula.AIUTOLETTURAToolStripMenuItem.PerformClick()
                 Assert.True(Module1.aiutolettura)
                 Assert.Equal("DISATTIVA AIUTO LETTURA", aula.AIUTOLETTURAToolStripMenuItem.Text)
                 Assert.Equal(1, MessaggiChiusi)
                 aula.AIUTOLETTURAToolStripMenuItem.PerformClick()
                 Assert.False(Module1.aiutolettura)
                 Assert.Equal("ATTIVA AIUTO LETTURA", aula.AIUTOLETTURAToolStripMenuItem.Text)
                 ' Sounds are on after Reimposta, so the first click turns them off and the label
                 ' then offers to turn them on.
                 aula.DISATTIVASUONIToolStripMenuItem.PerformClick()
                 Assert.False(Module1.suoni)
                 Assert.Equal("ATTIVA SUONI", aula.DISATTIVASUONIToolStripMenuItem.Text)
                 aula.DISATTIVASUONIToolStripMenuItem.PerformClick()
                 Assert.True(Module1.suoni)
                 Assert.Equal("DISATTIVA SUONI", aula.DISATTIVASUONIToolStripMenuItem.Text)
             End Sub)
    End Sub

    <Fact>
    Sub SceltaProvaELivelloApreLaProva()
        SuUi(Sub()
                 Dim aula = Forms.FrmIntro
                 Apri(aula, Function() aula.Visible)
                 ' The arrays are aligned by index: button i opens trial i + 1, whose reading-help
                 ' and back items sit at the same index.
                 Dim pulsanti = {aula.Button1, aula.Button2, aula.Button3, aula.Button4}
                 Dim prove As Form() = {Forms.FrmAddizioniDisegnate, Forms.FrmProva2, Forms.FrmProva3, Forms.FrmProva4}
                 Dim aiuti = {Forms.FrmAddizioniDisegnate.AIUTOLETTURAToolStripMenuItem, Forms.FrmProva2.AIUTOLETTURAToolStripMenuItem,
                     Forms.FrmProva3.AIUTOLETTURAToolStripMenuItem, Forms.FrmProva4.AIUTOLETTURAToolStripMenuItem}
                 Dim ritorni = {Forms.FrmAddizioniDisegnate.TORNAINAULAToolStripMenuItem, Forms.FrmProva2.TORNAINAULAToolStripMenuItem,
                     Forms.FrmProva3.TORNAINAULAToolStripMenuItem, Forms.FrmProva4.TORNAINAULAToolStripMenuItem}
                 ' The second round, after reading help was switched in the classroom, shows each
                 ' trial again with the matching menu label.
                 For Each etichetta In {"ATTIVA AIUTO LETTURA", "DISATTIVA AIUTO LETTURA"}
                     For i = 0 To 3
                         aula.Show()
                         ' Alternates levels, 1, 2, 1, 2, so each round uses both buttons of the
                         ' level dialog.
                         Dim livello = 1 + i Mod 2
                         ScegliLivello(pulsanti(i), livello)
                         Assert.True(prove(i).Visible)
                         Assert.False(aula.Visible)
                         Assert.Equal(livello, Module1.livello)
                         ' Module1.prova holds the 1-based number of the trial that was opened.
                         Assert.Equal(i + 1, Module1.prova)
                         ' Searches nested controls too, because the label's container is not
                         ' assumed.
                         Dim info = prove(i).Controls.Find("LblInfo", True)(0)
                         ' The text is expected to begin with "PER " once the form's Load has
                         ' written its instructions.
                         Attendi(Function() info.Text.StartsWith("PER "))
                         Assert.Equal(etichetta, aiuti(i).Text)
                         ritorni(i).PerformClick()
                     Next
                     ' Toggles reading help after each round. After the first round this turns it
                     ' on for the second; after the second it only turns it off again.
                     aula.AIUTOLETTURAToolStripMenuItem.PerformClick()
                 Next
             End Sub)
    End Sub

    <Fact>
    Sub Prova1BacchettaERisposte()
        SuUi(Sub()
                 Dim prova = Forms.FrmAddizioniDisegnate
                 Apri(prova, Function() prova.LblInfo.Text.StartsWith("PER LANCIARE"))
                 prova.BtnVia.PerformClick()
                 Attendi(Function() Pronto1(prova))
                 ' The sum is drawn in white inside the label's border.
                 Dim etichetta = prova.Label1
                 Using disegno As New Bitmap(etichetta.Width, etichetta.Height)
                     etichetta.DrawToBitmap(disegno, New Rectangle(Point.Empty, etichetta.Size))
                     Dim bianchi = 0
                     ' Skips a 3-pixel margin on each side so the border is not counted. More than
                     ' 100 white pixels inside means the digits were drawn.
                     For x = 3 To etichetta.Width - 4
                         For y = 3 To etichetta.Height - 4
                             If disegno.GetPixel(x, y).ToArgb() = Color.White.ToArgb() Then bianchi += 1
                         Next
                     Next
                     Assert.True(bianchi > 100, "pixel bianchi " & bianchi)
                 End Using
                 ' A sum with a zero second addend opens the box at once; answer it and go on.
                 While Addendi(prova.Label1.Text)(1) = 0
                     RispondiProva1(prova, True)
                     ' Waiting for the wand to turn off and then on again marks the move from one
                     ' sum to the next.
                     Attendi(Function() Not prova.BtnBacchetta.Enabled)
                     Attendi(Function() Pronto1(prova))
                 End While
                 Dim punti = prova.LblPunti.Text
                 Dim n = Addendi(prova.Label1.Text)
                 ' Example: for "4 + 3" the first two presses keep the box hidden and the third
                 ' shows it. A fourth hides it again, and BtnCancella is expected to show it once
                 ' more.
                 For i = 1 To n(1) - 1
                     prova.BtnBacchetta.PerformClick()
                     Assert.False(prova.BoxRisultato.Visible)
                 Next
                 prova.BtnBacchetta.PerformClick()
                 Assert.True(prova.BoxRisultato.Visible)
                 prova.BtnBacchetta.PerformClick()
                 Assert.False(prova.BoxRisultato.Visible)
                 prova.BtnCancella.PerformClick()
                 Assert.True(prova.BoxRisultato.Visible)
                 Rispondi(prova.BoxRisultato, n(0) + n(1))
                 ' Before any point, LblPunti may not start with "PUNTI: ", and the count then
                 ' starts from 0. For example, "PUNTI: 4" must become "PUNTI: 5".
                 Dim atteso = "PUNTI: " & (If(punti.StartsWith("PUNTI: "), CInt(punti.Substring(7)), 0) + 1)
                 Assert.Equal(atteso, prova.LblPunti.Text)
                 ' A wrong answer, one more than the sum, must leave the score unchanged once the
                 ' next sum is ready.
                 RispondiProva1(prova, False)
                 Attendi(Function() Pronto1(prova))
                 Assert.Equal(atteso, prova.LblPunti.Text)
             End Sub)
    End Sub

    <Fact>
    Sub Prova2LibroSulloScaffaleEAiutoTieneLaSomma()
        SuUi(Sub()
                 Dim prova = Forms.FrmProva2
                 Apri(prova, Function() prova.LblInfo.Text.StartsWith("PER SUPERARE"))
                 prova.BtnVia.PerformClick()
                 Attendi(Function() prova.BoxRisultato.Enabled)
                 Dim n = Addendi(prova.LblAddizione.Text)
                 ' Before the first right answer the first book is not on the shelf. Afterwards it
                 ' must sit in PanelScaffale, while the second book stays off it.
                 Assert.NotSame(prova.PanelScaffale, prova.Libro1.Parent)
                 Rispondi(prova.BoxRisultato, n(0) + n(1))
                 Attendi(Function() prova.BoxRisultato.Enabled)
                 Assert.Same(prova.PanelScaffale, prova.Libro1.Parent)
                 Assert.True(prova.Libro1.Visible)
                 Assert.NotSame(prova.PanelScaffale, prova.Libro2.Parent)
                 Dim somma = prova.LblAddizione.Text
                 ' Holding BtnVia down shows the help picture. After release, a click and 200 ms
                 ' of messages, the picture must be hidden and the same sum still shown.
                 Premi(prova.BtnVia, True)
                 Assert.True(prova.PicAiuto.Visible)
                 Premi(prova.BtnVia, False)
                 prova.BtnVia.PerformClick()
                 Pompa(200)
                 Assert.False(prova.PicAiuto.Visible)
                 Assert.Equal(somma, prova.LblAddizione.Text)
                 ' The completion screen keeps the back button at its designed height.
                 Dim altezza = prova.BtnAulaPozioni.Height
                 ' One right answer was already given, so nine more make ten and complete the
                 ' trial.
                 For i = 2 To 10
                     Attendi(Function() prova.BoxRisultato.Enabled)
                     n = Addendi(prova.LblAddizione.Text)
                     Rispondi(prova.BoxRisultato, n(0) + n(1))
                 Next
                 TornaInAulaDallaProvaSuperata(prova.LblProvaSuperata, prova.BtnAulaPozioni, altezza)
             End Sub)
    End Sub

    <Fact>
    Sub Prova3MaghettaAvanzaSoloConRispostaGiusta()
        SuUi(Sub()
                 Dim prova = Forms.FrmProva3
                 Apri(prova, Function() prova.LblInfo.Text.StartsWith("PER SUPERARE"))
                 prova.BtnVia.PerformClick()
                 Attendi(Function() prova.BoxRisultato.Enabled)
                 ' Each right answer is expected to move the witch one tenth of the track.
                 ' Example: panel 900, witch 100 and scroll 100 give a 700-pixel track and a
                 ' 70-pixel step. CInt rounds a half to the even number, so 70.5 becomes 70.
                 Dim pista = prova.PanelMaghetta.Width - prova.PicMaghetta.Width - prova.PicPergamena.Width
                 Dim arrivo = prova.PicMaghetta.Left + CInt(pista / 10)
                 Dim n = Addendi(prova.LblAddizione.Text)
                 Rispondi(prova.BoxRisultato, n(0) + n(1))
                 Attendi(Function() prova.BoxRisultato.Enabled)
                 ' The move is animated, so its end is polled within 2 s.
                 Attendi(Function() prova.PicMaghetta.Left = arrivo, 2000)
                 n = Addendi(prova.LblAddizione.Text)
                 ' A wrong answer; after the next sum appears, the witch must still be where the
                 ' first step left her.
                 Rispondi(prova.BoxRisultato, n(0) + n(1) + 1)
                 Attendi(Function() prova.BoxRisultato.Enabled)
                 Assert.Equal(arrivo, prova.PicMaghetta.Left)
             End Sub)
    End Sub

    <Fact>
    Sub Prova4ChiedePrimaIlSecondoAddendoPoiIlPrimo()
        SuUi(Sub()
                 Dim prova = Forms.FrmProva4
                 Apri(prova, Function() prova.LblInfo.Text.StartsWith("PER SUPERARE"))
                 Dim altezza = prova.BtnAulaPozioni.Height
                 prova.BtnVia.PerformClick()
                 For i = 1 To 10
                     Attendi(Function() prova.BoxRisultato.Enabled)
                     ' LblAddizione1 holds the shown addend and LblAddizione2 the result, so the
                     ' missing addend is their difference. With 5 shown and 12 as the result, 7 is
                     ' typed.
                     Dim mostrato = Addendi(prova.LblAddizione1.Text)(0)
                     Dim risultato = Addendi(prova.LblAddizione2.Text)(0)
                     ' Sums 1 to 6 must ask for the second addend, with the plus after the number
                     ' and the box to its right. Sum 7 must ask for the first, with the plus
                     ' before the number and the box to its left. Later sums are not checked.
                     If i <= 6 Then
                         Assert.EndsWith("+", prova.LblAddizione1.Text)
                         Assert.True(prova.BoxRisultato.Left > prova.LblAddizione1.Left)
                     ElseIf i = 7 Then
                         Assert.StartsWith("+", prova.LblAddizione1.Text)
                         Assert.True(prova.BoxRisultato.Left < prova.LblAddizione1.Left)
                     End If
                     Rispondi(prova.BoxRisultato, risultato - mostrato)
                 Next
                 TornaInAulaDallaProvaSuperata(prova.LblProvaSuperata, prova.BtnAulaPozioni, altezza)
             End Sub)
    End Sub

    <Fact>
    Sub SuperareLaProvaLaSegnaELaChiudeInAula()
        SuUi(Sub()
                 ' With three trials already passed this one makes four, which the test expects to
                 ' bring the last-spell text and the final button in the classroom.
                 Module1.provesuperate = 3
                 Dim aula = Forms.FrmIntro
                 Apri(aula, Function() aula.Visible)
                 ScegliLivello(aula.Button1, 1)
                 Dim prova = Forms.FrmAddizioniDisegnate
                 Attendi(Function() prova.LblInfo.Text.StartsWith("PER LANCIARE"))
                 prova.BtnVia.PerformClick()
                 For i = 1 To 10
                     RispondiProva1(prova, True)
                 Next
                 ' The completion screen can take a while to appear, hence the 20 s limit.
                 Attendi(Function() prova.LblProvaSuperata.Visible AndAlso prova.BtnAulaPozioni.Enabled, 20000)
                 Assert.True(Module1.provasuperata1)
                 Assert.Equal(4, Module1.provesuperate)
                 Assert.Contains("ULTIMO INCANTESIMO", prova.LblProvaSuperata.Text)
                 Assert.False(prova.AxWindowsMediaPlayer1.Visible)
                 prova.BtnAulaPozioni.PerformClick()
                 ' Polled, since the classroom is expected to show the final button only after the
                 ' click has been handled.
                 Attendi(Function() aula.Visible AndAlso aula.BtnFinale.Visible)
                 Assert.False(prova.Visible)
                 ' The passed trial's button must be disabled, while the next trial's button stays
                 ' enabled.
                 Assert.False(aula.Button1.Enabled)
                 Assert.True(aula.Button2.Enabled)
             End Sub)
    End Sub

    <Fact>
    Sub FinaleScriveIlNomeSullAttestato()
        SuUi(Sub()
                 Dim finale = Forms.FrmFinale
                 Apri(finale, Function() finale.Visible)
                 finale.TextBox1.Text = "LUCA"
                 ' No new text is typed; Rispondi only presses Enter to submit the name set just
                 ' above.
                 Rispondi(finale.TextBox1, Nothing)
                 Attendi(Function() finale.contenitore.Visible)
                 Pompa(100)
                 Dim pulsante = finale.BtnScaricaLettera
                 ' The button's rectangle is mapped to screen coordinates and back to the form's,
                 ' and must lie wholly inside the form's client area.
                 Assert.True(finale.ClientRectangle.Contains(finale.RectangleToClient(pulsante.RectangleToScreen(pulsante.ClientRectangle))))
                 ' Downloading the certificate: Save in the dialog, then the program's own error
                 ' message, because this machine has no "Microsoft Print to PDF" printer.
                 Dim salva As New Windows.Forms.Timer With {.Interval = 100}
                 ' Finds dialogs titled "Save As" and presses their Save button while BtnScarica's
                 ' click is still waiting.
                 AddHandler salva.Tick, Sub()
                                            For Each dialogo In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "Save As").ToList()
                                                dialogo.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                            Next
                                        End Sub
                 salva.Start()
                 finale.BtnScarica.PerformClick()
                 salva.Dispose()
                 ' The single box counted here is the program's error message, closed by the timer
                 ' in SuUi.
                 Assert.Equal(1, MessaggiChiusi)
                 finale.BtnAttestato.PerformClick()
                 Assert.True(finale.PicAttestato.Visible)
                 Dim attestato = CType(finale.PicAttestato.Image, Bitmap)
                 Dim rossi = 0
                 ' Counts pure red pixels in a fixed region of the certificate, where the name is
                 ' expected to be drawn. The pixel at (100, 100), outside that region, must not be
                 ' red.
                 For x = 575 To 800
                     For y = 370 To 430
                         If attestato.GetPixel(x, y).ToArgb() = Color.Red.ToArgb() Then rossi += 1
                     Next
                 Next
                 Assert.True(rossi > 100)
                 Assert.NotEqual(Color.Red.ToArgb(), attestato.GetPixel(100, 100).ToArgb())
             End Sub)
    End Sub

    <Fact>
    Sub AiutoLetturaParlaDopoIlRitardoENonNelDebounce()
        SuUi(Sub()
                 Dim finale = Forms.FrmFinale
                 Apri(finale, Function() finale.Visible)
                 ' _lastPlay stays DateTime.MinValue until the audio manager plays something, so
                 ' it shows whether a sound has started.
                 Dim am = Privato(Of AudioManager)(finale, "AM")
                 Dim ultimo = Function() Privato(Of DateTime)(am, "_lastPlay")
                 ' With reading help off, hovering for 800 ms must play nothing.
                 Entra(finale.BtnAttestato)
                 Pompa(800)
                 Esci(finale.BtnAttestato)
                 Assert.Equal(DateTime.MinValue, ultimo())
                 Module1.aiutolettura = True
                 Entra(finale.BtnAttestato)
                 ' With help on, nothing may play in the first 300 ms of hovering, but a sound
                 ' must start within the next second.
                 Pompa(300)
                 Assert.Equal(DateTime.MinValue, ultimo())
                 Attendi(Function() ultimo() <> DateTime.MinValue, 1000)
                 ' _provider returns the path of the current sound, which must be the file for
                 ' looking at the certificate.
                 Assert.EndsWith("guarda_attestato.wav", CStr(Privato(Of Func(Of Object))(am, "_provider")()))
                 Dim primo = ultimo()
                 ' Moving straight to another button must not play again within 700 ms, so the
                 ' timestamp stays that of the first sound.
                 Esci(finale.BtnAttestato)
                 Entra(finale.BtnLettera)
                 Pompa(700)
                 Assert.Equal(primo, ultimo())
             End Sub)
    End Sub

    <Fact>
    Sub FinestraNormalePassaAllaProvaMassimizzataSoloLoStato()
        SuUi(Sub()
                 Dim aula = Forms.FrmIntro
                 Apri(aula, Function() aula.Visible)
                 ' A classroom window in normal state with set bounds must hand both its state and
                 ' its bounds to the trial it opens.
                 aula.WindowState = FormWindowState.Normal
                 aula.Bounds = New Rectangle(30, 40, 1100, 780)
                 Pompa(100)
                 ScegliLivello(aula.Button2, 1)
                 Dim prova = Forms.FrmProva2
                 Attendi(Function() prova.LblInfo.Text.StartsWith("PER SUPERARE"))
                 Assert.Equal(FormWindowState.Normal, prova.WindowState)
                 Assert.Equal(New Rectangle(30, 40, 1100, 780), prova.Bounds)
                 prova.TORNAINAULAToolStripMenuItem.PerformClick()
                 ' Xvfb has no window manager to maximize a shown window, so a form not yet shown
                 ' stands for the maximized one.
                 LayoutManager.Salva(New Form With {.WindowState = FormWindowState.Maximized, .Size = New Size(500, 400)})
                 Assert.Equal(FormWindowState.Maximized, LayoutManager.LastState)
                 Assert.Equal(New Size(1100, 780), LayoutManager.LastSize)
                 Forms.FrmProva3.Show()
                 ' The next trial shown must not take the saved normal size, since the saved state
                 ' is now maximized.
                 Assert.NotEqual(New Size(1100, 780), Forms.FrmProva3.Size)
             End Sub)
    End Sub
End Class
