''' <summary>
''' Stores a form's window state in shared fields, and its size and location only while it is
''' Normal, so saving a maximized form keeps the last restored bounds; PanelNoFlick is a
''' double-buffered panel.
''' </summary>
Public Class LayoutManager
    Public Shared LastSize As New Size(1000, 710)
    Public Shared LastLocation As Point = Point.Empty
    Public Shared LastState As FormWindowState = FormWindowState.Maximized
    ''' <summary>
    ''' Stays False until a Normal-state save, so LastLocation's empty point isn't a recorded
    ''' position.
    ''' </summary>
    Public Shared HasLocation As Boolean = False

    Public Shared Sub Salva(f As Form)
        LastState = f.WindowState

        If f.WindowState = FormWindowState.Normal Then
            LastSize = f.Size
            LastLocation = f.Location
            HasLocation = True
        End If
    End Sub
End Class

Public Class PanelNoFlick
    Inherits Panel

    Public Sub New()
        Me.DoubleBuffered = True
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.UserPaint, True)

        ' Applies the styles just set to the live control.
        UpdateStyles()
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Or keeps the base class's extended styles and adds this bit.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
End Class
