' Gives a flat, borderless, transparent button whose background image is swapped when it is
' pressed and released. The constructor sets up flat, transparent, user-painted, double-buffered
' drawing. The MouseDown and MouseUp handlers then copy the image held in BackgroundImageMouseDown
' or BackgroundImageMouseUp onto the button's BackgroundImage. Callers must set those image
' properties before the user clicks the button.
Imports System.Drawing
Imports System.Windows.Forms

Friend Class MyButton
    Inherits Button

#Region "Eigene ClickUP Variablen"
    Private _BackgroundImageMouseDown As Image
    Private _BackgroundImageMouseUp As Image
    Private _BackgroundImageMouseHover As Image
    Private _MyAutoSize As Boolean = False

#End Region

#Region "Eigene ClickUP Propertys"
    Public Property MyAutoSize() As Boolean
        Get
            Return _MyAutoSize
        End Get
        Set(ByVal value As Boolean)
            _MyAutoSize = value

        End Set
    End Property
    Public Property BackgroundImageMouseDown() As Image
        Get
            Return Me._BackgroundImageMouseDown
        End Get
        Set(ByVal Value As Image)
            Me._BackgroundImageMouseDown = Value
        End Set
    End Property

    Public Property BackgroundImageMouseUp() As Image
        Get
            Return Me._BackgroundImageMouseUp
        End Get
        Set(ByVal Value As Image)
            Me._BackgroundImageMouseUp = Value
        End Set
    End Property

    Public Property BackgroundImageMouseHover() As Image
        Get
            Return Me._BackgroundImageMouseHover
        End Get
        Set(ByVal Value As Image)
            Me._BackgroundImageMouseHover = Value
        End Set
    End Property

#End Region

#Region "Eigene ClickUP Sub"

    ''' <summary>
    ''' The sender is the button itself and the assignment is late-bound; a Nothing image leaves the
    ''' button without any background while it is held down.
    ''' </summary>
    Private Sub ClickMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        sender.BackgroundImage = BackgroundImageMouseDown
    End Sub

    ''' <summary>
    ''' Unless BackgroundImageMouseUp is set, the button has no background after the first click,
    ''' because this handler assigns whatever that property holds.
    ''' </summary>
    Private Sub ClickMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        sender.BackgroundImage = BackgroundImageMouseUp
    End Sub

#End Region

#Region "Visible Propertys"
    ''' <summary>
    ''' Transparent colours for the normal, hover and pressed states keep the framework from
    ''' painting over the images. UserPaint, AllPaintingInWmPaint and double buffering reduce
    ''' flicker.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BackColor = Color.Transparent
        Me.FlatAppearance.BorderSize = 0
        Me.FlatAppearance.MouseDownBackColor = Color.Transparent
        Me.FlatAppearance.MouseOverBackColor = Color.Transparent
        Me.FlatStyle = FlatStyle.Flat
        Me.Margin = New Padding(0)
        Me.UseVisualStyleBackColor = False
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)

    End Sub

    ''' <summary>
    ''' The base class is always told False, whatever value a form passes, so the button never takes
    ''' on the default-button look.
    ''' </summary>
    Public Overrides Sub NotifyDefault(ByVal value As Boolean)
        MyBase.NotifyDefault(False)
    End Sub


#End Region
End Class
