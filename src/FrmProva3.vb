''' <summary>
''' Runs the third trial, a number-line addition game. BtnVia starts it, NuovoOggetto draws an
''' addition, and Enter in BoxRisultato checks the typed sum. A right answer sets rispostagiusta and
''' starts Animate, which repaints PanelButton once per step so that PanelButton_CellPaint draws one
''' more arc each time; PicMaghetta then moves a tenth of the way towards the scroll. A wrong answer
''' only shows a message before the next question. After ten right answers Provasuperata clears the
''' game, counts one more passed trial and plays a video, and the end panel appears when the video
''' ends or fails to play.
''' </summary>
Public Class FrmProva3
    ''' <summary>
    ''' Each control registered with it in RegistraControlli gets a function that picks that
    ''' control's audio file.
    ''' </summary>
    Dim AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Count of right answers; RispostaEsatta ends the trial when it reaches 10, and each right
    ''' answer moves the maghetta one tenth of its path.
    ''' </summary>
    Private punti As Integer = 0
    Dim tipo As Integer
    Private sorteggio As New Random
    Private giocoiniziato As Boolean = False
    ''' <summary>
    ''' True until the first Load has played the intro audio; the LblInfo audio function needs it
    ''' False.
    ''' </summary>
    Private primoingresso As Boolean = True
    ''' <summary>
    ''' Set by the first BtnVia click; from then on the same button works as a
    ''' hold-to-see-the-example help button.
    ''' </summary>
    Private aiuto As Boolean = False
    Private dragOffset As Point
    ''' <summary>
    ''' Set once BtnVia has started the game; the LblInfo audio function needs it.
    ''' </summary>
    Private viagioco As Boolean = False
    Private arraylabeltarget() As Label
    Private arraylabeldrag() As Label
    Private secondoesercizio As Boolean
    Private primonumero As Integer
    Private secondonumero As Integer
    Private risultato As Integer
    ''' <summary>
    ''' Last drawn numbers; NuovoOggetto redraws any number equal to its previous value, so neither
    ''' addend repeats twice in a row. Both start at 0, so 0 can't be the first draw.
    ''' </summary>
    Private controlloprimonumero As Integer
    Private controllosecondonumero As Integer
    ''' <summary>
    ''' Number of arcs the paint handler draws; Animate raises it one by one up to secondonumero.
    ''' </summary>
    Private prova As Integer = 1
    ''' <summary>
    ''' Master switch for PanelButton_CellPaint: nothing is drawn while it is False.
    ''' </summary>
    Private disegna As Boolean = False
    ''' <summary>
    ''' Set by NuovoOggetto once a question exists, so the start arrow has a primonumero to point
    ''' at.
    ''' </summary>
    Private addizione As Boolean = False
    Private rispostagiusta As Boolean = False
    Private rispostaerrata As Boolean = False
    Private disegnofinito = False
    Private percorsototale As Integer
    Private tratto As Integer
    Private passo As Integer
    Private destinazione As Integer
    Private tempo As Integer
    Private fineanimazione As Boolean
    ''' <summary>
    ''' Milliseconds between arcs; RispostaEsatta uses the same value to wait out the whole
    ''' animation.
    ''' </summary>
    Private DelayArchetti = 300
    ''' <summary>
    ''' Blocks a second Enter from checking the same answer until NuovoOggetto clears it.
    ''' </summary>
    Private inviopremuto As Boolean = False
    Private drag As Boolean = False
    Private offset As Point
    Private iniLoc As Point


    Private Sub CentraMediaPlayer()
        AxWindowsMediaPlayer1.Left = (Me.ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (Me.ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    Private Sub FrmProva3_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CentraMediaPlayer()

        ' Tag holds the maghetta's Left as a percentage of the path, set in RispostaEsatta; it is
        ' rescaled to the new width so the maghetta keeps its relative place. E.g. Tag 20 with a
        ' new path of 1000 pixels gives Left = 200.
        If PicMaghetta.Visible AndAlso PicMaghetta.Tag IsNot Nothing Then
            PicMaghetta.Left = CInt(PicMaghetta.Tag * (PanelMaghetta.Width - PicPergamena.Width - PicMaghetta.Width) / 100)
        End If
    End Sub
    ''' <summary>
    ''' Restores the window size and position that LayoutManager.Salva saved before the form was
    ''' hidden. The sound and reading-help menu texts are re-read because the flags are shared with
    ''' other forms.
    ''' </summary>
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Me.WindowState = LayoutManager.LastState
        If suoni Then
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        End If
        If aiutolettura = False Then
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
        ' Size and location only matter for a Normal window, so they are restored only then.
        If LayoutManager.LastState = FormWindowState.Normal Then
            Me.Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = LayoutManager.LastLocation
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each function is stored and run later, so it reads aiutolettura, aiuto, the answer flags and
    ''' provesuperata at that moment, not at registration; Nothing means no file. LblInfo needs
    ''' reading help, a started game and a past first entry; BtnVia switches to aiuto.wav after the
    ''' first click; LblCommento follows whichever answer flag is set.
    ''' </summary>
    Public Sub RegistraControlli()
        ' Etichetta informativa
        AM.Register(LblInfo,
        Function() If(aiutolettura AndAlso (Not primoingresso And viagioco),
                      IO.Path.Combine(Application.StartupPath, "Media", "consegna_prova3.wav"), Nothing),
        False, True)

        'pulsante via
        AM.Register(BtnVia,
        Function() If(aiutolettura,
                      If(Not aiuto, IO.Path.Combine(Application.StartupPath, "Media", "btn_via.wav"),
                      IO.Path.Combine(Application.StartupPath, "Media", "aiuto.wav")), Nothing),
        False, True)

        ' Etichetta LblCommento (due suoni alternativi)
        AM.Register(LblCommento,
        Function() If(aiutolettura AndAlso rispostagiusta = True, IO.Path.Combine(Application.StartupPath, "Media", "ottimo.wav"),
                      If(aiutolettura AndAlso rispostaerrata = True, IO.Path.Combine(Application.StartupPath, "Media", "peccato.wav"), Nothing)),
        False, True)

        AM.Register(BtnAulaPozioni, Function() If(aiutolettura, IO.Path.Combine(Application.StartupPath, "Media", "ritorna_aula.wav"), Nothing), False, True)
        ' The file is chosen by the passed-trial count, 1 to 4; any other count gives Nothing.
        AM.Register(LblProvaSuperata, Function() If(aiutolettura, If(provesuperate = 1, IO.Path.Combine(Application.StartupPath, "Media", "prova_superata1.wav"), If(provesuperate = 2, IO.Path.Combine(Application.StartupPath, "Media", "prova_superata2.wav"), If(provesuperate = 3, IO.Path.Combine(Application.StartupPath, "Media", "prova_superata3.wav"), If(provesuperate = 4, IO.Path.Combine(Application.StartupPath, "Media", "prova_superata4.wav"), Nothing)))), Nothing), False, True)

    End Sub
    ''' <summary>
    ''' Adds an extended window style bit each time the form's window is created; Or keeps the base
    ''' styles.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' PlaySync makes the calling thread wait until the sound ends; any error is swallowed, so the
    ''' game goes on silently.
    ''' </summary>
    Private Sub PlaySoundFromResources(resStream As System.IO.UnmanagedMemoryStream)
        Try
            Using player As New System.Media.SoundPlayer(resStream)
                player.PlaySync()
            End Using
        Catch ex As Exception
            ' Gestione errore
        End Try
    End Sub
    Private Sub PlayVictorySound()
        PlaySoundFromResources(My.Resources.suono_ok)
    End Sub
    Private Sub PlayFailureSound()
        PlaySoundFromResources(My.Resources.suono_ko)
    End Sub
    ''' <summary>
    ''' Only column 1, row 2 is painted. It holds the number line, the start arrow and, after a
    ''' right answer, one arc per step.
    ''' </summary>
    Private Sub PanelButton_CellPaint(sender As Object, e As TableLayoutCellPaintEventArgs) Handles PanelButton.CellPaint
        ' Only this cell is painted; the other cells keep their default look.
        Dim colonna As Integer = 1
        Dim riga As Integer = 2
        If disegna Then
            ' Sizes are designed for a 1024×768 panel and scaled by the actual size; e.g. an
            ' 800-wide panel gives scaleX 0.78125 and an arrow 27 pixels wide.
            Dim refSize As New Size(1024, 768)
            Dim scaleX As Double = PanelButton.Width / refSize.Width
            Dim scaleY As Double = PanelButton.Height / refSize.Height
            If e.Column = colonna AndAlso e.Row = riga Then
                ' Level 1 draws linea10 and level 2 lineanumeri, each stretched over the whole
                ' cell; any other level draws no line.
                Select Case livello
                    Case 1
                        Dim img As Image = My.Resources.linea10
                        e.Graphics.DrawImage(img, e.CellBounds)
                    Case 2
                        Dim img As Image = My.Resources.lineanumeri
                        e.Graphics.DrawImage(img, e.CellBounds)

                End Select
                If addizione = True Then

                    Dim imgFreccia As Image = My.Resources.freccia

                    Dim larghezzaFreccia As Integer = CInt(35 * scaleX)
                    Dim altezzaFreccia As Integer = CInt(76 * scaleY)

                    ' Ytop is scaled from the reference size but not offset by the cell's top.
                    Dim Ytop As Integer = CInt(60 * scaleY)
                    ' Calcola la X centrale in base alla cella + scala
                    Select Case livello
                        Case 1
                            ' The cell is split into 10.5 units for level 1 and 21 for level 2,
                            ' after a 5-pixel margin, and the arrow is centred on unit
                            ' primonumero. E.g. width 840 and primonumero 4: 80 × 4 + 5 = 325
                            ' pixels from the cell's left, minus half the arrow.
                            Dim Xleft As Integer = CInt(e.CellBounds.Left + 5 + (e.CellBounds.Width / 10.5) * primonumero - larghezzaFreccia / 2)
                            Dim rettFrecciaP As New Rectangle(Xleft, Ytop, larghezzaFreccia, altezzaFreccia)
                            e.Graphics.DrawImage(imgFreccia, rettFrecciaP)

                        Case 2
                            Dim Xleft As Integer = CInt(e.CellBounds.Left + 5 + (e.CellBounds.Width / 21) * primonumero - larghezzaFreccia / 2)
                            Dim rettFrecciaP As New Rectangle(Xleft, Ytop, larghezzaFreccia, altezzaFreccia)
                            e.Graphics.DrawImage(imgFreccia, rettFrecciaP)
                    End Select
                End If
                ' Arcs are drawn only after a right answer and only for a non-zero second addend.
                If rispostagiusta = True AndAlso secondonumero > 0 Then
                    Using pennaArchetti As New Pen(Color.FromArgb(70, 99, 143), 5)
                        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                        Dim altezzaArco As Integer = 50
                        Dim larghezzaArco As Integer
                        Dim XleftArco As Integer
                        Select Case livello
                            Case 1
                                larghezzaArco = CInt(e.CellBounds.Width / 10.5)
                                ' The first arc starts at the primonumero tick and is one unit
                                ' wide, so arc k spans from primonumero + k − 1 to primonumero +
                                ' k.
                                XleftArco = CInt(e.CellBounds.Left + 5 + (e.CellBounds.Width / 10.5) * primonumero)

                            Case 2
                                larghezzaArco = CInt(e.CellBounds.Width / 21)
                                XleftArco = CInt(e.CellBounds.Left + 5 + (e.CellBounds.Width / 21) * primonumero)
                        End Select

                        ' Every paint draws prova arcs; Animate raises prova so each refresh shows
                        ' one more.
                        For i As Integer = 1 To prova
                            ' Prima calcoli il Top
                            Dim Ytop As Integer = e.CellBounds.Top + CInt(e.CellBounds.Height * 0.1)

                            ' Poi, usando Ytop, calcoli il rettangolo dell’arco
                            Dim rettangoloArco As New Rectangle(XleftArco, Ytop - altezzaArco \ 2, larghezzaArco, altezzaArco)
                            ' A start of 180° with a 180° sweep draws the upper half of the
                            ' ellipse, a hop over the line.
                            e.Graphics.DrawArc(pennaArchetti, rettangoloArco, 180, 180)

                            ' Incrementa la posizione orizzontale per il prossimo arco
                            XleftArco += larghezzaArco
                        Next
                    End Using
                    ' Set after the arcs are drawn; NuovoOggetto clears it for the next question.
                    disegnofinito = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the first click does the setup; after it aiuto is True, this handler does nothing, and
    ''' the button works through MouseDown and MouseUp.
    ''' </summary>
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        disegna = True
        viagioco = True
        Me.PanelMaghetta.Visible = True
        If aiuto = False Then
            PicAiuto.Left = (Me.ClientSize.Width - PicAiuto.Width) / 2
            PicAiuto.Top = (Me.ClientSize.Height - PicAiuto.Height) / 2
            PicAiuto.BackgroundImage = My.Resources.aiuto_prova3
            PicAiuto.Visible = False
            BoxRisultato.Visible = False
            Contenitore.BackColor = Color.Gainsboro
            Contenitore.Visible = True
            LblInfo.Text = "CALCOLA E SCRIVI IL RISULTATO DELL'ADDIZIONE, POI PREMI INVIO SULLA TASTIERA." & vbCrLf & "TIENI PREMUTO IL TASTO AIUTO PER VEDERE UN ESEMPIO. "
            PanelButton.Visible = True
            BtnVia.BackgroundImage = My.Resources.sfondo_puls_aiuto
            aiuto = True
            Bordo1.Visible = True
            Bordo2.Visible = True
            Me.BackgroundImage = My.Resources.background
            Me.BackgroundImageLayout = ImageLayout.Tile
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
            BtnAulaPozioni.Enabled = False
            LblCommento.Visible = False
            ' Draws the first question once the board is shown.
            NuovoOggetto()

        End If
    End Sub
    Private Sub BtnVia_MouseUp(sender As Object, e As EventArgs) Handles BtnVia.MouseUp
        If aiuto Then
            PicAiuto.Visible = False
            Contenitore.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' While the button is held, the game area is hidden and the example picture shown; MouseUp
    ''' reverses it. On the very first press aiuto is still False, because Click runs after
    ''' MouseDown, so no example appears.
    ''' </summary>
    Private Sub BtnVia_MouseDown(sender As Object, e As EventArgs) Handles BtnVia.MouseDown
        If aiuto Then
            If aiutolettura Then
                Dim aiutoaudio As String = IO.Path.Combine(Application.StartupPath, "Media", "esempio_prova3.wav")
                My.Computer.Audio.Play(aiutoaudio, AudioPlayMode.Background)
            End If
            Contenitore.Visible = False
            PicAiuto.BringToFront()
            PicAiuto.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Blocks every printable non-digit character, so letters and a minus sign can't be typed;
    ''' control keys such as Backspace and Enter pass.
    ''' </summary>
    Private Sub boxRisultato_Keypress(sender As Object, e As KeyPressEventArgs) Handles BoxRisultato.KeyPress
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Enter) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Checks the answer on Enter. Empty text shows an error and leaves the box open; text that
    ''' fails TryParse, e.g. more digits than an Integer holds, shows a message and also leaves it
    ''' open.
    ''' </summary>
    Private Sub boxRisultato_KeyDown(sender As Object, e As KeyEventArgs) Handles BoxRisultato.KeyDown
        ' Controlla se il tasto premuto è Invio (KeyCode Enter è 13)
        If e.KeyCode = Keys.Enter AndAlso Not inviopremuto Then
            ' Evita il "bip" quando si preme Invio
            e.SuppressKeyPress = True
            ' Controllo se la TextBox è vuota
            If BoxRisultato.Text = "" Then
                MessageBox.Show("Inserisci un risultato prima di premere Invio.", "Errore",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub ' Esco dalla procedura
            End If
            ' The comment label is shown before parsing, so it appears even when the value can't
            ' be read.
            LblCommento.Visible = True
            ' Se c'è un valore, posso convertirlo
            Dim num As Integer
            If Integer.TryParse(BoxRisultato.Text, num) Then
                ' From here until NuovoOggetto, further Enter presses and typing are ignored.
                inviopremuto = True
                BoxRisultato.Enabled = False

                ' Compares with the sum stored by NuovoOggetto; both branches are async subs and
                ' are not awaited.
                If num = risultato Then
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If
            Else
                ' Se non posso convertirlo in Integer, c'è stato un errore
                MessageBox.Show("Inserisci un valore numerico.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends the trial: stops drawing, hides the game, sets provasuperata3, adds one to
    ''' provesuperate and picks the closing text from that count.
    ''' </summary>
    Private Sub Provasuperata()
        disegna = False

        ' disegna is cleared first so the repaint triggered here draws nothing.
        PanelButton.Invalidate()
        PanelButton.Visible = False
        Me.PanelMaghetta.Visible = False
        LblCommento.Visible = False
        provasuperata3 = True
        provesuperate += 1
        LblInfo.Text = ""

        LblInfo.Enabled = False
        LblInfo.Visible = False

        ' Counts 1 to 4 choose the text; any other count leaves the label text as it was.
        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = ("COMPLIMENTI!" & vbCrLf &
                                         "HAI LANCIATO IL TUO " & vbCrLf &
                                         "PRIMO INCANTESIMO!" & vbCrLf &
                                         " TORNA IN AULA " & vbCrLf &
                                         " E SCEGLI UN'ALTRA SFIDA.")
            Case 2
                LblProvaSuperata.Text = ("COMPLIMENTI! " & vbCrLf &
                                         "HAI LANCIATO IL TUO " & vbCrLf &
                                         "SECONDO INCANTESIMO! " & vbCrLf &
                                         " TORNA IN AULA " & vbCrLf &
                                         " E SCEGLI UN'ALTRA SFIDA")
            Case 3
                LblProvaSuperata.Text = ("COMPLIMENTI! " & vbCrLf &
                                         "HAI LANCIATO IL TUO " & vbCrLf &
                                         "TERZO INCANTESIMO!" & vbCrLf &
                                         " TORNA IN AULA " & vbCrLf &
                                         " E SCEGLI UN'ALTRA SFIDA.")
            Case 4
                LblProvaSuperata.Text = ("COMPLIMENTI! " & vbCrLf &
                                         "HAI LANCIATO IL TUO" & vbCrLf &
                                         "ULTIMO INCANTESIMO! " & vbCrLf &
                                         " TORNA IN AULA. " & vbCrLf &
                                         " TI ATTENDE UNA SORPRESA!")

        End Select

        ' If the player throws, the catch block shows the same end screen that the PlayStateChange
        ' handler shows when the video finishes, so the game can go on without the video.
        Try
            Dim percorsovideo As String = IO.Path.Combine(Application.StartupPath, "Media", "incantesimo_prova3.mp4")

            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = percorsovideo

            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            PanelButton.Visible = True
            Contenitore.Visible = False
            Bordo1.Visible = False
            Bordo2.Visible = False
            BtnAulaPozioni.Enabled = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            LblProvaSuperata.Image = My.Resources.cornice_provasuperata2
            LblProvaSuperata.Left = (Me.ClientSize.Width - LblProvaSuperata.Width) / 2
            LblProvaSuperata.Top = (Me.ClientSize.Height - LblProvaSuperata.Height) / 2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
            LblCommento.Visible = False
        End Try

    End Sub
    ''' <summary>
    ''' When the video ends it waits a second on the UI thread, closes the player and shows the end
    ''' panel with only the return button active.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = 8 Then ' 8 = MediaEnded
            Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""
            PanelButton.Visible = True
            Bordo1.Visible = True
            Bordo2.Visible = True
            PanelButton.Visible = True
            LblProvaSuperata.Image = My.Resources.cornice_provasuperata2
            LblCommento.Visible = False
            LblProvaSuperata.Left = (Me.ClientSize.Width - LblProvaSuperata.Width) / 2
            LblProvaSuperata.Top = (Me.ClientSize.Height - LblProvaSuperata.Height) / 2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            BtnAulaPozioni.Enabled = True
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default

            AxWindowsMediaPlayer1.Ctlcontrols.stop()

        End If
    End Sub
    ''' <summary>
    ''' The LblInfo cursor turns into a hand while reading help is on, matching the message that
    ''' tells the user to hover the text.
    ''' </summary>
    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"

        Else
            aiutolettura = True
            Try
                My.Computer.Audio.Play(IO.Path.Combine(Application.StartupPath,
                                       "Media", "aiutolettura.wav"), AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblInfo.Cursor = Cursors.Hand
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If


    End Sub
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        Dim result = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita",
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Only a close by the user asks for confirmation; Yes exits the whole application, not only
    ''' this form.
    ''' </summary>
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            Dim result = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita",
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                e.Cancel = True
            Else
                Application.Exit()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only flips the flag and the menu text; RispostaEsatta and RispostaSbagliata read suoni
    ''' before playing.
    ''' </summary>
    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        If suoni Then
            suoni = False
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub
    ''' <summary>
    ''' Saves the layout that Form_VisibleChanged restores, stops audio and hides the form instead
    ''' of closing it, so its fields, punti included, keep their values when it is shown again.
    ''' </summary>
    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Same steps as the return-to-classroom menu item.
    ''' </summary>
    Private Sub BtnAulaPozioni_Click_1(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub
    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        Dim Contenuto As String = "CONTENUTI" & vbCrLf & "- Addizioni sulla linea dei numeri." & vbCrLf _
            & "OBIETTIVI" & vbCrLf & "- Eseguire addizioni entro il 10 sulla linea dei numeri." & vbCrLf &
            "- Eseguire addizioni entro il 20 sulla linea dei numeri."

        MessageBox.Show(Contenuto, "Informazioni didattiche")
    End Sub
    ''' <summary>
    ''' Plays the intro audio once, 200 ms after the first load, hides the game parts until BtnVia
    ''' is pressed, and registers the audio functions.
    ''' </summary>
    Private Async Sub FrmProva3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.PicAiuto.SendToBack()
        If primoingresso Then
            Await Task.Delay(200)
            Dim infoaudio As String = IO.Path.Combine(Application.StartupPath, "Media", "info_prova3.wav")
            My.Computer.Audio.Play(infoaudio, AudioPlayMode.Background)
            primoingresso = False
        End If

        BoxRisultato.Visible = False
        PanelMaghetta.Visible = False

        ' DoubleBuffered is protected, so it is set through reflection; this cuts flicker when
        ' Animate refreshes the panel every DelayArchetti milliseconds.
        PanelButton.GetType().GetProperty("DoubleBuffered",
        Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(PanelButton, True, Nothing)

        LblCommento.Visible = False
        Contenitore.Visible = False
        BtnAulaPozioni.Visible = True
        Bordo1.Visible = False
        Bordo2.Visible = False
        CentraMediaPlayer()

        If suoni = False Then
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
        LblInfo.Text = "PER SUPERARE LA PROVA DEVI CONDURRE LA MAGHETTA FINO " &
                "ALLA PERGAMENA CHE SPIEGA L'INCANTESIMO. PREMI VIA E SEGUI I COMANDI."

        RegistraControlli()


    End Sub
    ''' <summary>
    ''' Sets prova to 1, 2, … secondonumero and refreshes after each, so one more arc appears; the
    ''' first arc waits an extra DelayArchetti. The total is (secondonumero + 1) × DelayArchetti,
    ''' e.g. 4 × 300 = 1200 ms for three steps. With secondonumero 0 the loop is skipped and it
    ''' returns at once.
    ''' </summary>
    Public Async Function Animate() As Task(Of Boolean)

        For prova As Integer = 1 To secondonumero
            Me.prova = prova
            If prova = 1 Then
                Await Task.Delay(DelayArchetti)
            End If
            ' Refresh paints synchronously, so the arc is on screen before the delay starts.
            Me.PanelButton.Refresh()
            Await Task.Delay(DelayArchetti)
        Next

        Return True


    End Function

    ''' <summary>
    ''' Resets the per-question flags, draws a new pair for the current level, writes the question
    ''' and hint, stores the sum in risultato and repaints.
    ''' </summary>
    Public Async Sub NuovoOggetto()
        inviopremuto = False
        Me.Contenitore.Visible = True
        Me.BoxRisultato.Visible = True
        rispostagiusta = False
        rispostaerrata = False
        BoxRisultato.Clear()
        BoxRisultato.Enabled = True
        disegnofinito = False
        Select Case livello
            Case 1

                ' Level 1: both numbers come from 0–8, since Next's upper bound is exclusive. Each
                ' must differ from its previous draw, even a rejected one, and the pair is redrawn
                ' until the sum is 1–9. E.g. 6 + 5 = 11 is rejected, while 6 + 3 is kept.
                Do
                    Do
                        primonumero = sorteggio.Next(0, 9)
                    Loop While primonumero = controlloprimonumero

                    controlloprimonumero = primonumero

                    Do
                        secondonumero = sorteggio.Next(0, 9)
                    Loop While secondonumero = controllosecondonumero

                    controllosecondonumero = secondonumero

                Loop While primonumero + secondonumero >= 10 Or
                primonumero + secondonumero <= 0
            Case 2
                ' Level 2: the first number is 5–18 and the second 0–9, and the pair is kept only
                ' if the sum is 1–20; e.g. 18 + 3 = 21 is redrawn.
                Do
                    Do
                        primonumero = sorteggio.Next(5, 19)
                    Loop While primonumero = controlloprimonumero

                    controlloprimonumero = primonumero

                    Do
                        secondonumero = sorteggio.Next(0, 10)
                    Loop While secondonumero = controllosecondonumero

                    controllosecondonumero = secondonumero

                Loop While primonumero + secondonumero >= 21 Or
                primonumero + secondonumero <= 0
        End Select

        LblAddizione.Text = $"{primonumero}  +  {secondonumero} = "


        LblAddizione.Visible = True
        LblAddizione.BringToFront()

        LblCommento.Visible = True


        ' Singular wording for a single step.
        If secondonumero = 1 Then
            LblCommento.Text = $"PARTI DAL NUMERO {primonumero} E FAI 1 PASSO VERSO DESTRA. "

        Else : LblCommento.Text = $"PARTI DAL NUMERO {primonumero} E FAI {secondonumero} PASSI VERSO DESTRA. "

        End If

        BoxRisultato.BringToFront()


        ' This is the value boxRisultato_KeyDown compares the typed number against.
        risultato = (primonumero + secondonumero)
        BoxRisultato.Visible = True
        BoxRisultato.Focus()
        addizione = True


        ' The repaint moves the arrow to the new primonumero; no arcs show, because rispostagiusta
        ' is now False.
        PanelButton.Invalidate()



    End Sub
    Private Async Sub RispostaEsatta()

        rispostagiusta = True
        LblCommento.Text = "OTTIMO! LA MAGHETTA SI STA AVVICINANDO ALLA PERGAMENA!"

        ' Animate is started without awaiting; the fixed delays below are timed to match its
        ' length.
        Animate()

        PicMaghetta.Anchor = AnchorStyles.Top

        ' The path is the panel width minus both pictures, and each right answer moves one tenth
        ' of it, so ten right answers reach the scroll; e.g. a 1000-pixel path gives tratto 100.
        percorsototale = PanelMaghetta.Width - PicMaghetta.Width - PicPergamena.Width
        tratto = percorsototale / 10
        passo = tratto / 10

        destinazione = PicMaghetta.Left + CInt(tratto)

        ' (secondonumero + 1) × DelayArchetti matches Animate's length; the extra 500 ms follow
        ' before the move.
        Await Task.Delay(DelayArchetti * (secondonumero + 1))
        Await Task.Delay(500)
        Movimento1(PicMaghetta, New Point(destinazione, PicMaghetta.Top), 1)

        ' Stores the new Left as a percentage of the path for FrmProva3_Resize.
        PicMaghetta.Tag = (destinazione / percorsototale) * 100

        punti += 1

        If suoni Then
            PlayVictorySound()
        End If

        ' The tenth right answer ends the trial; any earlier one brings a new question after half
        ' a second.
        If punti = 10 Then

            Await Task.Delay(1000)
            Provasuperata()


        Else
            Await Task.Delay(500)
            NuovoOggetto()
            Exit Sub

        End If


    End Sub
    ''' <summary>
    ''' A wrong answer leaves punti and the maghetta unchanged; after two seconds a new question is
    ''' drawn.
    ''' </summary>
    Private Async Sub RispostaSbagliata()
        rispostagiusta = False
        rispostaerrata = True
        LblCommento.Text = "CHE PECCATO! HAI FATTO UN ERRORE! LA MAGHETTA RESTA FERMA UN GIRO."

        If suoni Then
            PlayFailureSound()
        End If

        Await Task.Delay(2000)
        NuovoOggetto()

    End Sub


End Class
