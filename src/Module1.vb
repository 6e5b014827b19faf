' Shared state for the program plus WinForms helpers for picture boxes and small animations.
' RitagliaBackgroundImage draws a PictureBox's background into a bitmap the size of its client
' area, then clips the control to the pixels that are opaque enough. The animation functions each
' create a WinForms Timer, move the control on every Tick, and complete a TaskCompletionSource
' that the caller awaits. Because Tick runs on the UI message loop, they must be started from the
' UI thread; awaiting them does not block the loop.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Module Module1
    ''' <summary>
    ''' Public module fields are shared by the whole program; none of the methods below read or
    ''' write them.
    ''' </summary>
    Public aiutolettura As Boolean = False
    Public tempPath As String
    Public provesuperate As Integer = 0
    Public provasuperata1 As Boolean = False
    Public provasuperata2 As Boolean = False
    Public provasuperata3 As Boolean = False
    Public provasuperata4 As Boolean = False

    Public suoni As Boolean = True
    Public prova As Integer

    Public livello As Integer = 1

    ''' <summary>
    ''' Returns steps + 1 points on a cubic Bézier from A to B. The first point is exactly A and the
    ''' last exactly B, because at t = 0 and t = 1 every other term is zero. steps must be at least
    ''' 1 and strength must not be negative. With a strength of 0 both control points lie on segment
    ''' AB, so the curve stays on the straight line.
    ''' </summary>
    Private Function GenerateBezierPath(A As Point, B As Point, Optional strength As Integer = 80, Optional steps As Integer = 60) As List(Of Point)
        ' Ritorna lista di punti lungo la curva
        Dim pts As New List(Of Point)
        ' The two control points sit 30% and 70% of the way along AB, each moved by a random
        ' offset in [-strength, strength). Each call gives a differently curved path.
        Dim rnd As New Random()
        ' due punti di controllo arbitrari per dare "forma" (offset casuali)
        Dim c1 As New Point(CInt(A.X + (B.X - A.X) * 0.3 + rnd.Next(-strength, strength)),
                        CInt(A.Y + (B.Y - A.Y) * 0.3 + rnd.Next(-strength, strength)))
        Dim c2 As New Point(CInt(A.X + (B.X - A.X) * 0.7 + rnd.Next(-strength, strength)),
                        CInt(A.Y + (B.Y - A.Y) * 0.7 + rnd.Next(-strength, strength)))

        For i = 0 To steps
            ' At t = 0.5 the four weights are 0.125, 0.375, 0.375 and 0.125, so the midpoint leans
            ' toward the control points.
            Dim t = i / steps
            ' Bernstein formula (cubic bezier):
            Dim x = (1 - t) ^ 3 * A.X + 3 * (1 - t) ^ 2 * t * c1.X + 3 * (1 - t) * t ^ 2 * c2.X + t ^ 3 * B.X
            Dim y = (1 - t) ^ 3 * A.Y + 3 * (1 - t) ^ 2 * t * c1.Y + 3 * (1 - t) * t ^ 2 * c2.Y + t ^ 3 * B.Y
            pts.Add(New Point(CInt(x), CInt(y)))
        Next
        Return pts
    End Function

    ''' <summary>
    ''' The clone copies only size, images and layout settings. It has no parent, location, region
    ''' or event handlers, so the caller must add it to a container and position it.
    ''' </summary>
    Public Function ClonePictureBox(originale As PictureBox) As PictureBox
        Dim clone As New PictureBox With {
        .Size = originale.Size,
        .Image = originale.Image,
        .BackgroundImage = originale.BackgroundImage,
        .BackgroundImageLayout = originale.BackgroundImageLayout,
        .SizeMode = originale.SizeMode
    }
        clone.BackColor = Color.Transparent ' facoltativo: permette trasparenze

        Return clone
    End Function
    ''' <summary>
    ''' The result is the screen position of the client area's top-left corner, so any border is
    ''' excluded. Passing it to ScreenToForm expresses the control's position in another form's
    ''' client coordinates.
    ''' </summary>
    Public Function GetScreenLocation(ctrl As Control) As Point
        Return ctrl.RectangleToScreen(ctrl.ClientRectangle).Location
    End Function
    Public Function ScreenToForm(form As Form, screenPoint As Point) As Point
        Return form.PointToClient(screenPoint)
    End Function


    ''' <summary>
    ''' The control ends up clipped to the pixels of the rendered background whose alpha is strictly
    ''' greater than minAlpha. With the default 128, alpha values 129 to 255 are kept. Clicks and
    ''' painting outside that shape no longer reach the control.
    ''' </summary>
    Sub RitagliaBackgroundImage(pic As PictureBox, Optional minAlpha As Integer = 128)
        ' Usa la tua imageBitmap senza modificarla
        Dim bmpOriginal As Bitmap = TryCast(pic.BackgroundImage, Bitmap)
        ' A background that is not a Bitmap leaves the control, and any existing region,
        ' untouched.
        If bmpOriginal Is Nothing Then Exit Sub

        ' 1) Azzeriamo qualsiasi Region precedente per evitare che la nuova vecchia
        If pic.Region IsNot Nothing Then
            ' Dropping the old region first restores the full rectangle, and DoEvents lets pending
            ' messages run before the new shape is built.
            pic.Region.Dispose()
            pic.Region = Nothing
            Application.DoEvents()
        End If

        ' 2) Calcolo dimensione client attuale del PictureBox
        Dim clientW = Math.Max(1, pic.ClientSize.Width)
        Dim clientH = Math.Max(1, pic.ClientSize.Height)

        ' 3) Creiamo un bitmap output delle dimensioni "client" del PictureBox
        Dim bmpOut As New Bitmap(clientW, clientH, Imaging.PixelFormat.Format32bppArgb)

        ' metodo speculare al layout dello sfondo originale
        Dim GetBackgroundDrawRect = Function() As Rectangle
                                        Select Case pic.BackgroundImageLayout
                                            Case ImageLayout.Stretch
                                                Return New Rectangle(0, 0, clientW, clientH)
                                            Case ImageLayout.Center
                                                ' x and y go negative when the image is larger than
                                                ' the client area, which crops it evenly. For
                                                ' example, a client width of 100 and an image width
                                                ' of 140 give x = -20.
                                                Dim x As Integer = (clientW - bmpOriginal.Width) \ 2
                                                Dim y As Integer = (clientH - bmpOriginal.Height) \ 2
                                                Return New Rectangle(x, y, bmpOriginal.Width, bmpOriginal.Height)
                                            Case ImageLayout.Zoom
                                                ' The smaller of the two ratios makes the whole
                                                ' image fit. For example, a 200×100 client area and
                                                ' a 400×100 image give a ratio of 0.5, a size of
                                                ' 200×50 and y = 25.
                                                Dim ratio As Single = CSng(Math.Min(clientW / bmpOriginal.Width, clientH / bmpOriginal.Height))
                                                Dim w As Integer = CInt(bmpOriginal.Width * ratio)
                                                Dim h As Integer = CInt(bmpOriginal.Height * ratio)
                                                Dim x As Integer = (clientW - w) \ 2
                                                Dim y As Integer = (clientH - h) \ 2
                                                Return New Rectangle(x, y, w, h)
                                            ' None and Tile both land here, so the image is drawn
                                            ' once at its natural size from the top-left corner.
                                            Case Else
                                                ' fallback metodo: mostra immagine per qualsiasi problema
                                                Return New Rectangle(0, 0, bmpOriginal.Width, bmpOriginal.Height)
                                        End Select
                                    End Function

        Using g As Graphics = Graphics.FromImage(bmpOut)
            ' Clearing to transparent gives uncovered areas alpha 0, which keeps them out of the
            ' region.
            g.Clear(Color.Transparent)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            ' 4) Rettangolo destinazione calcolato secondo BackgroundImageLayout
            Dim destRect As Rectangle = GetBackgroundDrawRect()
            ' 5) Dove sapere come wrappare l'immagine
            g.DrawImage(bmpOriginal, destRect, New Rectangle(0, 0, bmpOriginal.Width, bmpOriginal.Height), GraphicsUnit.Pixel)
        End Using
        ' 7) "Ribaltiamo" la logica: costruiamo il GraphicsPath unendo rett. per ogni spazzi da bordo a bordo
        Dim fullRect As New Rectangle(0, 0, bmpOut.Width, bmpOut.Height)

        ' lockBits per usare puntatori (provo BitmapData)
        Dim bd As Imaging.BitmapData = bmpOut.LockBits(fullRect, Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
        ' In Format32bppArgb each pixel is 4 bytes in B, G, R, A order, so the alpha byte sits at
        ' offset +3 from the pixel start.
        Dim stride As Integer = bd.Stride
        Dim scan0 As IntPtr = bd.Scan0
        Dim gp As New GraphicsPath()

        For y As Integer = 0 To bmpOut.Height - 1
            Dim rowOffset As Integer
            ' With a positive stride, row y starts y * stride bytes after scan0. The other branch
            ' counts rows from the bottom using the stride's magnitude.
            If stride > 0 Then
                rowOffset = y * stride
            Else
                rowOffset = (bmpOut.Height - 1 - y) * -stride
            End If

            ' A runStart of -1 means no run is open. For example, with alphas [0, 200, 200, 0,
            ' 255] and minAlpha 128, the rectangle (1, y, 2, 1) is closed at x = 3. The run opened
            ' at x = 4 is then closed after the loop as (4, y, 1, 1).
            Dim runStart As Integer = -1
            For x As Integer = 0 To bmpOut.Width - 1
                Dim byteOffset As Integer = rowOffset + x * 4
                Dim alpha As Byte = Marshal.ReadByte(scan0, byteOffset + 3)
                If alpha > minAlpha Then
                    If runStart = -1 Then runStart = x
                Else
                    If runStart <> -1 Then
                        Dim runLen As Integer = x - runStart
                        If runLen > 0 Then
                            Dim rectSeg As New Rectangle(runStart, y, runLen, 1)
                            If rectSeg.X >= 0 AndAlso rectSeg.Y >= 0 AndAlso rectSeg.Right <= bmpOut.Width AndAlso rectSeg.Bottom <= bmpOut.Height Then
                                gp.AddRectangle(rectSeg)
                            End If
                        End If
                        runStart = -1
                    End If
                End If
            Next x

            ' A run that reaches the right edge has no following transparent pixel to close it, so
            ' it is closed here.
            If runStart <> -1 Then
                Dim runLen As Integer = bmpOut.Width - runStart
                If runLen > 0 Then
                    Dim rectSeg As New Rectangle(runStart, y, runLen, 1)
                    ' se serve: assicurati non sfori
                    If rectSeg.Right > bmpOut.Width Then
                        rectSeg.Width = bmpOut.Width - rectSeg.X
                    End If
                    If rectSeg.Width > 0 Then gp.AddRectangle(rectSeg)
                End If
            End If
        Next y

        ' The bits must be unlocked before bmpOut is disposed.
        bmpOut.UnlockBits(bd)

        ' 9) Applichiamo la region
        Dim reg As New Region(gp)
        gp.Dispose()
        pic.Region = reg
        ' Invalidate followed by Refresh repaints the control immediately with its new shape.
        pic.Invalidate()
        pic.Refresh()
        bmpOut.Dispose()
    End Sub

    ''' <summary>
    ''' Each tick rereads the control's current position and moves it the fraction t/20 of the
    ''' remaining distance, so the motion slows as it approaches. At tick 20 the progress is 1 and
    ''' the control lands on target. Tick 21 snaps it to target and ends, about 420 ms after start
    ''' at 20 ms intervals.
    ''' </summary>
    Async Function Movimento1(ctrl As Control, target As Point, Optional Secondi As Double = 0.4) As Task(Of Boolean)
        Dim t As Integer = 0
        Dim timer As New Timer
        timer.Interval = 20
        Dim duration As Integer = 20 ' durata della transizione
        Dim tcs As New TaskCompletionSource(Of Boolean)
        AddHandler timer.Tick, Sub()
                                   t += 1
                                   Dim progress = t / duration
                                   Dim startX = ctrl.Left
                                   Dim startY = ctrl.Top
                                   ' interpolazione lineare semplice
                                   Dim curX = CInt(startX + (target.X - startX) * progress)
                                   Dim curY = CInt(startY + (target.Y - startY) * progress)
                                   ctrl.Location = New Point(curX, curY)
                                   If t > duration Then
                                       ctrl.Location = target
                                       timer.Stop()
                                       timer.Dispose()
                                       timer = Nothing
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub
        timer.Start()
        ' The task completes on the final tick, and the result is always True.
        Await tcs.Task
        Return True
    End Function
    ''' <summary>
    ''' The start position is captured once, and the easing f(p) = q²(2q + 1) + 1 with q = p - 1 is
    ''' applied to the full distance. Here f(0) = 0 and f(1) = 1. At p = 0.5 the control already
    ''' reaches the target, then overshoots by up to about 3.7% near p = 0.67 before settling. It
    ''' finishes on tick 20.
    ''' </summary>
    Async Function Movimento2(ctrl As Control, target As Point) As Task(Of Boolean)
        Dim t = 0
        Dim timer As New Timer
        timer.Interval = 20
        Dim duration As Integer = 20 ' durata della transizione
        Dim tcs As New TaskCompletionSource(Of Boolean)
        Dim startX = ctrl.Left
        Dim startY = ctrl.Top
        AddHandler timer.Tick, Sub()
                                   t += 1
                                   Dim progress = t / duration

                                   ' interpolazione easeOutBack
                                   Dim s = 1.0 ' parametro "ritorno"
                                   Dim pFix = progress - 1
                                   Dim curX = CInt(startX + (target.X - startX) * (pFix * pFix * ((s + 1) * pFix + s) + 1))
                                   Dim curY = CInt(startY + (target.Y - startY) * (pFix * pFix * ((s + 1) * pFix + s) + 1))
                                   ctrl.Location = New Point(curX, curY)
                                   If t >= duration Then
                                       ctrl.Location = target
                                       timer.Stop()
                                       timer.Dispose()
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub
        timer.Start()
        Await tcs.Task
        Return True
    End Function
    ''' <summary>
    ''' The easing is the same as in Movimento2, but with s = 1.70158 the overshoot grows to about
    ''' 10%. For example, from x = 0 toward x = 100, progress 0.5 gives 108.77, which CInt rounds to
    ''' 109. Tick 20 snaps the control to target and completes.
    ''' </summary>
    Async Function Rimbalzo(ctrl As Control, target As Point) As Task(Of Boolean)
        Dim t = 0
        Dim timer As New Timer
        timer.Interval = 20
        Dim duration As Integer = 20 ' durata della transizione
        Dim tcs As New TaskCompletionSource(Of Boolean)
        Dim startX = ctrl.Left
        Dim startY = ctrl.Top

        AddHandler timer.Tick, Sub()
                                   t += 1
                                   Dim progress = t / duration

                                   ' interpolazione easeOutBack (rimbalzo oltre il bersaglio)
                                   Dim s = 1.70158 ' parametro "ritorno" (1.70158 = bounce standard)
                                   Dim pFix = progress - 1
                                   Dim curX = CInt(startX + (target.X - startX) * (pFix * pFix * ((s + 1) * pFix + s) + 1))
                                   Dim curY = CInt(startY + (target.Y - startY) * (pFix * pFix * ((s + 1) * pFix + s) + 1))

                                   ctrl.Location = New Point(curX, curY)

                                   If t >= duration Then
                                       ctrl.Location = target
                                       timer.Stop()
                                       timer.Dispose()
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub
        timer.Start()
        Await tcs.Task
        Return True
    End Function

    ''' <summary>
    ''' The control is moved to origin - 5 on odd ticks and origin + 5 on even ticks, vertically
    ''' when UpDown is True and horizontally otherwise. After 8 ticks of 60 ms, about 480 ms, it
    ''' returns exactly to its original location.
    ''' </summary>
    Async Function Shake(ctrl As Control, Optional UpDown As Boolean = False) As Task(Of Boolean)
        Dim count = 0
        Dim maxShake = 8

        Dim timer As New Timer
        timer.Interval = 60
        Dim tcs As New TaskCompletionSource(Of Boolean)
        Dim origin = ctrl.Location

        AddHandler timer.Tick, Sub()
                                   count += 1
                                   Dim offset = If(count Mod 2 = 0, 5, -5)
                                   If UpDown = True Then
                                       ctrl.Location = New Point(origin.X, origin.Y + offset)
                                   Else
                                       ctrl.Location = New Point(origin.X + offset, origin.Y)
                                   End If
                                   If count >= maxShake Then
                                       ctrl.Location = origin
                                       timer.Stop()
                                       timer.Dispose()
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub
        timer.Start()
        Await tcs.Task
        Return True
    End Function
    ' Funzione che chiami per animare il movimento (asincrona)
    Public Async Function AnimateInContainer(ctrl As Control,
                                             startPos As Point,
                                             endPos As Point,
                                             Optional duration As Integer = 1200,
                                             Optional strength As Integer = 80,
                                             Optional steps As Integer = 60) As Task

        ' TaskCompletionSource per completare la Task quando animazione termina
        Dim tcs As New TaskCompletionSource(Of Boolean)()

        ' Generiamo il path (puoi cambiare strength/steps o passare custom)
        Dim pts = GenerateBezierPath(startPos, endPos, strength, steps)

        ' Stopwatch per timing basato sul tempo reale
        Dim sw As New Stopwatch()
        ' Progress comes from real elapsed time rather than tick count, so the total length stays
        ' close to duration even when ticks arrive late. startPos and endPos are Location values
        ' in the parent's coordinates, and the control jumps to startPos on the first tick
        ' regardless of where it was.
        sw.Start()

        ' Timer ad alta frequenza (ma comunque evitiamo "setPos" troppo grezzo)
        Dim t As New Timer()
        t.Interval = 15 ' ~66 Hz aggiorna; adatta se vuoi più/meno
        ' On the last tick the timer stops and endPos is set. The code then still indexes the
        ' path, but the clamped index selects the final point, which equals endPos.
        AddHandler t.Tick, Sub()
                               Dim elapsed = sw.ElapsedMilliseconds
                               Dim progress = elapsed / duration
                               If progress >= 1.0 Then
                                   t.Stop()
                                   t.Dispose()
                                   ' Imposta la posizione finale e completa
                                   ctrl.Location = endPos
                                   tcs.TrySetResult(True)
                               End If
                               ' indice lineare basato sul progress, ma possiamo applicare easing facilmente
                               Dim idx = Math.Min(CInt(progress * (pts.Count - 1)), pts.Count - 1)
                               ' For example, with 61 points and a duration of 1200, 600 ms of
                               ' elapsed time gives progress 0.5 and index 30. Between ticks some
                               ' points are skipped or repeated.
                               ctrl.Location = pts(idx)
                           End Sub
        t.Start()

        Await tcs.Task
    End Function

End Module
