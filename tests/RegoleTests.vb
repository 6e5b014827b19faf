' Rules that the jobs rest on: the sums each trial draws, the shape cut from an image's alpha,
' and the animations' end points.
Public Class RegoleTests
    ' Draws many sums with the form's own NuovoOggetto and checks each addend and the sum.
    Private Sub Verifica(nuovo As Action, leggi As Func(Of Integer()), primo As Integer(), secondo As Integer(), massimo As Integer)
        ' Tracks the largest sum seen, so the test can check that the top of the range is reached.
        Dim piuAlta = 0
        ' 150 draws per trial and level. Each addend must lie in its inclusive range, and each sum
        ' must be between 1 and massimo, so a 0 + 0 draw fails.
        For k = 1 To 150
            nuovo()
            Dim n = leggi()
            Assert.InRange(n(0), primo(0), primo(1))
            Assert.InRange(n(1), secondo(0), secondo(1))
            Assert.InRange(n(0) + n(1), 1, massimo)
            piuAlta = Math.Max(piuAlta, n(0) + n(1))
        Next
        ' The largest sum must come within 2 of massimo. At level 1, for example, some draw must
        ' reach 7.
        Assert.True(piuAlta >= massimo - 2, "somma massima " & piuAlta)
    End Sub

    <Fact>
    Sub NuovoOggettoTieneLeSommeNeiLimitiDiOgniProva()
        SuUi(Sub()
                 With Global.Corso_Incantesimi.My.MyProject.Forms
                     Dim p1 = .FrmAddizioniDisegnate
                     Apri(p1, Function() p1.LblInfo.Text.StartsWith("PER LANCIARE"))
                     Dim p2 = .FrmProva2, p3 = .FrmProva3, p4 = .FrmProva4
                     ' Trial 4 shows one addend and the result, so the other addend is the result
                     ' minus the shown one.
                     Dim quarta = Function()
                                      Dim mostrato = Addendi(p4.LblAddizione1.Text)(0)
                                      Return {mostrato, Addendi(p4.LblAddizione2.Text)(0) - mostrato}
                                  End Function
                     ' NuovoOggetto is expected to read Module1.livello, so it is set before each
                     ' block. At level 1 every trial must draw addends from 0 to 8, with sums up
                     ' to 9.
                     Module1.livello = 1
                     Verifica(AddressOf p1.NuovoOggetto, Function() Addendi(p1.Label1.Text), {0, 8}, {0, 8}, 9)
                     Verifica(AddressOf p2.NuovoOggetto, Function() Addendi(p2.LblAddizione.Text), {0, 8}, {0, 8}, 9)
                     Verifica(AddressOf p3.NuovoOggetto, Function() Addendi(p3.LblAddizione.Text), {0, 8}, {0, 8}, 9)
                     Verifica(AddressOf p4.NuovoOggetto, quarta, {0, 8}, {0, 8}, 9)
                     Module1.livello = 2
                     Verifica(AddressOf p1.NuovoOggetto, Function() Addendi(p1.Label1.Text), {0, 18}, {0, 12}, 20)
                     ' At level 2, trials 2 to 4 must draw the first addend from 5 to 18 and the
                     ' second from 0 to 9. Trial 1 allows 0 to 18 and 0 to 12. All sums go up to
                     ' 20.
                     Verifica(AddressOf p2.NuovoOggetto, Function() Addendi(p2.LblAddizione.Text), {5, 18}, {0, 9}, 20)
                     Verifica(AddressOf p3.NuovoOggetto, Function() Addendi(p3.LblAddizione.Text), {5, 18}, {0, 9}, 20)
                     Verifica(AddressOf p4.NuovoOggetto, quarta, {5, 18}, {0, 9}, 20)
                     ' Trial 1 reveals the first addend one sphere at a time; let those loops end.
                     Pompa(4000)
                 End With
             End Sub)
    End Sub

    <Fact>
    Sub RitagliaBackgroundImageTagliaSecondoLAlfa()
        SuUi(Sub()
                 ' Columns of alpha 0, 255, 128 and 129: only alpha above 128 belongs to the shape,
                 ' and a run reaching the right edge is kept.
                 Dim alfa = {0, 255, 128, 129}
                 ' Four 10-pixel-wide columns; pixel x takes alfa(x \ 10), so x = 0 to 9 is fully
                 ' transparent.
                 Dim immagine As New Bitmap(40, 20, Imaging.PixelFormat.Format32bppArgb)
                 For x = 0 To 39
                     For y = 0 To 19
                         immagine.SetPixel(x, y, Color.FromArgb(alfa(x \ 10), Color.Blue))
                     Next
                 Next
                 Using pic As New PictureBox With {.Size = New Size(40, 20), .BackgroundImage = immagine, .BackgroundImageLayout = ImageLayout.None}
                     RitagliaBackgroundImage(pic)
                     For x = 0 To 3
                         ' Tests the centre of each column, at x = 5, 15, 25 and 35, at
                         ' mid-height.
                         Assert.Equal(alfa(x) > 128, pic.Region.IsVisible(x * 10 + 5, 10))
                     Next
                     Assert.True(pic.Region.IsVisible(39, 10))
                     ' Stretch draws the image over the whole client area.
                     pic.Size = New Size(80, 40)
                     pic.BackgroundImageLayout = ImageLayout.Stretch
                     RitagliaBackgroundImage(pic)
                     For x = 0 To 3
                         ' At double size each column is 20 pixels wide, so the centres move to
                         ' 10, 30, 50 and 70, tested at y = 20.
                         Assert.Equal(alfa(x) > 128, pic.Region.IsVisible(x * 20 + 10, 20))
                     Next
                 End Using
                 Using vuota As New PictureBox
                     ' A PictureBox with no background image must be left without a region.
                     RitagliaBackgroundImage(vuota)
                     Assert.Null(vuota.Region)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Sub AnimazioniFinisconoSulBersaglio()
        SuUi(Sub()
                 Dim bersaglio As New Point(120, 80)
                 ' Five panels, all starting at (10, 10), one for each animation.
                 Dim controlli = Enumerable.Range(0, 5).Select(Function(i) New Panel With {.Location = New Point(10, 10)}).ToArray()
                 Dim animazioni As Task() = {
                     Movimento1(controlli(0), bersaglio),
                     Movimento2(controlli(1), bersaglio),
                     Rimbalzo(controlli(2), bersaglio),
                     AnimateInContainer(controlli(3), controlli(3).Location, bersaglio, 300),
                     Shake(controlli(4))}
                 ' The animations are awaited on this thread, so they can finish only while
                 ' messages are pumped; all must complete within 5 s.
                 Attendi(Function() animazioni.All(Function(t) t.IsCompleted), 5000)
                 For i = 0 To 3
                     Assert.Equal(bersaglio, controlli(i).Location)
                 Next
                 ' The first four must end exactly on the target, while Shake must bring its panel
                 ' back to where it started.
                 Assert.Equal(New Point(10, 10), controlli(4).Location)
             End Sub)
    End Sub
End Class
