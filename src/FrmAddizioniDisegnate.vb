' Runs an addition drill in which each sum is shown as magic spheres. Pressing Via reveals the
' play area, and NuovoOggetto draws two addends by level and shows the first one as spheres. The
' wand and cancel buttons then add or remove spheres for the second addend, and the answer box
' appears only when the count of added spheres equals the second addend. Enter in that box checks
' the typed sum against risultato and routes to RispostaEsatta or RispostaSbagliata, which both
' wait and then start a new round. The tenth correct answer calls Provasuperata, which shows a
' completion message and plays a video whose end event restores the layout.
Imports System.Media
Imports System.Runtime.InteropServices

Public Class FrmAddizioniDisegnate
   ''' <summary>
   ''' Centres the video player in the client area with integer division. For example, a client
   ''' width of 1000 and a player width of 640 give Left = 180.
   ''' </summary>
   Private Sub CentraMediaPlayer()
        AxWindowsMediaPlayer1.Left = (ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    ''' <summary>
    ''' Re-centres on every resize so the player stays centred whether the form is maximised,
    ''' restored or resized by hand.
    ''' </summary>
    Private Sub FrmAddizioniDisegnate_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CentraMediaPlayer()
    End Sub

    ''' <summary>
    ''' Runs each time the form is shown again, for example after a return from FrmIntro. It
    ''' reapplies the window state saved in LayoutManager and makes both menu captions match the
    ''' current global sound and reading-aid flags, which may have changed while the form was
    ''' hidden.
    ''' </summary>
    Private Sub FrmAddizioniDisegnate_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        WindowState = LayoutManager.LastState

        If suoni = True Then
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        End If
        If aiutolettura = False Then
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If

        ' The saved size and location only apply to a normal window. A maximised or minimised
        ' state keeps its own bounds.
        If LayoutManager.LastState = FormWindowState.Normal Then
            Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                StartPosition = FormStartPosition.Manual
                Location = LayoutManager.LastLocation
            End If
        End If
    End Sub

#Disable Warning BC42105 ' La funzione non restituisce un valore in tutti i percorsi del codice
    ''' <summary>
    ''' Passes AM one lambda per control. Each lambda returns the path of a spoken wav when the
    ''' reading aid is on, or Nothing when it is off. The lambdas read the flags each time they run,
    ''' not when they are registered, so toggling the reading aid takes effect without registering
    ''' again.
    ''' </summary>
    Public Sub RegistraControlli()
        ' If the reading aid is on but the game has not started yet, the If falls through. The
        ' function then returns its default value Nothing, which is why the missing-return warning
        ' is suppressed around it.
        AM.Register(LblInfo, Function()
                                 If aiutolettura = True Then
                                     If primoingresso = False And viagioco = True Then
                                         Return IO.Path.Combine(Application.StartupPath, "Media", "consegna_prova1.wav")
                                     End If
                                 Else
                                     Return Nothing
                                 End If
#Enable Warning BC42105 ' La funzione non restituisce un valore in tutti i percorsi del codice
                             End Function, False, True)

        AM.Register(BtnVia, Function()
                                If aiutolettura = True Then
                                    Return IO.Path.Combine(Application.StartupPath, "Media", "btn_via.wav")
                                Else
                                    Return Nothing
                                End If


                            End Function, False, True)

        AM.Register(BtnBacchetta, Function()
                                      If aiutolettura = True Then
                                          Return IO.Path.Combine(Application.StartupPath, "Media", "aggiungi_sfere.wav")
                                      Else
                                          Return Nothing
                                      End If

                                  End Function, False, True)

        AM.Register(BtnCancella, Function()
                                     If aiutolettura = True Then
                                         Return IO.Path.Combine(Application.StartupPath, "Media", "cancella_sfere.wav")
                                     Else
                                         Return Nothing
                                     End If

                                 End Function, False, True)

        AM.Register(BtnAulaPozioni, Function()
                                        If aiutolettura = True Then
                                            Return IO.Path.Combine(Application.StartupPath, "Media", "ritorna_aula.wav")
                                        Else
                                            Return Nothing
                                        End If

                                    End Function, False, True)

        ' Picks the message audio from the number of trials passed, 1 to 4, matching the four
        ' texts set in Provasuperata. Any other count returns Nothing.
        AM.Register(LblProvaSuperata, Function()
                                          If aiutolettura = True Then
                                              Select Case provesuperate
                                                  Case 1
                                                      Return IO.Path.Combine(Application.StartupPath, "Media", "prova_superata1.wav")
                                                  Case 2
                                                      Return IO.Path.Combine(Application.StartupPath, "Media", "prova_superata2.wav")
                                                  Case 3
                                                      Return IO.Path.Combine(Application.StartupPath, "Media", "prova_superata3.wav")
                                                  Case 4
                                                      Return IO.Path.Combine(Application.StartupPath, "Media", "prova_superata4.wav")
                                                  Case Else
                                                      Return Nothing
                                              End Select
                                          Else
                                              Return Nothing
                                          End If

                                      End Function, False, True)
    End Sub

    ''' <summary>
    ''' Adds an extended window-style bit to the form's creation parameters. The value is read when
    ''' the window handle is created, so it applies to the whole form from the start.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim CP As CreateParams = MyBase.CreateParams
            CP.ExStyle = CP.ExStyle Or &H2000000
            Return CP
        End Get
    End Property

    ''' <summary>
    ''' DoubleBuffered is a protected property, so reflection with NonPublic binding is needed to
    ''' set it from outside the control.
    ''' </summary>
    Private Sub SetDoubleBuffered(control As Control)
        control.GetType().GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).SetValue(control, True, Nothing)
    End Sub

    ''' <summary>
    ''' PlaySync blocks the UI thread until the sound finishes, so the awaited delay in the callers
    ''' only starts after playback. Any playback exception is discarded so that the round continues
    ''' without sound.
    ''' </summary>
    Private Sub PlaySoundFromResources(resStream As IO.UnmanagedMemoryStream)
        Try
            Using player As New SoundPlayer(resStream)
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
    ''' The two constructor arguments are passed as given; their meaning belongs to AudioManager.
    ''' </summary>
    Dim AM As New AudioManager(500, 1000)
    Dim punti As Integer = 0

    ''' <summary>
    ''' Declares 20 slots, indices 0 to 19. Load replaces the array with the 20 sphere picture
    ''' boxes, and every index used elsewhere relies on that count.
    ''' </summary>
    Private ArrayPicSfera(19) As PictureBox

    Dim sorteggio As New Random
    ''' <summary>
    ''' Starts True so the spoken introduction in Load plays only once per form instance. It also
    ''' gates the LblInfo reading-aid audio until Load has run.
    ''' </summary>
    Dim primoingresso As Boolean = True

    '---Variabili per gestire il drag & drop dell'oggetto---'
    Private dragOffset As Point


    '---Variabili di gestione dell'operazione---'
    Dim primonumero, secondonumero, controlloprimonumero, controllosecondonumero As Integer
    ''' <summary>
    ''' The correct sum of the current round, set in NuovoOggetto and compared in the Enter handler.
    ''' </summary>
    Dim risultato As Integer
    ''' <summary>
    ''' Counts the spheres added for the second addend. Added spheres occupy indices primonumero to
    ''' primonumero + numsferevisibili - 1.
    ''' </summary>
    Dim numsferevisibili As Integer = 0

    ''' <summary>
    ''' Stays False until Via is pressed. The LblInfo reading-aid audio depends on it.
    ''' </summary>
    Private viagioco As Boolean = False
    Dim risposta As Integer

    Private offset As Point
    Private iniLoc As Point
    Private ReadOnly initSize_contenitore As New Size(780, 508)

    ''' <summary>
    ''' Load fills the sphere array before anything else, because NuovoOggetto and the wand handlers
    ''' index into it.
    ''' </summary>
    Private Async Sub Frmaddizionidisegnate_load(sender As Object, e As EventArgs) Handles Me.Load
        SetDoubleBuffered(TableLayoutPanel1)

        ' The order here decides the order on screen: index i is the i-th sphere drawn by
        ' NuovoOggetto and the wand.
        ArrayPicSfera = {PicSferaMagica, PicSferaMagica1, PicSferaMagica2, PicSferaMagica3, PicSferaMagica4, PicSferaMagica5,
            PicSferaMagica6, PicSferaMagica7, PicSferaMagica8, PicSferaMagica9, PicSferaMagica10, PicSferaMagica11, PicSferaMagica12,
            PicSferaMagica13, PicSferaMagica14, PicSferaMagica15, PicSferaMagica16, PicSferaMagica17, PicSferaMagica18, PicSferaMagica19}

        Me.WindowState = FormWindowState.Maximized
        ' The short delay lets the form finish appearing before the background intro audio starts.
        If primoingresso = True Then
            Await Task.Delay(200)
            Dim PercorsoFile As String = IO.Path.Combine(Application.StartupPath, "Media", "info_prova1.wav")
            My.Computer.Audio.Play(PercorsoFile, AudioPlayMode.Background)
            primoingresso = False
        End If

        LblPunti.Visible = False
        Contenitore.Visible = False
        PicEsito.Visible = False
        BtnAulaPozioni.Visible = True

        Bordo1.Visible = False
        Bordo2.Visible = False
        TableLayoutPanel2.Visible = False

        CentraMediaPlayer()

        If suoni = False Then
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If


        LblInfo.Text = "PER LANCIARE L'INCANTESIMO LUMINOS DEVI RAGGIUNGERE 10 PUNTI. PREMI VIA E SEGUI I COMANDI."

        ' Registration comes last, after the controls and texts are set up for the waiting screen.
        RegistraControlli()

    End Sub

    ''' <summary>
    ''' Async Sub, so callers do not wait for it. It hides all spheres, draws new addends, then
    ''' reveals the first addend's spheres one every 200 ms.
    ''' </summary>
    Public Async Sub NuovoOggetto()

        numsferevisibili = 0
        BoxRisultato.Clear()
        BoxRisultato.Visible = False
        PicEsito.Visible = False

        ' Hides all 20 spheres, so nothing from the previous round stays visible.
        For i = 0 To 19
            ArrayPicSfera(i).Visible = False
        Next

        Dim giealzato As Boolean
        ' The upper bound of Random.Next is exclusive. Level 1 draws both addends from 0 to 8 and
        ' keeps a pair whose sum is 1 to 9. Level 2 draws the first from 0 to 18 and the second
        ' from 0 to 12, keeping sums of 1 to 20, which never exceeds the 20 spheres. Any other
        ' level leaves the previous numbers unchanged.
        Select Case livello
            Case 1
                Do
                    primonumero = sorteggio.Next(0, 9)
                    ' Rejects a first addend equal to the previous round's. The check values are
                    ' updated before the sum test, so a rejected pair still becomes the reference
                    ' for the next draw. For example, with a previous pair of 3 and 4, drawing 3
                    ' retries at once. Drawing 5 and then 6 gives a sum of 11, which fails level
                    ' 1, and the check values become 5 and 6.
                    If primonumero <> controlloprimonumero Then
                        controlloprimonumero = primonumero
                        giealzato = True
                        Do
                            secondonumero = sorteggio.Next(0, 9)
                        Loop While secondonumero = controllosecondonumero
                        controllosecondonumero = secondonumero
                    Else
                        giealzato = False
                    End If
                Loop Until ((primonumero + secondonumero) < 10) And ((primonumero + secondonumero) > 0) And giealzato = True
            Case 2
                ' Same repetition rule as level 1, with wider ranges.
                Do
                    primonumero = sorteggio.Next(0, 19)
                    If primonumero <> controlloprimonumero Then
                        controlloprimonumero = primonumero
                        giealzato = True
                        Do
                            secondonumero = sorteggio.Next(0, 13)
                        Loop While secondonumero = controllosecondonumero
                        controllosecondonumero = secondonumero
                    Else
                        giealzato = False
                    End If
                Loop Until ((primonumero + secondonumero) < 21) And ((primonumero + secondonumero) > 0) And giealzato = True
        End Select

        Label1.Text = $"{primonumero}  +  {secondonumero} = "

        ' With a first addend of zero no spheres are shown, and this block does not reset the
        ' images. The wand handler sets each image it shows, so this causes no problem.
        If primonumero > 0 Then
            For i = 0 To primonumero - 1
                ArrayPicSfera(i).BackgroundImage = My.Resources.sfera_magica1
                Await Task.Delay(200)
                ArrayPicSfera(i).Visible = True
            Next

            ' Gives the remaining slots the second-addend image, so spheres added later with the
            ' wand look different from the first addend's.
            For j = primonumero To 19
                ArrayPicSfera(j).BackgroundImage = My.Resources.sfera_magica2
            Next
        End If

        ' The wand is re-enabled only after the staggered reveal, so added spheres always start at
        ' index primonumero.
        BtnBacchetta.Enabled = True
        BtnBacchetta.Visible = True

        risultato = primonumero + secondonumero

        ' A second addend of zero needs no wand clicks, so the answer box opens at once. This case
        ' covers the zero-addend goal shown in the didactic info.
        If secondonumero = 0 Then
            BoxRisultato.Visible = True
            BoxRisultato.Enabled = True
            BoxRisultato.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Moves from the waiting screen to the play layout. It disables Via and the return button for
    ''' the whole trial, which only Provasuperata or the video end re-enable.
    ''' </summary>
    Private Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        BtnCancella.Visible = False
        viagioco = True
        BtnBacchetta.Visible = False
        BoxRisultato.Visible = False
        PanelButton.Visible = True
        Contenitore.Visible = True
        Contenitore.BackgroundImage = My.Resources.starbknd
        Contenitore.BackgroundImageLayout = ImageLayout.Tile
        BtnVia.BackgroundImage = My.Resources.sfondo_puls_via_disatt
        BtnVia.Cursor = Cursors.Default
        BtnVia.Enabled = False
        Bordo1.Visible = True
        Bordo2.Visible = True
        BackgroundImage = My.Resources.Texture_prova1
        BackgroundImageLayout = ImageLayout.Tile
        BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
        BtnAulaPozioni.Enabled = False
        TableLayoutPanel2.Visible = True
        LblInfo.Text = "CLICCA SULLA BACCHETTA PER AGGIUNGERE SFERE MAGICHE, SCRIVI QUANTE SONO IN TUTTO E PREMI INVIO SULLA TASTIERA."

        ' Called without being awaited, so the layout above appears while the spheres are still
        ' being revealed.
        NuovoOggetto()

    End Sub

    ''' <summary>
    ''' Each click shows the next free sphere after the first addend's. The answer box shows only
    ''' while the added count exactly equals the second addend, so overshooting hides it again.
    ''' </summary>
    Private Sub BtnBacchetta_Click(sender As Object, e As EventArgs) Handles BtnBacchetta.Click

        ' The cap of 20 is the array size. For example, with a first addend of 18 the wand can add
        ' at most 2 spheres.
        If numsferevisibili + primonumero = 20 Then
            MessageBox.Show("NON PUOI AGGIUNGERE ALTRE SFERE.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ArrayPicSfera(primonumero + numsferevisibili).BackgroundImage = My.Resources.sfera_magica2
            ArrayPicSfera(primonumero + numsferevisibili).Visible = True
            BtnCancella.Visible = True
            BtnCancella.Enabled = True


            numsferevisibili += 1
            If numsferevisibili = secondonumero Then
                BoxRisultato.Visible = True
                BoxRisultato.Enabled = True
                BoxRisultato.Focus()
            Else
                BoxRisultato.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the most recently added sphere and re-evaluates whether the count now matches the
    ''' second addend. It never removes the first addend's spheres.
    ''' </summary>
    Private Sub BtnCancella_Click(sender As Object, e As EventArgs) Handles BtnCancella.Click

        If numsferevisibili <> 0 Then
            ' The last added sphere sits at primonumero + numsferevisibili - 1. For example, with
            ' a first addend of 4 and 3 spheres added, index 6 is hidden.
            ArrayPicSfera(primonumero + numsferevisibili - 1).Visible = False
            numsferevisibili -= 1
            If numsferevisibili = secondonumero Then
                BoxRisultato.Visible = True
                BoxRisultato.Enabled = True
                BoxRisultato.Focus()
            Else
                BoxRisultato.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Char.IsControl already covers Enter and Backspace. Pasted text can still bypass this filter,
    ''' which is why the Enter handler parses with TryParse.
    ''' </summary>
    Private Sub boxRisultato_Keypress(sender As Object, e As KeyPressEventArgs) Handles BoxRisultato.KeyPress
        ' Permette solo numeri e tasto Invio
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(13) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the answer only on Enter. It locks the wand, cancel and the box before the feedback
    ''' routines start the next round, which re-enables them.
    ''' </summary>
    Private Sub boxRisultato_KeyDown(sender As Object, e As KeyEventArgs) Handles BoxRisultato.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' previene il suono "beep"

            ' An empty box is rejected before anything is disabled, so the child can keep typing.
            If BoxRisultato.Text = "" Then
                MessageBox.Show("Inserisci un risultato prima di premere Invio.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            BtnBacchetta.Enabled = False
            BtnCancella.Enabled = False
            Dim userResult As Integer

            ' TryParse also fails on a digit string too long for Integer and shows the
            ' numeric-value message.
            If Integer.TryParse(BoxRisultato.Text, userResult) Then
                BoxRisultato.Enabled = False
                If userResult = risultato Then
                    RispostaEsatta()
                Else
                    RispostaSbagliata()
                End If

            Else
                MessageBox.Show("Inserisci un valore numerico.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the trial. It updates the global progress counters, chooses the closing message by the
    ''' number of trials passed, and tries to play the celebration video. The video end handler then
    ''' shows the message.
    ''' </summary>
    Private Sub Provasuperata()
        PanelButton.Visible = False
        provasuperata1 = True
        ' Incremented on every call, so each completion of this form counts as one more trial
        ' passed. The counter selects the message here and the audio in RegistraControlli.
        provesuperate += 1

        LblInfo.Text = ""
        LblInfo.Enabled = False
        LblPunti.Visible = False

        ' A count outside 1 to 4 leaves the label with its previous text.
        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = "COMPLIMENTI!" & vbCrLf &
                    "HAI LANCIATO IL TUO " & vbCrLf &
                    "PRIMO INCANTESIMO!" & vbCrLf &
                    " TORNA IN AULA " & vbCrLf &
                    " E SCEGLI UN'ALTRA SFIDA."

            Case 2
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf &
                    "HAI LANCIATO IL TUO " & vbCrLf &
                    "SECONDO INCANTESIMO! " & vbCrLf &
                    " TORNA IN AULA " & vbCrLf &
                    " E SCEGLI UN'ALTRA SFIDA"

            Case 3
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf &
                    "HAI LANCIATO IL TUO " & vbCrLf &
                    "TERZO INCANTESIMO!" & vbCrLf &
                    " TORNA IN AULA " & vbCrLf &
                    " E SCEGLI UN'ALTRA SFIDA."

            Case 4
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf &
                    "HAI LANCIATO IL TUO" & vbCrLf &
                    "ULTIMO INCANTESIMO! " & vbCrLf &
                    " TORNA IN AULA. " & vbCrLf &
                    " TI ATTENDE UNA SORPRESA!"

        End Select

        ' If setting up the player throws, the catch path shows the message and re-enables the
        ' return button directly, the same end state the video end handler produces.
        Try
            Dim VideoURL As String = IO.Path.Combine(Application.StartupPath, "Media", "incantesimo_prova1.mp4")
            ' Caricamento diretto del video
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = VideoURL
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
            TableLayoutPanel1.Visible = False

            ' Centres the label using the current client size, before it is brought to the front.
            LblProvaSuperata.Left = (ClientSize.Width - LblProvaSuperata.Width) / 2 ' Centro orizzontale
            LblProvaSuperata.Top = (ClientSize.Height - LblProvaSuperata.Height) / 2 ' Centro verticale
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Reacts only to the play state with value 8. It pauses for a second on the UI thread, then
    ''' hides and closes the player and shows the completion message, leaving only the return button
    ''' enabled.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = 8 Then
            System.Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            ' Clearing URL after close detaches the finished file, so the next Provasuperata loads
            ' the video from scratch.
            AxWindowsMediaPlayer1.URL = ""
            PanelButton.Visible = True
            TableLayoutPanel1.Visible = False
            Bordo1.Visible = True
            Bordo2.Visible = True
            Contenitore.Visible = True
            Contenitore.BackgroundImage = Nothing
            LblProvaSuperata.BringToFront()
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
    ''' Toggles the global reading-aid flag. Hand cursors on the spoken labels mark that hovering
    ''' will play audio, because the registered lambdas read the flag each time.
    ''' </summary>
    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura = True Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            LblProvaSuperata.Cursor = Cursors.Default
        Else
            aiutolettura = True

            ' Playback errors are reported but do not stop the reading aid from being enabled.
            Try
                My.Computer.Audio.Play(System.IO.Path.Combine(Application.StartupPath, "Media", "aiutolettura.wav"), AudioPlayMode.Background)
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
    ''' Confirms before exiting the application.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        Dim risposta As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If risposta = DialogResult.Yes Then
            ' Application.Exit raises FormClosing with reason ApplicationExitCall, so Form_closing
            ' does not ask a second time.
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation only on user-initiated closes, such as the window button or Alt+F4,
    ''' and cancels the close on No.
    ''' </summary>
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If e.CloseReason = CloseReason.UserClosing Then
            Dim risposta As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If risposta = DialogResult.No Then
                e.Cancel = True ' Annulla la chiusura con ALT+F4
            Else
                Application.Exit()
            End If
        End If
    End Sub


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
    ''' Saves the layout for VisibleChanged to restore, stops any background audio and hides the
    ''' form instead of closing it. Score and round state therefore survive until the user returns.
    ''' </summary>
    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same return path as the menu item, for the on-screen button.
    ''' </summary>
    Private Sub BtnAulaPozioni_Click_1(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        FrmIntro.Show()
        Me.Hide()
    End Sub

    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        MessageBox.Show("CONTENUTI" & vbCrLf &
            "- Addizioni con il supporto di simboli grafici." & vbCrLf &
            "OBIETTIVI" & vbCrLf &
            "- Eseguire addizioni con il conteggio di simboli grafici." & vbCrLf &
            "- Eseguire addizioni con addendo zero.", "Informazioni didattiche")
    End Sub

    Private Sub LblInfo_Click(sender As Object, e As EventArgs) Handles LblInfo.Click

    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    ''' <summary>
    ''' Adds a point and shows the score. At 10 points it plays the applause if sounds are on, waits
    ''' 3 seconds and ends the trial. Otherwise it shows positive feedback, waits 2.5 seconds and
    ''' starts a new round.
    ''' </summary>
    Private Async Sub RispostaEsatta()

        punti += 1
        LblPunti.Text = $"PUNTI: {punti}"
        LblPunti.Visible = True

        ' The check is exact equality, so points above 10 never end the trial. After 10 no new
        ' round starts, because only the else branch calls NuovoOggetto.
        If punti = 10 Then
            If suoni = True Then My.Computer.Audio.Play(My.Resources.applauso, AudioPlayMode.Background)
            Await Task.Delay(3000)
            Provasuperata()
        Else
            ' PlayVictorySound blocks until the sound ends, so the 2.5-second wait counts from the
            ' end of the sound.
            PicEsito.BackgroundImage = My.Resources.maghetta_sì
            PicEsito.Visible = True
            If suoni = True Then PlayVictorySound()
            Await Task.Delay(2500)
            NuovoOggetto()
        End If

    End Sub

    ''' <summary>
    ''' Shows negative feedback without changing the score, then starts a new round after 2.5
    ''' seconds, following the same timing rule as a correct answer.
    ''' </summary>
    Private Async Sub RispostaSbagliata()

        ' Also makes the score visible on a wrong first answer, when it still reads 0.
        LblPunti.Text = $"PUNTI: {punti}"
        LblPunti.Visible = True
        PicEsito.BackgroundImage = My.Resources.maghetto_no
        PicEsito.Visible = True
        If suoni = True Then PlayFailureSound()
        Await Task.Delay(2500)
        NuovoOggetto()
    End Sub


End Class
