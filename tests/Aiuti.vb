Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' Runs every test on one UI thread with the Windows Forms synchronization context, as the
' program's own thread is, and pumps its messages while a test waits.
Module Aiuti
    ''' <summary>
    ''' Queue of test bodies for the UI thread, which runs them one at a time in the order they were
    ''' added. Any thread can hand work over through Add.
    ''' </summary>
    Private ReadOnly coda As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Initialized when the module is first used, so every test shares this one thread and its
    ''' message loop for the whole run, and each form a test creates belongs to it.
    ''' </summary>
    Private ReadOnly filoUi As Thread = AvviaFilo()

    Private Function AvviaFilo() As Thread
        Dim filo As New Thread(Sub()
                                   ' As the Visual Basic application start does.
                                   Application.SetCompatibleTextRenderingDefault(False)
                                   ' The context is set before any form exists, so Await
                                   ' continuations in the program's code resume on this thread as
                                   ' posted messages. They run only while Pompa, Attendi or a
                                   ' modal loop pumps.
                                   SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                   For Each azione In coda.GetConsumingEnumerable()
                                       azione()
                                   Next
                               End Sub)
        ' Windows Forms dialogs such as Save As need an STA thread. IsBackground lets the process
        ' exit, because GetConsumingEnumerable keeps waiting for work that never stops coming.
        filo.SetApartmentState(ApartmentState.STA)
        filo.IsBackground = True
        filo.Start()
        Return filo
    End Function

    ' Runs the test body on the UI thread from a fresh program state, and closes any message box.
    Sub SuUi(corpo As Action)
        ' Captured on the UI thread and rethrown on the runner's thread, so a failed assertion
        ' keeps its original stack trace.
        Dim errore As ExceptionDispatchInfo = Nothing
        Using fatto As New ManualResetEventSlim()
            coda.Add(Sub()
                         ' Created inside the queued action so it ticks on the UI thread. While
                         ' corpo waits in a modal message box, the modal loop still raises Tick,
                         ' and ChiudiMessaggi closes the box so corpo can go on.
                         Dim chiudiDialoghi As New Windows.Forms.Timer With {.Interval = 100}
                         AddHandler chiudiDialoghi.Tick, Sub() ChiudiMessaggi()
                         Try
                             ' Runs before the body, so each test starts at level 1, with sounds
                             ' on, no trials passed and fresh default forms, whatever the previous
                             ' test left behind.
                             Reimposta()
                             chiudiDialoghi.Start()
                             corpo()
                         Catch ex As Exception
                             errore = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             chiudiDialoghi.Dispose()
                             ' Set runs in Finally, so the Wait below is released even when corpo
                             ' throws.
                             fatto.Set()
                         End Try
                     End Sub)
            fatto.Wait()
        End Using
        If errore IsNot Nothing Then errore.Throw()
    End Sub

    ''' <summary>
    ''' Counts the message boxes closed since the last Reimposta, so a test can assert how many the
    ''' program showed.
    ''' </summary>
    Public MessaggiChiusi As Integer

    Private Sub ChiudiMessaggi()
        ' OpenForms is copied with ToList first, because closing a form changes the collection
        ' being enumerated.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                MessaggiChiusi += 1
                f.Close()
            End If
        Next
    End Sub

    Private Sub Reimposta()
        ' Setting a default instance to Nothing disposes it, so the next access through My.Forms
        ' creates a new form.
        With Global.Corso_Incantesimi.My.MyProject.Forms
            .FrmIntro = Nothing
            .FrmSceltaLivello = Nothing
            .FrmAddizioniDisegnate = Nothing
            .FrmProva2 = Nothing
            .FrmProva3 = Nothing
            .FrmProva4 = Nothing
            .FrmFinale = Nothing
        End With
        Module1.aiutolettura = False
        Module1.suoni = True
        Module1.provesuperate = 0
        Module1.provasuperata1 = False
        Module1.provasuperata2 = False
        Module1.provasuperata3 = False
        Module1.provasuperata4 = False
        Module1.livello = 1
        ' Resets the shared window layout, so a test that resized or restored a window does not
        ' change how the next test's forms open.
        LayoutManager.LastSize = New Size(1000, 710)
        LayoutManager.LastLocation = Point.Empty
        LayoutManager.LastState = FormWindowState.Maximized
        LayoutManager.HasLocation = False
        MessaggiChiusi = 0
    End Sub

    ''' <summary>
    ''' Waits a fixed time while still processing messages, so timers, paints and Await
    ''' continuations run. The 5 ms sleep keeps the loop from spinning.
    ''' </summary>
    Sub Pompa(ms As Integer)
        Dim fine = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < fine
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>
    ''' The condition is checked before the deadline, so one that is already true returns at once.
    ''' One still false after ms milliseconds throws TimeoutException, which fails the test.
    ''' </summary>
    Sub Attendi(condizione As Func(Of Boolean), Optional ms As Integer = 15000)
        Dim fine = DateTime.Now.AddMilliseconds(ms)
        While Not condizione()
            If DateTime.Now > fine Then Throw New TimeoutException("condizione non raggiunta")
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    Private Sub Solleva(ctrl As Control, evento As String, e As EventArgs)
        ' Invokes Control's protected On… method, which raises the event and runs its handlers as
        ' real input would.
        GetType(Control).GetMethod(evento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctrl, {e})
    End Sub

    ' Types the answer, if any, and presses Enter in the box.
    Sub Rispondi(box As TextBox, risposta As Integer?)
        ' With Nothing the box keeps its current text, so a caller can type first and then only
        ' press Enter.
        If risposta.HasValue Then box.Text = risposta.ToString()
        Solleva(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Sub Entra(ctrl As Control)
        Solleva(ctrl, "OnMouseEnter", EventArgs.Empty)
    End Sub

    Sub Esci(ctrl As Control)
        Solleva(ctrl, "OnMouseLeave", EventArgs.Empty)
    End Sub

    Sub Premi(ctrl As Control, giu As Boolean)
        Solleva(ctrl, If(giu, "OnMouseDown", "OnMouseUp"), New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ' Shows a form and waits until its Load handler has finished, after its first-entry delay.
    Sub Apri(f As Form, infoCaricata As Func(Of Boolean))
        f.Show()
        Attendi(infoCaricata)
    End Sub

    ' Reads the two addends of a sum such as "2  +  7 = ".
    Function Addendi(testo As String) As Integer()
        ' Example: "2  +  7 = " splits into "2  ", "  7 " and " ". The blank part is dropped,
        ' giving {2, 7}. A text such as "+ 5 =" gives just {5}. A part that is not a number makes
        ' CInt throw.
        Return testo.Split({"+"c, "="c}).Where(Function(p) p.Trim() <> "").Select(Function(p) CInt(p.Trim())).ToArray()
    End Function

    ' Answers the level dialog that a classroom button opens, as a child would.
    Sub ScegliLivello(pulsante As Button, livello As Integer)
        ' PerformClick below runs the button's handler and returns only when it is done. This
        ' timer ticks inside that wait, stops at the first tick that finds the dialog visible,
        ' then clicks Btn9 for level 1 or Btn20 for any other level.
        Dim scelta As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler scelta.Tick, Sub()
                                    Dim dialogo = Global.Corso_Incantesimi.My.MyProject.Forms.FrmSceltaLivello
                                    If dialogo.Visible Then
                                        scelta.Stop()
                                        If livello = 1 Then dialogo.Btn9.PerformClick() Else dialogo.Btn20.PerformClick()
                                    End If
                                End Sub
        scelta.Start()
        pulsante.PerformClick()
        ' Disposed right after the click, so a dialog that never appeared leaves no timer ticking
        ' into later steps.
        scelta.Dispose()
    End Sub

    Function Privato(Of T)(oggetto As Object, campo As String) As T
        ' A wrong field name makes GetField return Nothing, and the call then throws.
        Return CType(oggetto.GetType().GetField(campo, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(oggetto), T)
    End Function
End Module
