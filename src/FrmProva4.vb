' Runs one round of a game in which the child types the missing addend of a sum, and each correct
' answer turns one of ten pinwheel pictures into its 'frizzata' image. BtnVia_Click scales the
' layout and calls NuovoOggetto, which draws two numbers by level and progress and lays out the
' sum. The Enter key in BoxRisultato checks the entry and hands off to RispostaEsatta or
' RispostaSbagliata, and both of these wait and then call NuovoOggetto again. After ten correct
' answers Provasuperata raises the shared passed-trials count and plays a video; the
' PlayStateChange handler catches the video's end and reveals the closing message. Flags such as
' suoni, aiutolettura, livello and provesuperate are declared outside this class and are read and
' written here, and LayoutManager carries the window size and state between forms.
Imports System.Media
Imports System.IO
Imports WMPLib
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.ComponentModel

Public Class FrmProva4
    ''' <summary>
    ''' Integer division by 2 splits the spare client space evenly. For example, a client 1200 wide
    ''' and a player 800 wide give Left = 200. The player is only moved here, never resized, so a
    ''' player larger than the client gets a negative offset.
    ''' </summary>
    Private Sub CentraMediaPlayer()
        'Il media player viene centrato e adattato allo schermo.
        AxWindowsMediaPlayer1.Left = (Me.ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        AxWindowsMediaPlayer1.Top = (Me.ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub
    ''' <summary>
    ''' Runs on every resize, so the player stays centred when the window is maximized or restored.
    ''' </summary>
    Private Sub FrmProva4_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Ricentra il media player
        CentraMediaPlayer()
    End Sub
    ''' <summary>
    ''' Raised both when the form is shown and when it is hidden. When the form comes back from
    ''' FrmIntro, this re-applies the window state saved by LayoutManager.Salva and rebuilds the
    ''' menu texts from the shared suoni and aiutolettura flags, so the texts match flags this form
    ''' does not own.
    ''' </summary>
    Private Sub FrmProva4_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' Ripristina lo stato salvato
        Me.WindowState = LayoutManager.LastState
        'Gestisce i suoni
        If suoni = True Then
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        End If
        'Gestione aiuto lettura
        If aiutolettura = False Then
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        Else
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If

        ' Ripristina dimensioni e posizione solo se NON massimizzato
        If LayoutManager.LastState = FormWindowState.Normal Then
            Me.Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = LayoutManager.LastLocation
            End If
        End If
    End Sub
    ''' <summary>
    ''' One instance per form. RegistraControlli gives it five controls, each paired with a function
    ''' that yields a wav path or Nothing.
    ''' </summary>
    Dim AM As New AudioManager(500, 1000)
    ''' <summary>
    ''' Each lambda reads the fields when it is invoked, not when it is registered. So current
    ''' values of aiutolettura, viagioco, leggilabel, rispostagiusta and provesuperate decide the
    ''' path, and toggling reading help needs no re-registration. Every function falls back to
    ''' Nothing when reading help is off or its own condition is not met.
    ''' </summary>
    Public Sub RegistraControlli()
        ' The task instruction is offered only after Load has started the intro audio and cleared
        ' primoingresso, and after BtnVia has set viagioco.
        AM.Register(LblInfo, Function()
                                 If aiutolettura Then
                                     If Not primoingresso And viagioco = True Then
                                         Return System.IO.Path.Combine(Application.StartupPath, "Media", "consegna_prova4.wav")
                                     End If
                                 End If
                                 Return Nothing
                             End Function, False, True)
        AM.Register(BtnVia, Function()
                                If aiutolettura Then
                                    Return System.IO.Path.Combine(Application.StartupPath, "Media", "btn_via.wav")
                                End If
                                Return Nothing
                            End Function, False, True)
        ' leggilabel is true only between an answer being checked and the next NuovoOggetto, so
        ' the outcome clip matches the comment currently on screen; rispostagiusta chooses between
        ' praise and error.
        AM.Register(LblCommento, Function()
                                     If aiutolettura Then
                                         If leggilabel = True Then
                                             If rispostagiusta = True Then
                                                 Return System.IO.Path.Combine(Application.StartupPath, "Media", "molto_bene.wav")
                                             Else
                                                 Return System.IO.Path.Combine(Application.StartupPath, "Media", "errore.wav")
                                             End If
                                         End If
                                     End If
                                     Return Nothing
                                 End Function, False, True)
        AM.Register(BtnAulaPozioni, Function()
                                        If aiutolettura Then
                                            Return System.IO.Path.Combine(Application.StartupPath, "Media", "ritorna_aula.wav")
                                        End If
                                        Return Nothing
                                    End Function, False, True)


        ' Chooses the clip from the total number of passed trials, matching the message
        ' Provasuperata writes. A count outside 1 to 4 yields Nothing.
        AM.Register(LblProvaSuperata, Function()
                                          If aiutolettura Then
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
                                          End If
                                          Return Nothing
                                      End Function, False, True)
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            ' Antiflickering
            Dim cpx As CreateParams = MyBase.CreateParams
            ' WS_EX_COMPOSITED makes Windows paint the form and its child controls bottom-to-top
            ' with double buffering, which reduces flicker when many panels and animated pictures
            ' are shown or resized together.
            cpx.ExStyle = cpx.ExStyle Or &H2000000  ' WS_EX_COMPOSITED
            Return cpx
        End Get
    End Property
    ''' <summary>
    ''' Correct answers in the current round, from 0 to 10. It picks both the pinwheel to change and
    ''' whether the first or the second addend is asked.
    ''' </summary>
    Dim punti As Integer = 0
    Dim aiuto As Boolean = False
    ''' <summary>
    ''' Ten slots, indices 0 to 9. BtnVia_Click fills them in the order in which the pinwheels get
    ''' frizzate.
    ''' </summary>
    Dim Arraygirandole(9) As PictureBox
    Dim sorteggio As New Random
    ''' <summary>
    ''' Stays true until Load has started the intro audio, and until then it keeps the instruction
    ''' clip for LblInfo silent.
    ''' </summary>
    Dim primoingresso As Boolean = True
    ''' <summary>
    ''' PlaySync blocks the UI thread until the clip ends, so a caller's following Task.Delay starts
    ''' only after the sound. Any playback error is swallowed, so a missing or unreadable sound does
    ''' not interrupt the game.
    ''' </summary>
    Private Sub PlaySoundFromResources(resStream As UnmanagedMemoryStream)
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
    Dim dragOffset As Point ' dichiara dragOffset come variabile a livello di modulo
    ''' <summary>
    ''' The two addends of the current sum. Which one is hidden depends on tipo.
    ''' </summary>
    Dim primonumero As Integer
    Dim secondonumero As Integer
    ''' <summary>
    ''' Last value drawn for each addend, used to reject an immediate repeat. Both start at 0, so
    ''' the very first draw of either addend can never be 0.
    ''' </summary>
    Dim controlloprimonumero As Integer
    Dim controllosecondonumero As Integer
    Dim risultato As Integer
    ''' <summary>
    ''' Set by BtnVia_Click, and never cleared in this class.
    ''' </summary>
    Dim viagioco As Boolean = False
    Dim risposta As Integer
    Dim PosizioneOggetto As Point
    ''' <summary>
    ''' Outcome of the last checked answer, read by the LblCommento clip function.
    ''' </summary>
    Dim rispostagiusta As Boolean = False
    ''' <summary>
    ''' Ratio of Contenitore's current size to the 790 x 536 reference size in initSize_contenitore.
    ''' </summary>
    Dim Scalex As Single
    Dim scaley As Single
    ''' <summary>
    ''' 1 hides the second addend and 2 hides the first; NuovoOggetto sets it from punti.
    ''' </summary>
    Dim tipo As Integer

    ''' <summary>
    ''' True from the moment an answer is checked until the next NuovoOggetto.
    ''' </summary>
    Dim leggilabel As Boolean = False

    'Gestione gif
    Private SharedGif As Image
    Private offset As Point
    Private iniLoc As Point
    ''' <summary>
    ''' Reference size that the pixel numbers in BtnVia_Click and NuovoOggetto refer to.
    ''' </summary>
    Private initSize_contenitore As Size = New Size(790, 536)

    ''' <summary>
    ''' Control characters pass so Backspace works, and Enter passes so KeyDown can handle it.
    ''' Ctrl+V is also a control character, so pasted text is not filtered here; TryParse in KeyDown
    ''' still rejects it.
    ''' </summary>
    Private Sub boxRisultato_Keypress(sender As Object, e As KeyPressEventArgs) Handles BoxRisultato.KeyPress
        ' Permette solo numeri, tasto backspace e tasto invio
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Cr Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Only Enter is handled. The entry is compared with the hidden addend: secondonumero for tipo
    ''' 1 and primonumero for tipo 2. For example, with 4 + _ = 9, typing 5 equals secondonumero and
    ''' leads to RispostaEsatta.
    ''' </summary>
    Private Sub boxRisultato_KeyDown(sender As Object, e As KeyEventArgs) Handles BoxRisultato.KeyDown
        ' Gestisce il tasto Invio
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' Sopprime il suono standard del Windows
            ' Controlla se il risultato è stato inserito
            If BoxRisultato.Text = "" Then

                MessageBox.Show("Inserisci un risultato prima di premere Invio.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Prova a convertire il testo in intero
            Dim risultatoInserito As Integer
            If Integer.TryParse(BoxRisultato.Text, risultatoInserito) Then
                ' leggilabel is raised before the outcome so the LblCommento clip can report it.
                ' Disabling the box blocks a second Enter during the delay inside RispostaEsatta
                ' or RispostaSbagliata, and NuovoOggetto enables it again.
                leggilabel = True
                BoxRisultato.Enabled = False

                Select Case tipo
                    Case 1
                        If risultatoInserito = secondonumero Then
                            rispostagiusta = True
                            RispostaEsatta()
                        Else
                            rispostagiusta = False
                            RispostaSbagliata()
                        End If

                    Case 2
                        If risultatoInserito = primonumero Then
                            rispostagiusta = True
                            RispostaEsatta()
                        Else
                            rispostagiusta = False
                            RispostaSbagliata()
                        End If
                End Select
            Else

                ' Reached only when TryParse fails. With digits-only typing that means a number
                ' too large for Integer, such as 99999999999, or pasted text.
                MessageBox.Show("Inserisci un valore numerico.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends the round: it hides the game panels, records the pass in provasuperata4 and in the
    ''' shared provesuperate count, writes a message chosen by that count, and starts the reward
    ''' video. The end screen appears from the PlayStateChange handler when the video finishes, or
    ''' at once from the Catch block if the player throws.
    ''' </summary>
    Private Sub Provasuperata()
        PanelButton.Visible = False
        PanelAddizione.Visible = False
        provasuperata4 = True
        provesuperate = provesuperate + 1

        LblInfo.Text = ""
        LblInfo.Enabled = False
        LblInfo.Visible = False
        ' Count 4 gets a different closing line. A count above 4 leaves the label's previous text
        ' in place.
        Select Case provesuperate
            Case 1
                LblProvaSuperata.Text = "COMPLIMENTI!" & vbCrLf & "HAI LANCIATO IL TUO " & vbCrLf & "PRIMO INCANTESIMO!" & vbCrLf & " TORNA IN AULA " & vbCrLf &
                " E SCEGLI UN'ALTRA SFIDA."
            Case 2
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI LANCIATO IL TUO " & vbCrLf & "SECONDO INCANTESIMO! " & vbCrLf & " TORNA IN AULA " & vbCrLf &
                " E SCEGLI UN'ALTRA SFIDA."
            Case 3
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI LANCIATO IL TUO " & vbCrLf & "TERZO INCANTESIMO!" & vbCrLf & " TORNA IN AULA " & vbCrLf &
                " E SCEGLI UN'ALTRA SFIDA."
            Case 4
                LblProvaSuperata.Text = "COMPLIMENTI! " & vbCrLf & "HAI LANCIATO IL TUO" & vbCrLf & "ULTIMO INCANTESIMO! " & vbCrLf & " TORNA IN AULA. " & vbCrLf &
             " TI ATTENDE UNA SORPRESA!"
        End Select
        ' Gestione riproduzione video con controllo errori
        Try
            Dim videoPath As String = Path.Combine(Application.StartupPath, "Media", "incantesimo_prova4.mp4")
            ' uiMode "none" hides the player's own buttons, and stretchToFit scales the video to
            ' the control.
            AxWindowsMediaPlayer1.uiMode = "none"
            AxWindowsMediaPlayer1.settings.volume = 80
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = videoPath
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            ' Fallback: mostra il messaggio e BtnVia senza video
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
            PanelButton.Visible = True
            Contenitore.Visible = True
            Bordo1.Visible = False
            Bordo2.Visible = False
            BtnAulaPozioni.Enabled = True
            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            LblProvaSuperata.Image = My.Resources.cornice_provasuperata4
            LblProvaSuperata.Visible = True
            LblProvaSuperata.BringToFront()
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
            PicLineaNumeri.Visible = False
        End Try
    End Sub
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' State 8 is MediaEnded in Windows Media Player, and every other state is ignored.
        ' Thread.Sleep holds the last frame for a second but also freezes the UI for that time.
        ' Closing the player and clearing URL releases the video file before the end screen is
        ' built.
        If e.newState = 8 Then
            Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = "" 'AxWindowsMediaPlayer1.URL = "" fa persino liberare il file video da "memoria", consentendogli di non creare stalli in chiusura!
            PanelButton.Visible = True
            Bordo1.Visible = True
            Bordo2.Visible = True
            Contenitore.Visible = True
            Contenitore.BackgroundImage = Nothing
            LblProvaSuperata.BringToFront()
            LblProvaSuperata.Image = My.Resources.cornice_provasuperata4
            LblProvaSuperata.Visible = True

            BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula
            BtnAulaPozioni.Enabled = True
            TableLayoutPanel2.Visible = False
            BtnVia.Enabled = False
            BtnVia.Cursor = Cursors.Default
            PicLineaNumeri.Visible = False
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If
    End Sub
    ''' <summary>
    ''' Turning help on plays an announcement and waits on a modal box before switching the label
    ''' cursors to Hand. Turning it off restores the Default cursors.
    ''' </summary>
    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        If aiutolettura = True Then
            aiutolettura = False
            LblInfo.Cursor = Cursors.Default
            AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            LblProvaSuperata.Cursor = Cursors.Default

        Else
            ' Riproduce il suono
            aiutolettura = True
            Try
                ' Without a mode, My.Computer.Audio.Play plays in the background, so the clip
                ' keeps playing while the message box is open.
                My.Computer.Audio.Play(Path.Combine(Application.StartupPath, "Media", "aiutolettura.wav"))
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try

            ' Mostra messaggio modale (l'utente deve premere OK)
            MsgBox("HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE", MsgBoxStyle.OkOnly + MsgBoxStyle.ApplicationModal)

            ' A messaggio chiuso, imposta cursori e testo
            LblInfo.Cursor = Cursors.Hand
            LblProvaSuperata.Cursor = Cursors.Hand
            AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub

    ''' <summary>
    ''' Application.Exit closes the forms with CloseReason.ApplicationExitCall, so Form_closing does
    ''' not ask a second time.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        ' Mostra finestra di dialogo per confermare l'uscita
        Dim risultato As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If risultato = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Only closes started by the user, such as the title-bar X or Alt+F4, are confirmed; closes
    ''' from Application.Exit or from a Windows shutdown pass straight through. On Yes,
    ''' Application.Exit also closes the other forms, including hidden ones, so the application
    ''' ends.
    ''' </summary>
    Private Sub Form_closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Mostra finestra di dialogo per confermare la chiusura della finestra
        If e.CloseReason = CloseReason.UserClosing Then
            Dim risultatochiusura As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If risultatochiusura = DialogResult.No Then
                e.Cancel = True
            Else
                'Libera le eventuali risorse presenti sul FromClosed invece che sul FormClosing.
                Application.Exit()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only flips the shared suoni flag and the menu text. Sounds already playing keep going.
    ''' </summary>
    Private Sub DisattivaSuoniToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        'Gestisce l'abilitazione/disabilitazione dei suoni
        If suoni = True Then
            suoni = False
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
    End Sub
    'Permette di tornare in Aula
    Private Sub TORNAINAULAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TORNAINAULAToolStripMenuItem.Click
        ' The layout is saved before hiding so VisibleChanged can restore it later, and audio
        ' started with My.Computer.Audio is stopped so it does not continue over FrmIntro. The
        ' form is hidden, not closed, so punti and the pinwheel images keep their state.
        LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        ' Mostra la mappa e nasconde quella corrente
        FrmIntro.Show()
        Me.Hide()

    End Sub
    ''' <summary>
    ''' Same sequence as the TORNA IN AULA menu item. BtnVia_Click disables this button, and only
    ''' the end-screen code enables it again.
    ''' </summary>
    Private Sub BtnAulaPozioni_Click_1(sender As Object, e As EventArgs) Handles BtnAulaPozioni.Click
        ' Salva lo stato del form corrente
        LayoutManager.Salva(Me)
        ' Interrompe tutti i suoni
        My.Computer.Audio.Stop()
        ' Mostra la mappa e nasconde quella corrente
        FrmIntro.Show()
        Me.Hide()
    End Sub

    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        MessageBox.Show("CONTENUTI" & vbCrLf &
                        "- Addizioni con addendo mancante." & vbCrLf &
                        "OBIETTIVI" & vbCrLf &
                        "- Completare addizioni con il primo o il secondo addendo mancante." & vbCrLf &
                        "- Completare addizioni con addendo zero.",
                        "Informazioni didattiche")
    End Sub
    ''' <summary>
    ''' The base call runs first so FormClosed handlers see the form as it was, and then the shared
    ''' GIF is released.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        ' Assicura il rilascio se questo Form fosse l'unico rimasto
        If SharedGif IsNot Nothing Then SharedGif.Dispose()
    End Sub
    ''' <summary>
    ''' Because Load is Async, the handler returns at the Await on first entry. The hiding of
    ''' Contenitore, the menu text and RegistraControlli then run about 200 ms later on the UI
    ''' thread, so the form can briefly appear with its designer layout.
    ''' </summary>
    Private Async Sub FrmProva4_load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        'Carica la gif
        SharedGif = My.Resources.girandola
        BtnVia.Enabled = True

        If primoingresso Then
            ' Delay senza bloccare UI
            Await Task.Delay(200)
            Dim audioPath As String = Path.Combine(Application.StartupPath, "Media", "info_prova4.wav")
            ' Plays in the background, so Load carries on at once.
            My.Computer.Audio.Play(audioPath)
            primoingresso = False
        End If
        Contenitore.Visible = False
        BtnAulaPozioni.Visible = True
        Bordo1.Visible = False
        Bordo2.Visible = False
        TableLayoutPanel2.Visible = False
        CentraMediaPlayer()
        'Gestione suoni
        If suoni = False Then
            DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If
        LblInfo.Text = "PER SUPERARE LA PROVA DEVI ESERCITARTI CON L'INCANTESIMO " &
         "E FRIZZARE TUTTE LE GIRANDOLE! " &
         "PREMI VIA E SEGUI I COMANDI."
        RegistraControlli()
    End Sub
    ''' <summary>
    ''' Starts the game. It builds the pinwheel array, scales the panels from the reference size,
    ''' switches to the game background, and disables BtnVia and BtnAulaPozioni until the round
    ''' ends. For example, a Contenitore of 1185 x 804 gives both scales 1.5, so PanelAddizione
    ''' becomes 645 x 195 and sits CInt(172.5) = 172 pixels from the top.
    ''' </summary>
    Private Async Sub BtnVia_Click(sender As Object, e As EventArgs) Handles BtnVia.Click
        viagioco = True
        'Dimensionamento

        Contenitore.BackgroundImage = My.Resources.sfondoprato

        Arraygirandole = {girandola1, girandola2, girandola3, girandola4, girandola5, girandola6, girandola7, girandola8, girandola9, girandola10}

        Scalex = Contenitore.Width / initSize_contenitore.Width
        scaley = Contenitore.Height / initSize_contenitore.Height
        PanelAddizione.BackColor = Color.FromArgb(167, 205, 133)
        ' The scales were just taken from Contenitore itself, so this reproduces its current size
        ' up to rounding.
        Contenitore.Size = New Size(CInt(initSize_contenitore.Width * Scalex), CInt(initSize_contenitore.Height * scaley))
        PanelAddizione.Size = New Size(430 * Scalex, 130 * scaley)
        PanelAddizione.Location = New Point(CInt((Contenitore.Width - PanelAddizione.Width) / 2), CInt(115 * scaley))
        LblAddizione1.Width = 160 * Scalex
        LblAddizione1.Height = 130 * scaley
        LblAddizione2.Width = 160 * Scalex
        LblAddizione2.Height = 130 * scaley

        ' Every pinwheel starts on the same animated GIF, and RispostaEsatta then replaces the
        ' images one by one.
        For i As Integer = 0 To 9
            Arraygirandole(i).Width = 120 * Scalex
            Arraygirandole(i).Height = 120 * scaley
            Arraygirandole(i).Image = SharedGif
        Next
        PanelButton.Visible = True
        Contenitore.Visible = True
        Contenitore.BackgroundImage = My.Resources.sfondoprato
        Contenitore.BackgroundImageLayout = ImageLayout.Stretch

        Bordo1.Visible = True
        Bordo2.Visible = True
        Me.BackgroundImage = My.Resources.Textureprova4
        Me.BackgroundImageLayout = ImageLayout.Tile
        BtnAulaPozioni.BackgroundImage = My.Resources.sfondo_puls_aula_disatt
        BtnAulaPozioni.Enabled = False
        TableLayoutPanel2.Visible = True
        LblInfo.Text = "COMPLETA L'ADDIZIONE CON IL NUMERO MANCANTE " &
                       "E PREMI INVIO. OSSERVA LA LINEA DEI NUMERI" &
                       " E SEGUI LE INDICAZIONI."
        BtnVia.Enabled = False
        BtnVia.BackgroundImage = My.Resources.sfondo_puls_via_disatt
        NuovoOggetto()
    End Sub
    ''' <summary>
    ''' Draws a new sum and lays it out. Random.Next excludes its upper bound. At level 1 both
    ''' addends run from 0 to 8 with sums from 1 to 9. At level 2, tipo 1 draws a first addend from
    ''' 5 to 18 and a second from 0 to 9, while tipo 2 draws a first from 0 to 9 and a second from
    ''' 10 to 18; both keep sums up to 20.
    ''' </summary>
    Public Async Sub NuovoOggetto()
        leggilabel = False
        'Ridefinisco scalex e scaley perchè potrebbero cambiare nel tempo, se l'utente fa Massimizza o Ripristina
        Scalex = Contenitore.Width / initSize_contenitore.Width
        scaley = Contenitore.Height / initSize_contenitore.Height
        BoxRisultato.Clear()
        ' The first six correct answers (punti 0 to 5) ask for the second addend and the last four
        ' ask for the first. A wrong answer leaves punti, and therefore the type, unchanged.
        If punti < 6 Then
            tipo = 1 ' inserimento secondo numero
        Else
            tipo = 2 'inserimento primo numero
        End If
        Select Case livello
            Case 1
                ' The inner loops reject a repeat of the last value for each addend, and the
                ' control values are updated even when the outer loop rejects the sum. For
                ' example, 6 and 5 at level 1 sum to 11, so both are drawn again, now avoiding 6
                ' and 5.
                Do
                    Do
                        primonumero = sorteggio.Next(0, 9)
                    Loop Until primonumero <> controlloprimonumero
                    controlloprimonumero = primonumero
                    Do
                        secondonumero = sorteggio.Next(0, 9)
                    Loop Until secondonumero <> controllosecondonumero
                    controllosecondonumero = secondonumero
                    ' Controllo il risultato prima di uscire dal ciclo
                Loop Until (primonumero + secondonumero < 10) And (primonumero + secondonumero > 0)
                PicLineaNumeri.BackgroundImage = My.Resources.linea10_no_trasp
            Case 2
                If tipo = 1 Then
                    Do
                        Do
                            primonumero = sorteggio.Next(5, 19)
                        Loop Until primonumero <> controlloprimonumero
                        controlloprimonumero = primonumero
                        Do
                            secondonumero = sorteggio.Next(0, 10)
                        Loop Until secondonumero <> controllosecondonumero
                        controllosecondonumero = secondonumero
                        ' Controllo il risultato prima di uscire dal ciclo
                    Loop Until primonumero + secondonumero < 21 And primonumero + secondonumero > 0
                ElseIf tipo = 2 Then
                    Do
                        Do
                            primonumero = sorteggio.Next(0, 10)
                        Loop Until primonumero <> controlloprimonumero
                        controlloprimonumero = primonumero
                        Do
                            secondonumero = sorteggio.Next(10, 19)
                        Loop Until secondonumero <> controllosecondonumero
                        controllosecondonumero = secondonumero
                        ' Controllo il risultato prima di uscire dal ciclo
                    Loop Until primonumero + secondonumero < 21 And primonumero + secondonumero > 0
                End If
                PicLineaNumeri.BackgroundImage = My.Resources.lineanumeri_no_trasp
        End Select

        ' The result is shown to the child, and the hidden addend is what must be typed.
        risultato = primonumero + secondonumero
        ' The tipo 1 row reads like "7 + [ ] = 10": LblAddizione1 at the left, then the box, then
        ' LblAddizione2 after the box.
        If tipo = 1 Then
            LblAddizione1.Location = New Point(0, 0)
            LblAddizione2.Location = New Point((LblAddizione1.Width + BoxRisultato.Width), 0)
            BoxRisultato.Location = New Point(LblAddizione1.Width, 15 * scaley)

            LblAddizione1.Visible = True
            LblAddizione2.Visible = True

            LblAddizione1.Text = String.Format("{0} +", primonumero)

            LblAddizione2.Text = String.Format("= {0}", risultato)
            LblCommento.Text = String.Format("PARTI DA {0}. CONTA QUANTI PASSI DEVI  FARE PER ARRIVARE A {1}. ", primonumero, risultato)
        ElseIf tipo = 2 Then
            LblAddizione1.Text = String.Format("+ {0}", secondonumero)
            LblAddizione2.Text = String.Format("= {0}", risultato)
            BoxRisultato.Location = New Point(5, 15 * scaley)
            LblAddizione1.Location = New Point(BoxRisultato.Width + 5, 0)
            LblCommento.Text = String.Format("PARTI DA {0}. CONTA QUANTI PASSI DEVI  FARE PER ARRIVARE A {1}. ", secondonumero, risultato)
        End If

        LblAddizione1.Visible = True
        LblAddizione2.Visible = True
        PanelAddizione.Visible = True
        PicLineaNumeri.Visible = True
        PanelAddizione.BringToFront()

        BoxRisultato.BringToFront()
        BoxRisultato.Enabled = True
        BoxRisultato.Visible = True

        ' Focus lets the child type straight away without clicking the box.
        BoxRisultato.Focus()
    End Sub

    ''' <summary>
    ''' The Awaits keep the UI responsive during the pauses, but the victory sound has already
    ''' blocked it for its length through PlaySync. punti is incremented first, so the first correct
    ''' answer changes Arraygirandole(0) and the tenth changes Arraygirandole(9).
    ''' </summary>
    Private Async Sub RispostaEsatta()
        PanelAddizione.Visible = False
        PicLineaNumeri.Visible = False
        punti = punti + 1
        ' Mostra la girandola frizzata su Arraygirandole(punti-1)
        Arraygirandole(punti - 1).Image = My.Resources.girandola_frizzata
        LblCommento.Text = "MOLTO BENE! INCANTESIMO RIUSCITO!"
        If suoni = True Then
            PlayVictorySound()
        End If
        ' Se ho raggiunto 10 punti (completato tutte le girandole)
        If punti = 10 Then
            ' Effetto speciale finale
            If suoni = True Then
                ' At ten points, the applause plays in the background while the final field image
                ' stays for 2 seconds before Provasuperata.
                My.Computer.Audio.Play(My.Resources.applauso, AudioPlayMode.Background)
            End If
            Contenitore.BackgroundImage = My.Resources.sfondoprato_finale
            ' Aspetto 2000 ms senza bloccare la UI
            Await Task.Delay(2000)
            ' Ora chiamo Provasuperata() in modo sincrono
            Provasuperata()
        Else
            ' Se non ho ancora completato tutto, posso procedere con un nuovo oggetto
            Await Task.Delay(1500)
            NuovoOggetto()
        End If
    End Sub

    ''' <summary>
    ''' The sum stays visible with the wrong entry in the disabled box for 2.5 seconds. NuovoOggetto
    ''' then clears it and draws a new sum, and punti does not change.
    ''' </summary>
    Private Async Sub RispostaSbagliata()
        PicLineaNumeri.Visible = False
        LblCommento.Text = "AHI AHI! HAI FATTO UN ERRORE!"
        If suoni = True Then
            PlayFailureSound()
        End If
        ' Aspetto 2500 ms senza bloccare la UI
        Await Task.Delay(2500)
        ' Ora chiamo NuovoOggetto() in sincrono
        NuovoOggetto()
    End Sub
End Class
