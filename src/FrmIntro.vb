' Main menu window that launches four addition games and a final ceremony, with menu toggles for
' the reading aid and sounds. At load the form maximizes and links each game button to a spoken
' prompt through AM. Each game button saves the layout with LayoutManager, stops audio, sets the
' shared prova number and opens FrmSceltaLivello modally. Each time the form becomes visible it
' resyncs the menu captions, restores the saved layout, marks passed games and, once provesuperate
' reaches 4, reveals BtnFinale, which saves the layout and hands over to FrmFinale.
Imports System.IO

Public Class FrmIntro

    ' Dichiarazioni a livello di classe
    Dim giocofinito As Boolean = False
    Dim primoingresso As Boolean = True
    ''' <summary>
    ''' Built with the values 500 and 1000; these are passed straight to the AudioManager
    ''' constructor and are not used anywhere else in this form.
    ''' </summary>
    Dim AM As New AudioManager(500, 1000)

    ''' <summary>
    ''' Each lambda returns Nothing while aiutolettura is False and a file under StartupPath\Media
    ''' otherwise. Because the test is inside the lambda, the flag is read each time the lambda
    ''' runs, not once at registration, so toggling the reading aid needs no re-registration.
    ''' </summary>
    Public Sub RegistraControlli()
        AM.Register(Button1, Function()
                                If Not aiutolettura Then Return Nothing
                                Return Path.Combine(Application.StartupPath, "Media", "addizioni_disegnate.wav")
                            End Function, False, True)
        AM.Register(Button2, Function()
                                If Not aiutolettura Then Return Nothing
                                Return Path.Combine(Application.StartupPath, "Media", "addizioni_dita.wav")
                            End Function, False, True)
        AM.Register(Button3, Function()
                                If Not aiutolettura Then Return Nothing
                                Return Path.Combine(Application.StartupPath, "Media", "addizioni_linea.wav")
                            End Function, False, True)
        AM.Register(Button4, Function()
                                If Not aiutolettura Then Return Nothing
                                Return Path.Combine(Application.StartupPath, "Media", "addizioni_da_completare.wav")
                            End Function, False, True)
        AM.Register(BtnFinale, Function()
                                   If Not aiutolettura Then Return Nothing
                                   Return Path.Combine(Application.StartupPath, "Media", "cerimonia.wav")
                               End Function, False, True)
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            ' ORs one extended window style bit into the existing flags, keeping all the others,
            ' before the window handle is created.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    Private Sub FrmIntro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' BtnFinale stays hidden until Form_VisibleChanged sees all four trials passed.
        Me.BtnFinale.Visible = False
        Me.WindowState = FormWindowState.Maximized

        ' Registration happens here once per form instance, after the designer has created the
        ' buttons.
        RegistraControlli()

    End Sub

    'mostra info programma
    Private Sub INFOPROGRAMMAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFOPROGRAMMAToolStripMenuItem.Click
        MessageBox.Show("Corso INCANTESIMI - Versione 1.0" & vbCrLf &
                        "Progettato e realizzato da Laura Bianchi, con la collaborazione di Paolo Neri, che l'autrice ringrazia sentitamente per il preziosissimo supporto tecnico." & vbCrLf &
                        "Data di rilascio: Ottobre 2026" & vbCrLf &
                        "Copyright © 2026 Laura Bianchi. Tutti i diritti riservati." & vbCrLf &
                        "Sito dell'autrice: https://www.sito-autrice.example", "Informazioni sul programma")
    End Sub

    'chiudi app
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ESCIToolStripMenuItem.Click
        ' Chiusura esplicita dell'applicazione
        Dim rispusc As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita",
                                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Application.Exit raises FormClosing with CloseReason.ApplicationExitCall, not
        ' UserClosing, so Form_closing does not ask a second time.
        If rispusc = DialogResult.Yes Then
            Application.Exit() ' Chiusura completa dell'applicazione
        End If
    End Sub

    'conferma chiusura
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Intercetta la pressione del tasto Chiudi (X)
        If e.CloseReason = CloseReason.UserClosing Then
            Dim rispusc As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita",
                                                      MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            ' Only the X button and similar user closes reach this prompt; any other close reason
            ' passes through without a question.
            If rispusc = DialogResult.No Then
                e.Cancel = True ' Annulla la chiusura
            Else
                Application.Exit() ' Chiude completamente l'applicazione
            End If
        End If
    End Sub

    Private Sub AIUTOLETTURAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AIUTOLETTURAToolStripMenuItem.Click
        Dim msg As String

        ' The menu caption always names the action a click will perform, which is the opposite of
        ' the current flag value.
        If aiutolettura Then
            aiutolettura = False
            Me.AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"

        Else
            'stato = attivato
            aiutolettura = True
            Try
                ' The confirmation sound plays only when the aid is turned on; any playback error
                ' is caught and shown, and the flag stays True.
                My.Computer.Audio.Play(Path.Combine(Application.StartupPath, "Media", "aiutolettura.wav"), AudioPlayMode.Background)     ' suono
            Catch ex As Exception
                MessageBox.Show("Errore durante la riproduzione del suono: " & ex.Message)
            End Try


            msg = "HAI ATTIVATO L'AIUTO ALLA LETTURA. PASSA IL MOUSE SUL TESTO PER SENTIRE IL COMANDO VOCALE"
            ' Empty arguments leave the default OK button and the application title in the
            ' caption.
            MsgBox(msg, , )
            Me.AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Salva receives this form before another window takes over; Form_VisibleChanged later
        ' reads LayoutManager's LastState, LastSize and LastLocation.
        Call LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        prova = 1
        ' ShowDialog blocks here until FrmSceltaLivello closes; prova must be set before that
        ' call, and this form is not hidden.
        FrmSceltaLivello.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        prova = 2
        FrmSceltaLivello.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        prova = 3
        FrmSceltaLivello.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        prova = 4
        FrmSceltaLivello.ShowDialog()
    End Sub

    Private Sub BtnFinale_Click(sender As Object, e As EventArgs) Handles BtnFinale.Click
        Call LayoutManager.Salva(Me)
        My.Computer.Audio.Stop()
        ' Unlike the game buttons, this opens FrmFinale modelessly and hides this form, which
        ' raises VisibleChanged with Visible False.
        FrmFinale.Show()
        Me.Hide()
    End Sub

    Private Sub INFODIDATTICHEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INFODIDATTICHEToolStripMenuItem.Click
        MessageBox.Show("CORSO INCANTESIMI fa parte della suite di programmi didattici  di matematica per la classe prima, MATHMAGICSCHOOL." & vbCrLf &
                        "Propone 4 giochi, volti a verificare e consolidare la comprensione del significato di ADDIZIONE e  l'utilizzo di diverse TECNICHE DI CALCOLO.", "Informazioni sul programma"
    )
    End Sub

    'attiva/disattiva suoni
    Private Sub DISATTIVASUONIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DISATTIVASUONIToolStripMenuItem.Click
        ' Same pattern as the reading-aid toggle: the caption shows the next action, not the
        ' current state.
        If suoni Then
            suoni = False
            Me.DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
        Else
            suoni = True
            Me.DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        End If

    End Sub

    ' Gestione della visibilità dopo la costruzione del form
    Private Async Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' Captions are rebuilt from the flags on every showing, so they match whatever values the
        ' flags hold at that moment.
        If Me.Visible = True Then
            ' Codice da eseguire quando il form diventa visibile
            If Not aiutolettura Then
                Me.AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
            Else
                Me.AIUTOLETTURAToolStripMenuItem.Text = "DISATTIVA AIUTO LETTURA"
            End If
            If suoni = False Then
                Me.DISATTIVASUONIToolStripMenuItem.Text = "ATTIVA SUONI"
            Else
                Me.DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
            End If


            ' primoingresso starts True and is cleared right after the first play, so the welcome
            ' sound plays only on the first showing of this instance.
            If primoingresso Then
                My.Computer.Audio.Play(Path.Combine(Application.StartupPath, "Media", "benvenuti.wav"), AudioPlayMode.Background)
                primoingresso = False
            End If

            ' The saved size and position are applied only for a Normal state; otherwise the form
            ' keeps its current state, maximized since Load.
            If LayoutManager.LastState = FormWindowState.Normal Then
                Me.WindowState = LayoutManager.LastState
                Me.Size = LayoutManager.LastSize
                If LayoutManager.HasLocation Then
                    ' Manual start position is set so the assigned Location is kept instead of
                    ' being replaced by a computed one.
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = LayoutManager.LastLocation
                End If
            End If

            ' A passed game's button loses its text, shows a stretched image and is disabled, so
            ' that game cannot be started again.
            If provasuperata1 Then
                Button1.Text = ""
                Button1.BackgroundImageLayout = ImageLayout.Stretch
                Button1.BackgroundImage = My.Resources.btn_luminos
                Button1.Enabled = False
            End If
            If provasuperata2 Then
                Button2.Text = ""
                Button2.Enabled = False
                Button2.BackgroundImageLayout = ImageLayout.Stretch
                Button2.BackgroundImage = My.Resources.btn_mani
            End If

            If provasuperata3 Then
                Button3.Enabled = False
                Button3.Text = ""
                Button3.BackgroundImageLayout = ImageLayout.Stretch
                Button3.BackgroundImage = My.Resources.btn_difesa
            End If
            If provasuperata4 Then
                Button4.Enabled = False
                Button4.Text = ""
                Button4.BackgroundImageLayout = ImageLayout.Stretch
                Button4.BackgroundImage = My.Resources.btn_frizza
            End If
        End If
        ' This test sits outside the Visible check, so it also runs when the form is hidden.
        If provesuperate = 4 Then

            giocofinito = True

            ' Ritarda
            Await Task.Delay(200)
            'conclusione dell'avventura

            If Me.Visible = True Then
                Dim percorso As String = Path.Combine(Application.StartupPath, "Media", "complimenti_finale.wav")
                My.Computer.Audio.Play(percorso, AudioPlayMode.Background)     ' suono
            End If

            ' Mostra i bottoni solo dopo il delay
            LblInfo.Text = "COMPLIMENTI!  HAI SUPERATO LE 4 PROVE E CONCLUSO BRILLANTEMENTE IL CORSO DI INCANTESIMI!"
            ' Centers the button horizontally; with a 1201 pixel client width and a 300 pixel
            ' button, 901 / 2 = 450.5, and CInt rounds half to even, giving 450.
            BtnFinale.Left = CInt((Me.ClientSize.Width - BtnFinale.Width) / 2)
            BtnFinale.Visible = True

            ' Reapplies the saved window state after the label and button changes.
            Me.WindowState = LayoutManager.LastState
        End If


    End Sub


End Class
