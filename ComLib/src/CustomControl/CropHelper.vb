''' <summary>
''' Crop rectangle tracker of a PCImagePanel. The selection is kept in panel coordinates
''' (SelectedArea) inside PhotoBounds, the rectangle the photo is drawn in, and is mapped to
''' the photo's own pixels through OriginalPhotoSize (OriginalPhotoSelectedArea).
''' </summary>
Public Class CropHelper

    ''' <summary>
    ''' Each fixed style maps to a width-to-height ratio in Ratio; _Custom uses customCropRatioW
    ''' divided by customCropRatioH, and _FreeCrop applies no ratio.
    ''' </summary>
    Public Enum CropStyle
        _FreeCrop
        _4to3
        _3to4
        _3to2
        _2to3
        _Custom
    End Enum

    ''' <summary>
    ''' Tells which part of the selection a point falls on. _dragArea reuses Outside to mean that no
    ''' drag is in progress.
    ''' </summary>
    Private Enum HitArea
        Outside
        Inside
        Left
        Right
        Top
        Bottom
        TopLeft
        TopRight
        BottomLeft
        BottomRight
    End Enum

    ''' <summary>
    ''' A point counts as on an edge when it is within 4 pixels of it on either side, which gives a
    ''' grab band 9 pixels wide.
    ''' </summary>
    Private Const handleSize As Integer = 4

    Private _panel As System.Windows.Forms.Control
    Private _style As CropStyle = CropStyle._FreeCrop
    Private _selectedArea As Rectangle
    Private _dragArea As HitArea = HitArea.Outside
    Private _dragStart As Point
    ''' <summary>
    ''' MouseMove works from this snapshot and _dragStart on every call rather than from the current
    ''' area, so successive moves do not add up rounding or clamping.
    ''' </summary>
    Private _dragStartArea As Rectangle

    ''' <summary>
    ''' While true, Hit reports Outside everywhere, so no handles or move cursor appear until a new
    ''' selection is started.
    ''' </summary>
    Public Empty As Boolean = True
    Public OriginalPhotoSize As Size
    Public PhotoBounds As Rectangle
    Public customCropRatioW As Integer = 1
    Public customCropRatioH As Integer = 1

    Public Sub New(ByVal panel As System.Windows.Forms.Control)
        _panel = panel
    End Sub

    Public Property SetCropStyle() As CropStyle
        Get
            Return _style
        End Get
        Set(ByVal Value As CropStyle)
            _style = Value
        End Set
    End Property

    ''' <summary>
    ''' Non-positive values are ignored, which keeps the ratio's denominator above zero; the new
    ''' values affect only the _Custom style.
    ''' </summary>
    Public Sub SetCustomCropRatio(ByVal w As Integer, ByVal h As Integer)
        If w > 0 And h > 0 Then
            customCropRatioW = w
            customCropRatioH = h
        End If
    End Sub

    Public Property SelectedArea() As Rectangle
        Get
            Return _selectedArea
        End Get
        Set(ByVal Value As Rectangle)
            ' The value is clipped to PhotoBounds, so PhotoBounds must be set first; a rectangle
            ' wholly outside the photo becomes empty.
            _selectedArea = Rectangle.Intersect(Value, PhotoBounds)
        End Set
    End Property

    ''' <summary>
    ''' The selection in the photo's own pixels.
    ''' </summary>
    Public ReadOnly Property OriginalPhotoSelectedArea() As Rectangle
        Get
            If PhotoBounds.Width <= 0 Or PhotoBounds.Height <= 0 Then Return Rectangle.Empty
            ' Example: PhotoBounds (10,10,200,150) and a photo of 800 by 600 give sx = sy = 4, so
            ' a selection of (60,35,50,25) maps to (200,100,200,100).
            Dim sx As Double = OriginalPhotoSize.Width / PhotoBounds.Width
            Dim sy As Double = OriginalPhotoSize.Height / PhotoBounds.Height
            Dim r As New Rectangle(CInt((_selectedArea.X - PhotoBounds.X) * sx), CInt((_selectedArea.Y - PhotoBounds.Y) * sy), CInt(_selectedArea.Width * sx), CInt(_selectedArea.Height * sy))
            Return Rectangle.Intersect(r, New Rectangle(0, 0, OriginalPhotoSize.Width, OriginalPhotoSize.Height))
        End Get
    End Property

    ''' <summary>
    ''' Width divided by height for the fixed styles, 0 for free crop.
    ''' </summary>
    Private Function Ratio() As Double
        Select Case _style
            Case CropStyle._4to3
                Return 4 / 3
            Case CropStyle._3to4
                Return 3 / 4
            Case CropStyle._3to2
                Return 3 / 2
            Case CropStyle._2to3
                Return 2 / 3
            Case CropStyle._Custom
                Return customCropRatioW / customCropRatioH
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Corners are tested before edges, so a point near two edges counts as a corner. On a
    ''' selection 8 pixels wide or less, TopLeft wins over the other corners. Edges also need the
    ''' point within the span of that side, widened by handleSize.
    ''' </summary>
    Private Function Hit(ByVal x As Integer, ByVal y As Integer) As HitArea
        If Empty Then Return HitArea.Outside
        Dim r As Rectangle = _selectedArea
        Dim nearLeft As Boolean = Math.Abs(x - r.Left) <= handleSize
        Dim nearRight As Boolean = Math.Abs(x - r.Right) <= handleSize
        Dim nearTop As Boolean = Math.Abs(y - r.Top) <= handleSize
        Dim nearBottom As Boolean = Math.Abs(y - r.Bottom) <= handleSize
        Dim inX As Boolean = x > r.Left - handleSize And x < r.Right + handleSize
        Dim inY As Boolean = y > r.Top - handleSize And y < r.Bottom + handleSize
        If nearLeft And nearTop Then Return HitArea.TopLeft
        If nearRight And nearTop Then Return HitArea.TopRight
        If nearLeft And nearBottom Then Return HitArea.BottomLeft
        If nearRight And nearBottom Then Return HitArea.BottomRight
        If nearLeft And inY Then Return HitArea.Left
        If nearRight And inY Then Return HitArea.Right
        If nearTop And inX Then Return HitArea.Top
        If nearBottom And inX Then Return HitArea.Bottom
        If r.Contains(x, y) Then Return HitArea.Inside
        Return HitArea.Outside
    End Function

    ''' <summary>
    ''' Outside the selection, the cross cursor appears only over the photo, because MouseDown
    ''' starts a selection only there.
    ''' </summary>
    Public Sub SetCursor(ByVal x As Integer, ByVal y As Integer)
        Select Case Hit(x, y)
            Case HitArea.Inside
                _panel.Cursor = Cursors.SizeAll
            Case HitArea.TopLeft, HitArea.BottomRight
                _panel.Cursor = Cursors.SizeNWSE
            Case HitArea.TopRight, HitArea.BottomLeft
                _panel.Cursor = Cursors.SizeNESW
            Case HitArea.Left, HitArea.Right
                _panel.Cursor = Cursors.SizeWE
            Case HitArea.Top, HitArea.Bottom
                _panel.Cursor = Cursors.SizeNS
            Case Else
                If PhotoBounds.Contains(x, y) Then
                    _panel.Cursor = Cursors.Cross
                Else
                    _panel.Cursor = Cursors.Default
                End If
        End Select
    End Sub

    Public Sub MouseDown(ByVal x As Integer, ByVal y As Integer)
        _dragArea = Hit(x, y)
        _dragStart = New Point(x, y)
        If _dragArea = HitArea.Outside Then
            ' A press outside the selection starts a new one from that point.
            If Not PhotoBounds.Contains(x, y) Then Exit Sub
            ' A new selection is dragged by its BottomRight corner, which anchors it at the press
            ' point; it can still grow up or left through the flip in MouseMove.
            _dragArea = HitArea.BottomRight
            _selectedArea = New Rectangle(x, y, 0, 0)
            Empty = False
        End If
        _dragStartArea = _selectedArea
    End Sub

    Public Sub MouseMove(ByVal x As Integer, ByVal y As Integer)
        If _dragArea = HitArea.Outside Then Exit Sub
        ' The pointer is clamped into the photo, so dragging beyond it stops the edge at the photo
        ' border.
        x = Math.Max(PhotoBounds.Left, Math.Min(x, PhotoBounds.Right))
        y = Math.Max(PhotoBounds.Top, Math.Min(y, PhotoBounds.Bottom))
        Dim r As Rectangle = _dragStartArea
        If _dragArea = HitArea.Inside Then
            ' Moving keeps the size and stays inside the photo.
            Dim nx As Integer = Math.Max(PhotoBounds.Left, Math.Min(r.X + x - _dragStart.X, PhotoBounds.Right - r.Width))
            Dim ny As Integer = Math.Max(PhotoBounds.Top, Math.Min(r.Y + y - _dragStart.Y, PhotoBounds.Bottom - r.Height))
            _selectedArea = New Rectangle(nx, ny, r.Width, r.Height)
        Else
            Dim movesX As Boolean = _dragArea <> HitArea.Top And _dragArea <> HitArea.Bottom
            Dim movesY As Boolean = _dragArea <> HitArea.Left And _dragArea <> HitArea.Right
            ' The anchor is the side or corner opposite the one dragged.
            Dim ax As Integer = r.Left, ay As Integer = r.Top
            If _dragArea = HitArea.Left Or _dragArea = HitArea.TopLeft Or _dragArea = HitArea.BottomLeft Then ax = r.Right
            If _dragArea = HitArea.Top Or _dragArea = HitArea.TopLeft Or _dragArea = HitArea.TopRight Then ay = r.Bottom
            Dim w As Integer = r.Width, h As Integer = r.Height
            If movesX Then w = Math.Abs(x - ax)
            If movesY Then h = Math.Abs(y - ay)
            Dim k As Double = Ratio()
            If k > 0 Then
                ' A fixed ratio follows the side dragged; a corner follows the larger movement.
                If movesX And (Not movesY Or w / k > h) Then
                    h = CInt(w / k)
                Else
                    w = CInt(h * k)
                End If
            End If
            ' When the pointer crosses the anchor, the rectangle starts at anchor minus size, so
            ' the selection flips to the other side instead of getting a negative size.
            Dim newArea As New Rectangle(If(movesX And x < ax, ax - w, ax), If(movesY And y < ay, ay - h, ay), w, h)
            ' A ratio-derived side can run past the photo. The whole step is then dropped, without
            ' repainting, so the selection stays at its last valid size.
            If Not PhotoBounds.Contains(newArea) Then Exit Sub
            _selectedArea = newArea
        End If
        _panel.Invalidate()
    End Sub

    Public Sub MouseUp(ByVal x As Integer, ByVal y As Integer)
        _dragArea = HitArea.Outside
        ' A click without a drag leaves a 0 by 0 area, and this marks the selection empty again.
        If _selectedArea.Width = 0 Or _selectedArea.Height = 0 Then Empty = True
    End Sub

End Class
