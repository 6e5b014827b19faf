''' <summary>
''' Plays a hover sound for registered controls after the timer delay. Register wires mouse events:
''' entering a control stores its provider and restarts the shared timer, and the tick turns the
''' provider's result into a stream and plays it in the background. All controls share one provider
''' field and one enabled flag, so the last control entered wins. Leaving or clicking cancels the
''' pending play and may stop audio.
''' </summary>
Public Class AudioManager

    ''' <summary>
    ''' Cancel reads this flag per control; registering a control again overwrites its flag, but
    ''' each call also adds another set of handlers.
    ''' </summary>
    Private _stopOnLeave As New Dictionary(Of Control, Boolean)

    Private ReadOnly _timer As Timer
    Private _provider As Func(Of Object)   'una sola variabile per gestire più eventi
    Private _enabled As Boolean = False
    Private _isPlaying As Boolean = False
    Private _lastPlay As DateTime = DateTime.MinValue
    Private ReadOnly _debounceMs As Int32

    Public Sub New(Optional delay As Int32 = 300, Optional debounce As Int32 = 500)
        _timer = New Timer()
        _timer.Interval = delay
        _debounceMs = debounce
        AddHandler _timer.Tick, AddressOf OnTimerTick
    End Sub

    Public Sub Register(ctrl As Control, provider As Func(Of Object), Optional stopOnLeave As Boolean = True, Optional stopOnClick As Boolean = False)
        _stopOnLeave(ctrl) = stopOnLeave

        AddHandler ctrl.MouseEnter, Sub() StartDelay(provider)
        AddHandler ctrl.MouseLeave, Sub() Cancel(ctrl)

        If stopOnClick Then
            AddHandler ctrl.MouseUp, Sub() OnClickStop()
        End If
    End Sub

    Private Sub OnClickStop()
        If _enabled Then
            _timer.Stop()
            My.Computer.Audio.Stop()
            _enabled = False
        End If
    End Sub

    Private Sub StartDelay(p As Func(Of Object))
        _provider = p
        _enabled = True
        ' Stopping before starting restarts the countdown, so moving between controls waits the
        ' full interval again.
        _timer.Stop()
        _timer.Start()
    End Sub

    Private Sub Cancel(ctrl As Control)
        _enabled = False
        _timer.Stop()
        If _stopOnLeave.ContainsKey(ctrl) AndAlso _stopOnLeave(ctrl) AndAlso _isPlaying Then
            My.Computer.Audio.Stop()
        End If
        _isPlaying = False

    End Sub

    Private Sub OnTimerTick(sender As Object, e As EventArgs)
        _timer.Stop()

        ' With a debounce of 500, a tick 300 ms after the last play returns silently, and the
        ' hover is dropped because the timer is not restarted.
        If Not _enabled OrElse (DateTime.Now - _lastPlay).TotalMilliseconds < _debounceMs Then Return

        Dim stream = NormalizeToStream(_provider())
        If stream Is Nothing Then Return

        If stream.CanSeek Then stream.Position = 0

        _isPlaying = True

        My.Computer.Audio.Play(stream, AudioPlayMode.Background)

        _lastPlay = DateTime.Now
    End Sub

    ''' <summary>
    ''' Accepts a Stream (rewound if seekable), a byte array, or the path of an existing file read
    ''' fully into memory; any other value yields Nothing, so the tick plays nothing.
    ''' </summary>
    Private Function NormalizeToStream(obj As Object) As IO.Stream
        If obj Is Nothing Then
            Return Nothing
        ElseIf TypeOf obj Is IO.Stream Then
            Dim s = DirectCast(obj, IO.Stream)
            If s.CanSeek Then s.Position = 0
            Return s
        ElseIf TypeOf obj Is Byte() Then
            Return New IO.MemoryStream(DirectCast(obj, Byte()))
        ElseIf TypeOf obj Is String Then
            Dim path = DirectCast(obj, String)
            If IO.File.Exists(path) Then
                Return New IO.MemoryStream(IO.File.ReadAllBytes(path))
            End If
        End If
        Return Nothing
    End Function

End Class
