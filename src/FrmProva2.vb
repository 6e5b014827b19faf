' An addition exercise in ten rounds, each correct answer shelving one book. Pressing Via builds
' the shelf scene, and NuovoOggetto draws a random sum for the shared livello. The Enter handler
' checks the typed answer, and a correct one leads to MuoviLibro, which animates the next book
' onto PanelScaffale and then asks either NuovoOggetto or Provasuperata to continue. When punti
' reaches 10, Provasuperata updates the shared trial counters and plays a video; its end event, or
' a failure to start it, reveals the success label and enables the return to FrmIntro. Voice clips
' for labels and buttons are registered with AudioManager and depend on the shared aiutolettura
' flag. Window layout is restored from LayoutManager each time the form becomes visible and saved
' before returning to FrmIntro.
Option Strict On
Option Explicit On
Option Infer On

Imports System.IO
Imports System.Media
Imports System.Threading
Imports System.Threading.Tasks
Imports WMPLib

Public Class FrmProva2
    ''' <summary>
    ''' Every voice-clip registration made in RegistraControlli goes to this one instance.
    ''' </summary>
    Dim AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Counts correct answers only; MuoviLibro ends the trial when it reaches 10, and wrong answers
    ''' never change it.
    ''' </summary>
    Dim punti As Integer = 0
    ''' <summary>
    ''' Becomes True on the first Via click; from then on BtnVia_Click exits at once, the mouse
    ''' down/up handlers show and hide the example, and BtnVia's voice clip switches to aiuto.wav.
    ''' </summary>
    Dim aiuto As Boolean = False
    ''' <summary>
    ''' Load replaces this with the ten designer books in shelf order, so index numerolibro is the
    ''' next book to move.
    ''' </summary>
    Dim ArrayLibro(9) As PictureBox
    Dim sorteggio As Random = New Random()
    ''' <summary>
    ''' True until Load has played the intro clip; also keeps LblInfo's voice clip silent until that
    ''' has happened.
    ''' </summary>
    Dim primoingresso As Boolean = True
    Dim dragOffset As Point
    Dim primonumero As Integer
    Dim secondonumero As Integer
    ''' <summary>
    ''' The previous draws, so each accepted operand differs from the value drawn just before it; on
    ''' the first try of an exercise that is the previous exercise's operand, but after a rejected
    ''' sum it is the rejected one.
    ''' </summary>
    Dim controlloprimonumero As Integer
    Dim controllosecondonumero As Integer
    ''' <summary>
    ''' Expected sum, set by NuovoOggetto and compared with the typed value on Enter.
    ''' </summary>
    Dim risultato As Integer
    ''' <summary>
    ''' Index 0..9 of the next book to shelve; MuoviLibro advances it after each animation.
    ''' </summary>
    Dim numerolibro As Integer = 0
    ''' <summary>
    ''' Per-book target coordinates inside PanelScaffale, already scaled to the current container
    ''' size.
    ''' </summary>
    Dim leftlibro(9) As Integer
    Dim toplibro(9) As Integer
    Dim risposta As Integer
    Dim PosizioneOggetto As Point
    ''' <summary>
    ''' Chooses between the bene and errore clips for LblCommento.
    ''' </summary>
    Dim rispostagiusta As Boolean = False
    Dim viagioco As Boolean = False
    ''' <summary>
    ''' True only between a submitted answer and the next NuovoOggetto, so LblCommento speaks the
    ''' outcome but never the finger hint.
    ''' </summary>
    Dim leggilabel As Boolean = False
    ''' <summary>
    ''' Blocks a second Enter while the outcome of the current exercise is still on screen.
    ''' </summary>
    Dim inviopremuto As Boolean = False
    Dim offset As Point
    Dim iniLoc As Point
    ''' <summary>
    ''' Design size of Contenitore; current size divided by this gives the scale factors used for
    ''' every hard-coded coordinate.
    ''' </summary>
    Dim initSize_contenitore As New Size(790, 536)

    ''' <summary>
    ''' Integer division centres the player, e.g. a 1000-wide client with a 600-wide player gives
    ''' Left = 200.
    ''' </summary>
    Private Sub CentraMediaPlayer()
        AxWindowsMediaPlayer1.Left = (Me.ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (Me.ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    Private Sub FrmProva2_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CentraMediaPlayer()
    End Sub

    Private Sub FrmProva2_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Because Load runs only the first time the form is shown, layout restoration happens here
        ' on every show.
        WindowState = LayoutManager.LastState

        ' suoni and aiutolettura are not fields of this form, so the menu captions are re-synced
        ' whenever it becomes visible.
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

        If LayoutManager.LastState = FormWindowState.Normal Then
            ' Applica dimensioni prima
            Me.Size = LayoutManager.LastSize
            ' Poi posizione finestra, se la location è stata registrata
            If LayoutManager.HasLocation Then
                ' Manual is needed for Location to be honoured instead of a Windows-chosen
                ' position.
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = LayoutManager.LastLocation
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each lambda returns a wav path under Media in the startup folder, or Nothing for no clip,
    ''' and every one returns Nothing while aiutolettura is off. The lambdas read the form's fields
    ''' when invoked, so one registration tracks later state changes without re-registering.
    ''' </summary>
    Public Sub RegistraControlli()
        ' Label informativa
        AM.Register(LblInfo, Function()
                                 If Not aiutolettura Then Return Nothing
                                 ' Before Via is pressed (viagioco False) or before the first
                                 ' entry finishes, LblInfo has no clip.
                                 If Not primoingresso And viagioco Then
                                     Return Path.Combine(Application.StartupPath, "Media", "consegna_prova2.wav")
                                 End If
                                 Return Nothing
                             End Function, False, True)
        AM.Register(BtnVia, Function()
                                If Not aiutolettura Then Return Nothing
                                ' Before the first Via click the button reads as "via", afterwards
                                ' as the hold-for-help button.
                                If aiuto = False Then
                                    Return Path.Combine(Application.StartupPath, "Media", "btn_via.wav")
                                Else
                                    Return Path.Combine(Application.StartupPath, "Media", "aiuto.wav")
                                End If
                            End Function, False, True)
        AM.Register(LblCommento, Function()
                                     If Not aiutolettura Then Return Nothing
                                     ' Silent until Enter has been accepted, then bene or errore
                                     ' depending on the last answer.
                                     If Not leggilabel Then Return Nothing
                                     If rispostagiusta Then
                                         Return Path.Combine(Application.StartupPath, "Media", "bene.wav")
                                     Else
                                         Return Path.Combine(Application.StartupPath, "Media", "errore.wav")
                                     End If
                                 End Function, False, True)
        AM.Register(BtnAulaPozioni, Function()
                                        If Not aiutolettura Then Return Nothing
                                        Return Path.Combine(Application.StartupPath, "Media", "ritorna_aula.wav")
                                    End Function, False, True)


        AM.Register(LblProvaSuperata, Function()
                                          If Not aiutolettura Then Return Nothing
                                          ' Values of provesuperate outside 1..4 fall through to
                                          ' Nothing.
                                          Select Case provesuperate
                                              Case 1
                                                  Return Path.Combine(Application.StartupPath, "Media", "prova_superata1.wav")
                                              Case 2
                                                  Return Path.Combine(Application.StartupPath, "Media", "prova_superata2.wav")
                                              Case 3
                                                  Return Path.Combine(Application.StartupPath, "Media", "prova_superata3.wav")
                                              Case 4
                                                  Return Path.Combine(Application.StartupPath, "Media", "prova_superata4.wav")
                                          End Select
                                          Return Nothing
                                      End Function, False, True)
    End Sub
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            ' Composited painting double-buffers the form and its children, which limits flicker
            ' while books are moved and panels toggled.
            cp.ExStyle = cp.ExStyle Or &H2000000  ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' PlaySync blocks the UI thread until the sound ends, and any exception is swallowed so a
    ''' missing or bad sound never interrupts the game.
    ''' </summary>
    Private Sub PlaySoundFromResources(resStream As System.IO.UnmanagedMemoryStream)
        Try
            Using player As New SoundPlayer(resStream)
                ' Riproduzione sincronizzata (bloccante) del suono
                player.PlaySync()
            End Using
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PlayVictorySound()
        PlaySoundFromResources(My.Resources.suono_ok)
    End Sub

    Private Sub PlayFailureSound()
        PlaySoundFromResources(My.Resources.suono_ko)
    End Sub
    ''' <summary>
    ''' Builds the game scene on the first click only. Example: Contenitore at 1185x804 gives scale
    ''' 1.5, so PanelScaffale becomes 602x352 at (315,156), since CInt rounds 601.5 and 352.5 to
    ''' even.
    ''' </summary>
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        If aiuto Then Exit Sub

        Dim scaleX As Double
        Dim scaleY As Double
        scaleX = Contenitore.Width / initSize_contenitore.Width
        scaleY = Contenitore.Height / initSize_contenitore.Height
        ' Since the scale comes from Contenitore's own size, this yields essentially its current
        ' size.
        Contenitore.Size = New Size(CInt(initSize_contenitore.Width * scaleX), CInt(initSize_contenitore.Height * scaleY))
        PanelScaffale.Size = New Size(CInt(401 * scaleX), CInt(235 * scaleY))
        PanelScaffale.Location = New Point(CInt(210 * scaleX), CInt(104 * scaleY))
        Libro1.BackgroundImage = My.Resources.libro1
        Libro2.BackgroundImage = My.Resources.libro2
        Libro3.BackgroundImage = My.Resources.libro3
        Libro4.BackgroundImage = My.Resources.libro4
        Libro5.BackgroundImage = My.Resources.libro5
        Libro6.BackgroundImage = My.Resources.libro6
        Libro7.BackgroundImage = My.Resources.libro7
        Libro8.BackgroundImage = My.Resources.libro8
        Libro9.BackgroundImage = My.Resources.libro9
        Libro10.BackgroundImage = My.Resources.libro10
        LblCommento.BackColor = Color.FromArgb(231, 196, 137)
        LblAddizione.Visible = True
        viagioco = True
        PicAiuto.Visible = False
        ' PicEsito keeps its horizontal design offset, scaled, at the top edge.
        PicEsito.Location = New Point(CInt(363 * scaleX), 0)
        PanelButton.Visible = True
        Contenitore.Visible = True
        Contenitore.BackgroundImage = My.Resources.sfondoscaffali
        Contenitore.BackgroundImageLayout = ImageLayout.Stretch
        Bordo1.Visible = True
        Bordo2.Visible = True
        Me.BackgroundImage = My.Resources.Texture_prova2
        Me.BackgroundImageLayout = ImageLayout.Tile

        ' The return button stays disabled until the trial is passed.
        BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
        BtnAulaPozioni.Enabled = False
        TableLayoutPanel2.Visible = True
        LblInfo.Text = "ESEGUI LE ADDIZIONI, CONTANDO SULLE DITA, SCRIVI IL RISULTATO E PREMI INVIO. TIENI PREMUTO IL TASTO AIUTO PER VEDERE UN ESEMPIO."
        BtnVia.BackgroundImage = My.Resources.sfondo_puls_aiuto
        ' From here on BtnVia acts as the help button, and further clicks exit at the first line
        ' of this handler.
        aiuto = True
        NuovoOggetto()
    End Sub

    ''' <summary>
    ''' Releasing the button ends the example and stops any clip started on MouseDown.
    ''' </summary>
    Private Sub BtnVia_MouseUp(sender As Object, e As EventArgs) Handles BtnVia.MouseUp
        If aiuto = True Then
            PicAiuto.Visible = False
            TableLayoutPanel1.Visible = True
            My.Computer.Audio.Stop()
        End If

    End Sub
    ''' <summary>
    ''' While held, shows the example picture for the level; voice runs only for livello 1 or 2,
    ''' while every level other than 1 gets the level-2 image.
    ''' </summary>
    Private Sub BtnVia_MouseDown(sender As Object, e As EventArgs) Handles BtnVia.MouseDown
        If aiuto = True Then
            If aiutolettura Then
                Select Case livello
                    Case 1
                        Dim percorso_file As String = Path.Combine(Application.StartupPath, "Media", "esempio_liv1.wav")
                        My.Computer.Audio.Play(percorso_file, AudioPlayMode.Background)
                    Case 2
                        Dim percorso_file As String = Path.Combine(Application.StartupPath, "Media", "esempio_liv2.wav")
                        My.Computer.Audio.Play(percorso_file, AudioPlayMode.Background)
                End Select
            End If
            TableLayoutPanel1.Visible = False
            If livello = 1 Then
                PicAiuto.BackgroundImage = My.Resources.aiuto_prova2_liv1
            Else
                PicAiuto.BackgroundImage = My.Resources.aiuto_prova2_liv2
            End If
            PicAiuto.BringToFront()
            PicAiuto.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Control characters pass, so backspace and shortcuts such as paste still work; non-digit text
    ''' can therefore still arrive, and KeyDown parses with TryParse for that reason.
    ''' </summary>
    Private Sub boxRisultato_Keypress(sender As Object, e As KeyPressEventArgs) Handles BoxRisultato.KeyPress
        ' Permetti solo cifre
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Enter) Then
            e.Handled = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter with an empty box or an unparsable value, e.g. one too large for Integer, only shows a
    ''' message and leaves the exercise open. A leading zero such as "07" parses to 7 and is
    ''' accepted.
    ''' </summary>
    Private Sub boxRisultato_KeyDown(sender As Object, e As KeyEventArgs) Handles BoxRisultato.KeyDown
        If e.KeyCode = Keys.Enter Then
            If inviopremuto Then
                Exit Sub
            End If
            ' Suppressing the key also stops KeyPress and the system beep for Enter.
            e.SuppressKeyPress = True
            If BoxRisultato.Text = "" Then
                MessageBox.Show("Inserisci un risultato prima di premere Invio.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dim valoreInserito As Integer
                If Integer.TryParse(BoxRisultato.Text, valoreInserito) Then
                    inviopremuto = True
                    leggilabel = True
                    ' The box stays disabled until NuovoOggetto runs after the feedback, so no
                    ' answer can be typed during the animation or the delay.
                    BoxRisultato.Enabled = False 'Box risultato disabilitato, sarà riabilitato da NuovoOggetto
                    If valoreInserito = risultato Then
                        ' Risposta corretta
                        rispostagiusta = True
                        RispostaEsatta()
                    Else
                        ' Risposta errata
                        rispostagiusta = False
                        RispostaSbagliata()
                    End If
                Else
                    MessageBox.Show("Inserisci un valore numerico.")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The blocking victory sound finishes before MuoviLibro starts the book animation.
    ''' </summary>
    Private Sub RispostaEsatta()
        LblAddizione.Visible = False
        BoxRisultato.Visible = False
        punti += 1
        LblCommento.Text = "MOLTO BENE!"
        If suoni Then
            PlayVictorySound()
        End If
        MuoviLibro()
    End Sub
    ''' <summary>
    ''' Reached only from MuoviLibro when punti is 10. The shared counters are updated first because
    ''' provesuperate selects both the message here and the voice clip registered for
    ''' LblProvaSuperata.
    ''' </summary>
    Private Sub Provasuperata()
        PanelButton.Visible = False
        PanelScaffale.Visible = False
        TableLayoutPanel1.Visible = False
        provasuperata2 = True
        provesuperate += 1
        LblInfo.Text = ""
        LblInfo.Enabled = False
        LblInfo.Visible = False

        ' Counts above 4 leave the label text unchanged.
        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = "COMPLIMENTI!" & vbCrLf & "HAI LANCIATO IL TUO " & vbCrLf & "PRIMO INCANTESIMO!" & vbCrLf & " TORNA IN AULA " & vbCrLf & " E SCEGLI UN'ALTRA SFIDA."
            Case 2
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI LANCIATO IL TUO " & vbCrLf & "SECONDO INCANTESIMO! " & vbCrLf & " TORNA IN AULA " & vbCrLf & " E SCEGLI UN'ALTRA SFIDA"
            Case 3
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI LANCIATO IL TUO " & vbCrLf & "TERZO INCANTESIMO!" & vbCrLf & " TORNA IN AULA " & vbCrLf & " E SCEGLI UN'ALTRA SFIDA."
            Case 4
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI LANCIATO IL TUO" & vbCrLf & "ULTIMO INCANTESIMO! " & vbCrLf & " TORNA IN AULA. " & vbCrLf & " TI ATTENDE UNA SORPRESA!"
        End Select
        ' If setting up the player throws, the catch shows the final screen directly, without
        ' waiting for the end-of-video event.
        Try
            Dim posizione_incantesimo As String = Path.Combine(Application.StartupPath, "Media", "incantesimo_prova2.mp4")
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80 ' Imposta il volume al 80%
            AxWindowsMediaPlayer1.settings.mute = False ' Assicura che il video non sia mutato
            AxWindowsMediaPlayer1.URL = posizione_incantesimo
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            PanelButton.Visible = True
            Contenitore.Visible = True
            Bordo1.Visible = False
            Bordo2.Visible = False
            BtnAulaPozioni.Enabled = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            LblProvaSuperata.Image = My.Resources.cornice_provasuperata2
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' State 8 is the Windows Media Player "media ended" state. The one-second Sleep blocks the UI
    ''' thread, holding the last frame before the player is closed and the success screen is shown.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = 8 Then ' Controlla se il video è terminato
            System.Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            ' Clearing URL after close unloads the finished video so it cannot replay.
            AxWindowsMediaPlayer1.URL = ""
            PanelButton.Visible = True
            Bordo1.Visible = True
            Bordo2.Visible = True
            Contenitore.Visible = True
            Contenitore.BackgroundImage = Nothing
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Image = My.Resources.cornice_provasuperata2

            LblProvaSuperata.Visible = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            BtnAulaPozioni.Enabled = True
            TableLayoutPanel2.Visible = False
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub
    ''' <summary>
    ''' Since the registered lambdas read aiutolettura each time, toggling it here mutes or enables
    ''' every registered clip. The hand cursor marks the labels that speak on hover.
    ''' </summary>
    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            LblProvaSuperata.Cursor = Cursors.Default
        Else
            aiutolettura = True
            ' Un suono conferma e notifica l'attivazione dell'aiuto
            Try
                Dim percorso_file As String = Path.Combine(Application.StartupPath, "Media", "aiutolettura.wav")
                My.Computer.Audio.Play(percorso_file, AudioPlayMode.Background)
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE")
            LblInfo.Cursor = Cursors.Hand
            LblProvaSuperata.Cursor = Cursors.Hand
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub
    ''' <summary>
    ''' Application.Exit raises FormClosing with ApplicationExitCall, so Form_closing does not ask a
    ''' second time.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        ' Mostra il messaggio di conferma
        Dim risposta As DialogResult = MessageBox.Show(
        "Sei sicuro di voler uscire?",              ' Testo del messaggio
        "Conferma uscita",                    ' Titolo della finestra
        MessageBoxButtons.YesNo,              ' Pulsanti (Sì e No)
        MessageBoxIcon.Question               ' Icona (punto interrogativo)
    )

        ' Controlla la scelta dell'utente
        If risposta = DialogResult.Yes Then
            Application.Exit() ' Chiude l'applicazione
        End If
    End Sub
    ''' <summary>
    ''' Only a user close prompts; on Yes the whole application exits instead of just this form
    ''' closing.
    ''' </summary>
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Esegui l'evento solo se l'utente ha premuto la "X"
        If e.CloseReason = CloseReason.UserClosing Then
            Dim Risposta As DialogResult = MessageBox.Show(
            "Sei sicuro di voler uscire?",              ' Testo del messaggio
            "Conferma uscita",                    ' Titolo della finestra
            MessageBoxButtons.YesNo,              ' Pulsanti (Sì e No)
            MessageBoxIcon.Question               ' Icona (punto interrogativo)
        )

            ' Se l'utente clicca "No", annulla la chiusura
            If Risposta = DialogResult.No Then
                e.Cancel = True
            Else
                ' L'utente ha scelto di uscire, chiudi l'applicazione
                Application.Exit()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The shared flag is checked before every victory, failure and applause sound.
    ''' </summary>
    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        If suoni = True Then
            suoni = False
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so punti, numerolibro and primoingresso survive, and coming
    ''' back triggers VisibleChanged but not Load.
    ''' </summary>
    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Same path as the menu item, used from the button enabled once the trial is passed.
    ''' </summary>
    Private Sub BtnAulaPozioni_Click_1(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click

        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub
    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click

        MessageBox.Show("CONTENUTI" & vbNewLine &
                 "- Addizioni con le dita." & vbNewLine &
                 "OBIETTIVI" & vbNewLine &
                 "- Eseguire addizioni entro il 10 usando le dita." & vbNewLine &
                 "- Eseguire addizioni oltre il 10, con le dita e la tecnica del 'primo numero in mente'.",
                 "Informazioni didattiche")
        Exit Sub
    End Sub

    Private Sub PicAiuto_Click(sender As Object, e As EventArgs) Handles PicAiuto.Click

    End Sub

    ''' <summary>
    ''' On the first entry the 200 ms Await lets the form paint before the intro voice. Everything
    ''' after it, including hiding the scene and RegistraControlli, resumes on the UI thread only
    ''' after that delay.
    ''' </summary>
    Private Async Sub FrmProva2_load(sender As Object, e As EventArgs) Handles Me.Load ' Carica il form 
        ' Resize
        Me.WindowState = FormWindowState.Maximized
        ' The order of this array fixes which book moves on each correct answer.
        ArrayLibro = New PictureBox() {Libro1, Libro2, Libro3, Libro4, Libro5, Libro6, Libro7, Libro8, Libro9, Libro10} 'Inizializzazione oggetto array
        BtnVia.Enabled = True
        If primoingresso = True Then
            ' Ritardo di 200 millisecondi per permettere il corretto caricamento degli elementi
            Await Task.Delay(200)
            Dim posizione_file As String = Path.Combine(Application.StartupPath, "Media", "info_prova2.wav")
            My.Computer.Audio.Play(posizione_file, AudioPlayMode.Background)
            primoingresso = False
        End If
        ' Scene, borders and help stay hidden until Via is pressed.
        TableLayoutPanel2.Visible = False
        Contenitore.Visible = False
        PicEsito.Visible = False
        BtnAulaPozioni.Visible = True
        Bordo1.Visible = False
        Bordo2.Visible = False
        TableLayoutPanel2.Visible = False
        PicAiuto.Visible = False
        CentraMediaPlayer()
        ' Menu Strip
        If suoni = False Then
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
        LblInfo.Text = "PER SUPERARE LA PROVA DEVI RIPORRE TUTTI I LIBRI NEGLI SCAFFALI, CON LA FORZA DEI TUOI INCANTESIMI. PREMI VIA E SEGUI I COMANDI."
        RegistraControlli()
    End Sub
    ''' <summary>
    ''' Clears the previous feedback, draws two operands for the level, writes the sum and a
    ''' finger-counting hint, then re-enables the answer box.
    ''' </summary>
    Public Async Sub NuovoOggetto()
        leggilabel = False
        inviopremuto = False
        BoxRisultato.Clear()
        PicEsito.Visible = False
        ' Random.Next excludes its upper bound. Level 1 draws 0..8 twice and keeps sums 1..9 (8+3
        ' = 11 and 0+0 are redrawn); level 2 draws 5..18 plus 0..9 and keeps sums up to 20 (18+3 =
        ' 21 is redrawn). Any other level keeps the previous operands.
        Select Case livello
            Case 1
                While True
                    primonumero = sorteggio.Next(0, 9)
                    If primonumero <> controlloprimonumero Then
                        controlloprimonumero = primonumero
                        Do
                            secondonumero = sorteggio.Next(0, 9)
                        Loop While secondonumero = controllosecondonumero
                        controllosecondonumero = secondonumero
                        If primonumero + secondonumero < 10 And primonumero + secondonumero > 0 Then
                            Exit While
                        End If
                    End If
                End While
            Case 2
                While True
                    primonumero = sorteggio.Next(5, 19)
                    If primonumero <> controlloprimonumero Then
                        controlloprimonumero = primonumero
                        Do
                            secondonumero = sorteggio.Next(0, 10)
                        Loop While secondonumero = controllosecondonumero
                        controllosecondonumero = secondonumero
                        If primonumero + secondonumero < 21 And primonumero + secondonumero > 0 Then
                            Exit While
                        End If
                    End If
                End While
        End Select
        LblAddizione.Text = $"{primonumero}  +  {secondonumero} = "
        LblAddizione.Visible = True
        LblAddizione.BringToFront()
        ' Level-1 hints use the singular for 1. Any pair with a 0 that is not caught earlier, e.g.
        ' 1+0, 0+1 or 5+0, reaches the zero warning, because the earlier branches need the other
        ' operand to be 1 or above.
        If livello = 1 Then
            If primonumero = 1 And secondonumero = 1 Then
                LblCommento.Text = $"ALZA  {primonumero} DITO, POI ALZANE UN ALTRO E CONTA. "
            ElseIf primonumero = 1 And secondonumero > 1 Then
                LblCommento.Text = $"ALZA {primonumero} DITO , POI ALZA ALTRE  {secondonumero} DITA E CONTA. "
            ElseIf primonumero > 1 And secondonumero = 1 Then
                LblCommento.Text = $"ALZA {primonumero} DITA, POI ALZA UN ALTRO DITO E CONTA. "
            ElseIf primonumero = 0 Or secondonumero = 0 Then
                LblCommento.Text = "FAI ATTENZIONE AL NUMERO 0! L'ALTRO NUMERO RESTA UGUALE! "
            Else
                LblCommento.Text = $"ALZA {primonumero} DITA, POI ALZANE ALTRE  {secondonumero} E CONTA. "
            End If
        Else
            LblCommento.Text = $"TIENI NELLA MENTE IL NUMERO {primonumero}, ALZA  {secondonumero} DITA E CONTA IN AVANTI. "
        End If
        BoxRisultato.BringToFront()
        risultato = primonumero + secondonumero
        BoxRisultato.Enabled = True
        BoxRisultato.Visible = True

        ' Focus lets the child type the answer immediately.
        BoxRisultato.Focus()
    End Sub
    ''' <summary>
    ''' Shows the "no" picture and the failure sound, which blocks, then after 2 s draws a new
    ''' exercise; punti and numerolibro are untouched, so no book moves.
    ''' </summary>
    Private Async Sub RispostaSbagliata() ' sub-routine per risposta sbagliata
        PicEsito.BackgroundImage = My.Resources.gatto_no
        PicEsito.Visible = True
        LblCommento.Text = "AHI AHI! HAI FATTO UN ERRORE!"
        If suoni Then
            PlayFailureSound()
        End If
        Await Task.Delay(2000)
        NuovoOggetto()
    End Sub
    ''' <summary>
    ''' Targets form two rows of five: top at y = 13 and bottom at y = 140, with columns at x = 24,
    ''' 98, 170, 243 and 318 in design units, all scaled. E.g. numerolibro = 6 at scale 1.5 gives
    ''' top 210 and left 147. A clone flies from the book's current spot to that slot, then the real
    ''' book appears there.
    ''' </summary>
    Public Async Sub MuoviLibro() 'Gestione del movimento del libro nella piattaforma grafica con gestione della posizione dei libri mediante array. 

        Dim scaleX As Double
        Dim scaleY As Double
        scaleX = Contenitore.Width / initSize_contenitore.Width
        scaleY = Contenitore.Height / initSize_contenitore.Height
        Select Case numerolibro
            Case 0
                toplibro(numerolibro) = CInt(13 * scaleY)
                leftlibro(numerolibro) = CInt(24 * scaleX)
            Case 1
                toplibro(numerolibro) = CInt(13 * scaleY)
                leftlibro(numerolibro) = CInt(98 * scaleX)
            Case 2
                toplibro(numerolibro) = CInt(13 * scaleY)
                leftlibro(numerolibro) = CInt(170 * scaleX)
            Case 3
                toplibro(numerolibro) = CInt(13 * scaleY)
                leftlibro(numerolibro) = CInt(243 * scaleX)
            Case 4
                toplibro(numerolibro) = CInt(13 * scaleY)
                leftlibro(numerolibro) = CInt(318 * scaleX)
            Case 5
                toplibro(numerolibro) = CInt(140 * scaleY)
                leftlibro(numerolibro) = CInt(24 * scaleX)
            Case 6
                toplibro(numerolibro) = CInt(140 * scaleY)
                leftlibro(numerolibro) = CInt(98 * scaleX)
            Case 7
                toplibro(numerolibro) = CInt(140 * scaleY)
                leftlibro(numerolibro) = CInt(170 * scaleX)
            Case 8
                toplibro(numerolibro) = CInt(140 * scaleY)
                leftlibro(numerolibro) = CInt(243 * scaleX)
            Case 9
                toplibro(numerolibro) = CInt(140 * scaleY)
                leftlibro(numerolibro) = CInt(318 * scaleX)
        End Select

        PosizioneOggetto = New Point(leftlibro(numerolibro), toplibro(numerolibro))

        ' The clone's start is read from the original before the original is re-parented and moved
        ' below, so the flight begins where the book was on screen.
        Dim myLibroOriginale As PictureBox = ArrayLibro(numerolibro)   ' Salviamo il Libro originale

        ' Creazione del clone del Libro
        Dim clonedPictureBox As PictureBox = ClonePictureBox(myLibroOriginale)

        ' Effettua il ritaglio intelligente per rimuovere il secondo piano e rendere trasparente il resto
        RitagliaBackgroundImage(clonedPictureBox, 128) ' La soglia può essere regolata

        ' Parenting the clone to the form lets it move outside the bounds of the original's
        ' container.
        clonedPictureBox.Parent = Me ' Inserisco il clone in un parent diverso dal panelscaffale
        clonedPictureBox.BringToFront()

        ' Calcolo della posizione assoluta del clone
        Dim startAbsolutePosition As Point = GetScreenLocation(myLibroOriginale)

        ' Posizione del clone temporaneo nel Parent
        Dim startRelativePosition As Point = ScreenToForm(Me, startAbsolutePosition)

        clonedPictureBox.Location = startRelativePosition

        ' The real book is already placed in its slot but hidden, so when the clone is disposed it
        ' appears exactly where the flight ended.
        myLibroOriginale.Parent = PanelScaffale
        myLibroOriginale.Location = PosizioneOggetto

        myLibroOriginale.Visible = False
        ' Animazione dello spostamento
        ' step 1: recupero posizione assoluta dello schermo di PanelScaffale
        Dim absoluteScreen As Rectangle = Me.PanelScaffale.RectangleToScreen(PanelScaffale.ClientRectangle)
        ' step 2: calcola posizione assoluta dell'immagine che dovrà apparire
        Dim targetAbsolutePosition As Point = absoluteScreen.Location + CType(PosizioneOggetto, Size)
        ' step 3: converto la posizione assoluta in posizione relativa rispetto al form !!
        Dim targetRelativePosition As Point = ScreenToForm(Me, targetAbsolutePosition)
        ' Awaiting keeps the UI responsive during the flight; the following steps wait for it to
        ' finish.
        Await AnimateInContainer(clonedPictureBox,
                                        startRelativePosition,
                                        targetRelativePosition,
                                        1500, 350, 60)

        ' pulizia: eliminazione del clone che non si usa più
        clonedPictureBox.Dispose()
        myLibroOriginale.Visible = True
        ' Advanced only after the animation, so the next correct answer moves the next book.
        numerolibro += 1

        Await Task.Delay(1500)

        ' The tenth correct answer plays the applause when sounds are on, then passes the trial;
        ' otherwise the next exercise starts after the pause.
        If punti = 10 Then
            If suoni Then
                My.Computer.Audio.Play(My.Resources.applauso, AudioPlayMode.Background)
            End If
            Await Task.Delay(1500)
            Provasuperata()
        Else
            NuovoOggetto()
        End If

    End Sub
End Class
