Imports System.Drawing.Printing
Imports System.IO

Public Class FrmFinale
    Private primoingresso As Boolean = True
    Private AM As New AudioManager(500, 1000)

    Public Sub RegistraControlli()
        ' The lambda reads aiutolettura each time AM calls it, not at registration, so a later
        ' change to the flag takes effect.
        AM.Register(BtnAttestato, Function() If(aiutolettura, Path.Combine(Application.StartupPath, "Media", "guarda_attestato.wav"), Nothing), False, True)
        AM.Register(BtnScarica, Function() If(aiutolettura, Path.Combine(Application.StartupPath, "Media", "scarica_attestato.wav"), Nothing), False, True)
        AM.Register(BtnLettera, Function() If(aiutolettura, Path.Combine(Application.StartupPath, "Media", "scopri_lettera.wav"), Nothing), False, True)
        AM.Register(BtnScaricaLettera, Function() If(aiutolettura, Path.Combine(Application.StartupPath, "Media", "scarica_lettera.wav"), Nothing), False, True)
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' With this style Windows paints the form and its children bottom-to-top with double
            ' buffering, which reduces flicker when controls move.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If LayoutManager.LastState = FormWindowState.Normal Then
            Me.WindowState = LayoutManager.LastState
            Me.Size = LayoutManager.LastSize
            If LayoutManager.HasLocation Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = LayoutManager.LastLocation
            End If
        End If
    End Sub

    ''' <summary>
    ''' Worked example: with a client width of 1200 and a player 1008 wide, Left = 96.
    ''' </summary>
    Private Sub CentraMediaPlayer()
        ' Calcola la posizione orizzontale per centrare
        AxWindowsMediaPlayer1.Left = (ClientSize.Width - AxWindowsMediaPlayer1.Width) \ 2
        ' Calcola la posizione verticale per centrare
        AxWindowsMediaPlayer1.Top = (ClientSize.Height - AxWindowsMediaPlayer1.Height) \ 2
    End Sub

    Private Sub Frmfinale_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CentraMediaPlayer()

    End Sub

    Private Sub BtnScarica_Click(sender As Object, e As EventArgs) Handles BtnScarica.Click
        StampaImmaginePDF()

    End Sub

    Public Sub StampaImmaginePDF()
        Dim filePath As String = "AttestatoCorsoIncantesimi.pdf"
        ' Crea un oggetto SaveFileDialog per scegliere il percorso e il nome del file
        Using saveFileDialog As New SaveFileDialog()
            saveFileDialog.FileName = filePath ' Nome suggerito per il file
            saveFileDialog.Filter = "Documenti PDF (*.pdf)|*.pdf" ' Filtro per i file PDF
            saveFileDialog.DefaultExt = "pdf" ' Estensione predefinita
            saveFileDialog.AddExtension = True

            ' Mostra la finestra di dialogo e verifica se l'utente ha scelto un file
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                ' Crea una copia Bitmap di PicAttestato
                Dim bitmap As New Bitmap(PicAttestato.Width, PicAttestato.Height)
                ' DrawToBitmap captures the control at its on-screen size (810 x 516 in the
                ' designer), not the full-resolution certificate, so the PDF detail depends on how
                ' large PicAttestato is drawn.
                PicAttestato.DrawToBitmap(bitmap, New Rectangle(0, 0, PicAttestato.Width, PicAttestato.Height))

                ' Configura il documento da stampare
                Using printDocument As New PrintDocument()
                    Try
                        ' Print runs PrintPage synchronously and only once, because HasMorePages
                        ' is never set. The bitmap is therefore still alive here, and the Finally
                        ' below disposes of it only after printing.
                        AddHandler printDocument.PrintPage, Sub(sender, e)
                                                                ' Ottieni le dimensioni del foglio di stampa
                                                                Dim printAreaWidth As Single = e.PageBounds.Width
                                                                Dim printAreaHeight As Single = e.PageBounds.Height

                                                                ' Calcola il fattore di ridimensionamento per adattarsi al limite della pagina di stampa
                                                                Dim scaleX As Single = printAreaWidth / bitmap.Width
                                                                ' For a landscape A4 page of 1169 x 827 and an 810 x
                                                                ' 516 bitmap: scaleX 1.443 and scaleY 1.603, so the
                                                                ' min is 1.443, and times 0.95 that is 1.371. The
                                                                ' image becomes 1110.5 x 707.4, placed at 29.2,
                                                                ' 59.8.
                                                                Dim scaleY As Single = printAreaHeight / bitmap.Height

                                                                ' Adotta il fattore di ridimensionamento più piccolo per mantenere il rapporto
                                                                Dim scaleFactor As Single = Math.Min(scaleX, scaleY)

                                                                ' Applica un margine di sicurezza di 5% per assicurarsi che l'immagine non tocchi i bordi
                                                                scaleFactor *= 0.95F ' Riduci leggermente per margine di sicurezza

                                                                ' Calcola le dimensioni ridimensionate e centrate
                                                                Dim newWidth As Single = bitmap.Width * scaleFactor
                                                                Dim newHeight As Single = bitmap.Height * scaleFactor
                                                                Dim startX As Single = (printAreaWidth - newWidth) / 2
                                                                Dim startY As Single = (printAreaHeight - newHeight) / 2

                                                                ' Disegna l'immagine ridimensionata e centrata
                                                                e.Graphics.DrawImage(bitmap, startX, startY, newWidth, newHeight)
                                                            End Sub

                        ' Esegui la stampa
                        Try
                            ' Imposta la stampante virtuale per salvare in PDF
                            printDocument.PrinterSettings.PrinterName = "Microsoft Print to PDF"
                            ' Landscape matches the wide shape of the certificate.
                            printDocument.DefaultPageSettings.Landscape = True

                            ' Imposta il percorso e il nome del file selezionato dall'utente
                            printDocument.PrinterSettings.PrintToFile = True
                            printDocument.PrinterSettings.PrintFileName = saveFileDialog.FileName ' Percorso scelto dall'utente
                            printDocument.Print()
                        Catch ex As Exception
                            MessageBox.Show("Errore: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Finally
                        ' Rilascia l'immagine dalla memoria
                        If bitmap IsNot Nothing Then
                            bitmap.Dispose()
                        End If
                    End Try
                End Using
            End If
        End Using
    End Sub

    Private Sub BtnScaricaLettera_Click(sender As Object, e As EventArgs) Handles BtnScaricaLettera.Click
        ' Crea un nuovo SaveFileDialog per scegliere la posizione del salvataggio
        Using saveFileDialog As New SaveFileDialog()
            saveFileDialog.Filter = "File PDF (*.pdf)|*.pdf" ' Filtra solo i file PDF
            saveFileDialog.Title = "Salva la lettera"
            saveFileDialog.FileName = "MathMagicSchool_lettera2.pdf" ' Nome predefinito del file

            ' Mostra il dialogo di salvataggio
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                Try
                    ' Carica i dati del PDF dalle risorse
                    Dim pdfData As Byte() = My.Resources.MathMagicSchool_lettera2

                    ' Salva il PDF nel percorso scelto dall'utente
                    File.WriteAllBytes(saveFileDialog.FileName, pdfData)

                    MessageBox.Show("File scaricato e salvato con successo!", "Download Completato", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("Si è verificato un errore durante il salvataggio: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Using
    End Sub

    Private Sub BtnLettera_Click(sender As Object, e As EventArgs) Handles BtnLettera.Click
        Try
            Dim videoPath As String = Path.Combine(Application.StartupPath, "Media", "lettera_segreta_R.mp4")
            ' The player is docked Fill, so once in front it covers the whole client area, buttons
            ' included.
            AxWindowsMediaPlayer1.BringToFront()
            AxWindowsMediaPlayer1.uiMode = "none" ' Nasconde i controlli
            AxWindowsMediaPlayer1.settings.volume = 80 'imposto il volume basso perchè piu alto è fastidioso
            AxWindowsMediaPlayer1.settings.mute = False
            AxWindowsMediaPlayer1.URL = videoPath
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            AxWindowsMediaPlayer1.stretchToFit = True
            AxWindowsMediaPlayer1.Visible = True
        Catch ex As Exception
            ' Hiding the player uncovers the buttons again, so the course can go on without the
            ' video.
            AxWindowsMediaPlayer1.Visible = False
            MessageBox.Show("IL VIDEO NON PUO' ESSERE RIPRODOTTO, MA PUOI COMUNQUE CONTINUARE IL GIOCO.")
        End Try
    End Sub

    Private Sub AxWindowsMediaPlayer1_PlayStateChange(sender As Object, e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        ' Sleep blocks the UI thread for one second, and the last frame stays visible until the
        ' player is hidden.
        If e.newState = 8 Then ' 3 corrisponde allo stato "Playing" 8 corrisponde allo stato finale
            Threading.Thread.Sleep(1000)
            AxWindowsMediaPlayer1.Visible = False
            AxWindowsMediaPlayer1.close()
            AxWindowsMediaPlayer1.URL = ""
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End If

    End Sub

    ' Evento di chiusura del form
    Private Sub Form_closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close started by the user asks for confirmation. Application.Exit raises this
        ' event with CloseReason.ApplicationExitCall, so the question is not asked a second time.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                e.Cancel = True
            Else
                ' Application.Exit closes every open form of the application, not only this one.
                Application.Exit()
            End If
        End If
    End Sub

    Private Sub BtnEsci_Click(sender As Object, e As EventArgs) Handles BtnEsci.Click
        ' Exiting here calls Application.Exit, so Form_closing sees ApplicationExitCall and does
        ' not repeat the question.
        Dim result As DialogResult = MessageBox.Show("Sei sicuro di voler uscire?", "Conferma uscita", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        Else
            Application.Exit()
        End If
    End Sub

    Private Sub BtnAttestato_Click(sender As Object, e As EventArgs) Handles BtnAttestato.Click
        ' The image is always set before contenitore becomes visible, so this button cannot show
        ' an empty picture.
        PicAttestato.Visible = True

    End Sub

    Private Async Sub FrmFinale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        LblCorsoSuperato.Font = New Font("Arial", 20, FontStyle.Bold)
        LblCorsoSuperato.Text = "SCRIVI IL TUO NOME E PREMI INVIO"
        contenitore.Visible = False
        ' While the name is asked, the box sits in row 1, where the buttons will go later.
        TableLayoutPanel1.SetCellPosition(TextBox1, New TableLayoutPanelCellPosition(0, 1))
        TextBox1.Anchor = AnchorStyles.Bottom

        TextBox1.Focus()
        LblCorsoSuperato.Visible = True
        PicAttestato.Visible = False
        RegistraControlli()
    End Sub

    Private Async Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' Evita il beep dell'invio
            ' Controlla se la textbox è vuota
            If TextBox1.Text = "" Then
                MessageBox.Show("Inserisci il tuo nome prima di premere Invio.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Hiding the box stops further Enter presses, so the congratulation and the
            ' certificate are built once.
            TextBox1.Visible = False

            LblCorsoSuperato.Text = "COMPLIMENTI " + TextBox1.Text + " !!!."
            ' Await keeps the UI responsive while the congratulation stays on screen for 1.5
            ' seconds.
            Await Task.Delay(1500)
            'Mi preparo ad inserire il nome all'interno del certificato
            Dim soundPath As String = Path.Combine(Application.StartupPath, "Media", "attestato_lettera.wav")
            My.Computer.Audio.Play(soundPath, AudioPlayMode.Background)
            LblCorsoSuperato.Font = New Font("Arial", 14, FontStyle.Bold)
            LblCorsoSuperato.Text = "Scarica l'attestato e la lettera segreta per " + " salvarli sul tuo computer o stamparli." + vbCrLf + " Conserva la lettera: ti servirà per l'esame finale della MathMagicSchool!"
            ' The buttons take the row where the name box was, and AutoSize makes the row fit
            ' their 90-pixel height plus margins.
            ' Mono's TableLayoutPanel still gives the hidden box its cell, so it leaves the panel.
            TableLayoutPanel1.Controls.Remove(TextBox1)
            TableLayoutPanel1.SetCellPosition(contenitore, New TableLayoutPanelCellPosition(0, 1))
            TableLayoutPanel1.RowStyles(1).SizeType = SizeType.AutoSize
            contenitore.Anchor = AnchorStyles.None
            contenitore.Visible = True
            ' New Bitmap makes a copy, so the name is drawn on the copy rather than on the
            ' resource image.
            Dim originalImage As Bitmap = New Bitmap(My.Resources.attestato_incantesimi) ' Carica l'immagine originale
            Using g As Graphics = Graphics.FromImage(originalImage)
                Dim font As New Font("Arial", 32, FontStyle.Bold) ' Scegli il font e la dimensione
                Dim brush As New SolidBrush(Color.Red) ' Colore rosso per il nome
                ' These are pixel coordinates of the source image, not of PicAttestato. The name
                ' starts at x=575 and grows to the right, and TextBox1.MaxLength of 30 limits its
                ' length.
                Dim point As New PointF(575, 370) ' Posizione del nome
                g.DrawString(TextBox1.Text, font, brush, point) ' Disegna il nome sull'immagine
                font.Dispose()
                brush.Dispose()
            End Using
            PicAttestato.Image = originalImage ' Imposta l'immagine modificata in PicAttestato
        End If
    End Sub

End Class
