''' <summary>
''' Flicker-reduced FlowLayoutPanel that double-buffers its own painting and asks Windows to
''' composite the panel together with its child controls.
''' </summary>
Public Class AntiFlickerFlowLayoutPanel
    Inherits FlowLayoutPanel

    Public Sub New()
        DoubleBuffered = True
        SetStyle(ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.UserPaint Or
                 ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            ' This extended style makes Windows paint the window and its descendants bottom-to-top
            ' in one double-buffered pass.
            cp.ExStyle = cp.ExStyle Or &H2000000 ' WS_EX_COMPOSITED
            Return cp
        End Get
    End Property
End Class
