''' <summary>
''' Lets the user choose numbers up to 9 or up to 20, stores the choice in the shared livello, hides
''' FrmIntro, then opens the exercise form picked by the shared prova and closes itself. On load it
''' registers both buttons with one AudioManager, giving each a Media wav path only while
''' aiutolettura is set, otherwise Nothing.
''' </summary>
Public Class FrmSceltaLivello

    Private Sub FrmSceltaLivello_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Show()
        Btn9.Show()
        Btn20.Show()
        RegistraControlli()
    End Sub
    Private AM As New AudioManager(500, 1000)

    Public Sub RegistraControlli()
        ' Tasto NUMERI FINO A 9
        AM.Register(Btn9, Function() As Object
                                            ' The lambda reads aiutolettura each time it is
                                            ' invoked, so changing it later changes the result
                                            ' without registering again.
                                            Return If(aiutolettura, System.IO.Path.Combine(Application.StartupPath, "Media", "numeri9.wav"), Nothing)
                                        End Function, False, True)

        ' Tasto NUMERI FINO A 20
        AM.Register(Btn20, Function() As Object
                                               Return If(aiutolettura, System.IO.Path.Combine(Application.StartupPath, "Media", "numeri20.wav"), Nothing)
                                           End Function, False, True)


    End Sub

    Private Sub Btn9_Click(sender As Object, e As EventArgs) Handles Btn9.Click
        livello = 1

        FrmIntro.Hide()

        ' Only prova values 1 to 4 open a form; any other value leaves FrmIntro hidden and this
        ' form open.
        Select Case prova
            Case 1
                FrmAddizioniDisegnate.Show()
                Close()
            Case 2
                FrmProva2.Show()
                Close()
            Case 3
                FrmProva3.Show()
                Close()
            Case 4
                FrmProva4.Show()
                Close()
        End Select

    End Sub
    Private Sub Btn20_Click(sender As Object, e As EventArgs) Handles Btn20.Click
        ' Same routing as Btn9_Click, differing only in setting livello to 2.
        livello = 2
        FrmIntro.Hide()

        Select Case prova
            Case 1
                FrmAddizioniDisegnate.Show()
                Close()
            Case 2
                FrmProva2.Show()
                Close()
            Case 3
                FrmProva3.Show()
                Close()
            Case 4
                FrmProva4.Show()
                Close()
        End Select
    End Sub
End Class
