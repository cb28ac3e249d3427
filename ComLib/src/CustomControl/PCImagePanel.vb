' A scrollable Windows Forms panel that draws one bitmap scaled by a zoom factor, centers it when
' it is smaller than the visible area, and converts mouse positions into image pixel coordinates
' that it reports through its own events. SetDisplayImage supplies the bitmap. SetZoomValue or
' FitToWindow then compute the displayed size and scroll extent in ZoomValueUpdated, and OnPaint
' derives the drawing offset and the padding that the mouse handlers subtract when mapping to
' pixels. SetActionType chooses what a drag does: hand-tool scrolling, a dashed rubber-band frame
' drawn on the screen, or a crop rectangle handled by a CropHelper. SetRectTrackerEnable sets up
' the crop rectangle from the current layout, and any resize switches it off again.
Imports ComLib.Common
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Namespace CustomControl

    Public Class PCImagePanel

#Region " Public Delegate "
        ''' <summary>
        ''' Receives the pointer position converted to image pixel coordinates, not client
        ''' coordinates.
        ''' </summary>
        Public Delegate Sub MouseMoveOverPCImagePanelEventHandler(ByVal p As System.Drawing.Point)
        ''' <summary>
        ''' Carries both the raw mouse arguments and the same point mapped to image pixels.
        ''' </summary>
        Public Delegate Sub MouseDownPCImagePanelEventHandler(ByVal e As MouseEventArgs, ByVal p As System.Drawing.Point)
        Public Delegate Sub MouseLeavePCImagePanelEventHandler()
        Public Delegate Sub MouseUpPCImagePanelEventHandler(ByVal p As System.Drawing.Point)
        Public Delegate Sub PCImagePanelResizedEventHandler()

        ''' <summary>
        ''' The size is taken from CropHelper.OriginalPhotoSelectedArea, the same rectangle
        ''' GetCropImageRectangle returns.
        ''' </summary>
        Public Delegate Sub CropImageSelectedSizeChangedEventHandler(ByVal s As Size)
        Public Delegate Sub FileDragDropPCImagePanelEventHandler(ByVal e As DragEventArgs)
#End Region

#Region "  Public Event "

        Public Event MouseUpPCImagePanel As MouseUpPCImagePanelEventHandler
        Public Event MouseLeavePCImagePanel As MouseLeavePCImagePanelEventHandler
        Public Event MouseMoveOverPCImagePanel As MouseMoveOverPCImagePanelEventHandler
        Public Event MouseDownPCImagePanel As MouseDownPCImagePanelEventHandler
        Public Event PCImagePanelResized As PCImagePanelResizedEventHandler
        Public Event FileDragDropPCImagePanel As FileDragDropPCImagePanelEventHandler
        Public Event CropImageSelectedSizeChanged As CropImageSelectedSizeChangedEventHandler

#End Region


#Region " PictureBoxAction Enumeration "
        ''' <summary>
        ''' Tells ZoomValueUpdated how to place the scroll bars after a zoom: keep them as they are,
        ''' center on the image pixel given in p, or apply p as a scroll position.
        ''' </summary>
        Public Enum ScrollBarPositionType
            UseLastScrollPosition
            ReferenceToCenterPixel
            SetScrollPositionDirectly
        End Enum
        ''' <summary>
        ''' Selects how mouse drags are handled; SetActionType ignores changes while no image is
        ''' set.
        ''' </summary>
        Public Enum PictureBoxActionType
            NoAction
            HandTool
            Zoom
            RubberBand
            RedEye
            RectTracker
            SlimUp
        End Enum

#End Region

#Region " Private Declaration "
        Private resetRectLocation As Boolean = False
        Private bgImg As Bitmap
        Private im As Bitmap
        ''' <summary>
        ''' Displayed pixels per image pixel; 1 shows the image at actual size.
        ''' </summary>
        Private zoom As Single = 1
        Private hScrollVisible As Boolean
        Private vScrollVisible As Boolean
        ''' <summary>
        ''' Used both as the vertical bar's width and as the horizontal bar's height when the layout
        ''' reserves room for scroll bars.
        ''' </summary>
        Private scrollBarWidth As Integer = Windows.Forms.SystemInformation.VerticalScrollBarWidth
        ''' <summary>
        ''' Image size times zoom, stored as an Integer, so Visual Basic rounds the result to the
        ''' nearest whole number.
        ''' </summary>
        Private displayImageWidth As Integer
        Private displayImageHeight As Integer
        ''' <summary>
        ''' Left and top offset of the centered image when it fits the view, otherwise 0; only
        ''' OnPaint updates it, so mouse mapping uses the values from the last paint.
        ''' </summary>
        Private paddingX As Integer = 0
        Private paddingY As Integer = 0

        ''' <summary>
        ''' Screen pointer position and scroll position captured on MouseDown; the hand tool scrolls
        ''' by the pointer's offset from these.
        ''' </summary>
        Private startScrollX, startScrollY As Integer, startX As Integer = 0, startY As Integer = 0

        ''' <summary>
        ''' Screen coordinates, because DrawReversibleFrame draws on the screen rather than in the
        ''' control.
        ''' </summary>
        Private rubberPoint1, rubberPoint2 As Point
        ''' <summary>
        ''' Client position of the image's top-left corner, shared by OnPaint and
        ''' SetRectTrackerEnable.
        ''' </summary>
        Private xPos As Integer
        Private yPos As Integer
        Private g As Graphics
        ''' <summary>
        ''' Interpolation used when zoom is 1 or more; ImageZoomInMethod selects it.
        ''' </summary>
        Private algorithm As System.Drawing.Drawing2D.InterpolationMode = InterpolationMode.HighQualityBicubic
        Private _cropHelper As CropHelper
        ''' <summary>
        ''' Semi-transparent dark brush that shades the photo area outside the crop selection.
        ''' </summary>
        Private _brushDimCrop As System.Drawing.SolidBrush
        ''' <summary>
        ''' Client rectangle of the displayed image, captured when the crop tracker is enabled and
        ''' reused by DrawCrop and ClearCrop.
        ''' </summary>
        Private _photoBounds As System.Drawing.Rectangle
        Private _cropMode As Boolean = False
        ''' <summary>
        ''' Its TileFlipXY wrap mode makes reduced-size drawing sample mirrored pixels past the
        ''' image edge, not transparent ones.
        ''' </summary>
        Private ima As ImageAttributes

        Private actionType As PictureBoxActionType = PictureBoxActionType.NoAction
        ''' <summary>
        ''' Set by ZoomValueUpdated so that paints raised while it changes AutoScrollMinSize and
        ''' AutoScrollPosition are skipped until all values agree.
        ''' </summary>
        Private disableRedraw As Boolean = False

#End Region
        Public Property CropMode() As Boolean
            Get
                Return _cropMode
            End Get
            Set(ByVal Value As Boolean)
                _cropMode = Value
                ' Repaints so the crop overlay appears or disappears at once.
                Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' Draws nothing while the mouse is captured, that is during a crop drag, and nothing
        ''' outside RectTracker mode; the shading returns on the repaint that MouseUp requests.
        ''' </summary>
        Private Sub DrawCrop(ByVal g As Graphics)
            If Capture Or actionType <> PictureBoxActionType.RectTracker Then
                Exit Sub
            End If
            If _cropHelper.Empty Then Exit Sub
            Dim k As Rectangle = _cropHelper.SelectedArea

            ' The photo bounds minus the selection leave only the surrounding area to darken.
            Dim rbDim As New Region(_photoBounds)
            rbDim.Exclude(k)
            g.FillRegion(_brushDimCrop, rbDim)
            rbDim.Dispose()
            Dim c As New Rectangle(_cropHelper.SelectedArea.X + 1, _cropHelper.SelectedArea.Y + 1, _cropHelper.SelectedArea.Width, _cropHelper.SelectedArea.Height)

            ' A focus rectangle in two colors stays visible over both light and dark pixels.
            ControlPaint.DrawFocusRectangle(g, _cropHelper.SelectedArea, Color.White, Color.Black)
        End Sub
        Public Sub ClearCrop()
            ' Giving CropHelper the stored photo bounds again resets it to those bounds.
            _cropHelper.PhotoBounds = _photoBounds
            Invalidate()
        End Sub
        ''' <summary>
        ''' Recomputes xPos, yPos and the padding on every paint, so centering follows resizes and
        ''' scroll-bar changes without any other step.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If disableRedraw Or im Is Nothing Then Exit Sub
            g = e.Graphics
            If vScrollVisible = True Then
                ' With the vertical bar shown, only the width left of it counts. Example: width
                ' 800, bar 17, image 500 gives (800-500-17)/2 = 141.5, which rounds to even as
                ' 142.
                If Me.Width - scrollBarWidth > displayImageWidth Then
                    xPos = (Me.Width - displayImageWidth - scrollBarWidth) / 2
                    paddingX = xPos
                Else
                    ' The image is wider than the view, so it starts at the scroll offset (0 or
                    ' negative) and has no padding.
                    xPos = Me.AutoScrollPosition.X
                    paddingX = 0
                End If
            Else
                If Me.Width > displayImageWidth Then
                    xPos = (Me.Width - displayImageWidth) / 2
                    paddingX = xPos
                Else
                    xPos = Me.AutoScrollPosition.X
                    paddingX = 0
                End If
            End If

            If hScrollVisible = True Then
                If Me.Height - scrollBarWidth > displayImageHeight Then
                    yPos = (Me.Height - displayImageHeight - scrollBarWidth) / 2
                    paddingY = yPos
                Else
                    yPos = Me.AutoScrollPosition.Y
                    paddingY = 0
                End If
            Else
                If Me.Height > displayImageHeight Then
                    yPos = (Me.Height - displayImageHeight) / 2
                    paddingY = yPos
                Else
                    yPos = Me.AutoScrollPosition.Y
                    paddingY = 0
                End If
            End If
            ' When shrinking, bicubic drawing with ima avoids dark edges. When enlarging, the
            ' chosen algorithm with PixelOffsetMode.Half lines up scaled pixel blocks with pixel
            ' centers.
            If zoom < 1 Then
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(im, New Rectangle(xPos, yPos, displayImageWidth, displayImageHeight), 0, 0, im.Width, im.Height, GraphicsUnit.Pixel, ima)
            Else
                g.InterpolationMode = algorithm
                g.PixelOffsetMode = PixelOffsetMode.Half
                g.DrawImage(im, New Rectangle(xPos, yPos, displayImageWidth, displayImageHeight))
            End If

            ' Drawn after the image so the shading and frame lie on top.
            DrawCrop(e.Graphics)
        End Sub
        ''' <summary>
        ''' Neither recomputes zoom nor repaints; a following SetZoomValue or FitToWindow sizes and
        ''' draws the image. Passing Nothing clears the display.
        ''' </summary>
        Public Sub SetDisplayImage(ByVal Value As Bitmap)
            im = Value
            If im Is Nothing Then
                DisplayNoImage()
            Else
                ' CropHelper needs the original pixel size to convert the selection from display
                ' to image coordinates.
                _cropHelper.OriginalPhotoSize = New Size(im.Width, im.Height)
                resetRectLocation = True
            End If
        End Sub
        Public Function GetZoomValue() As Single
            Return zoom
        End Function
        ''' <summary>
        ''' Zeroes the scroll extent and displayed size and repaints; OnPaint then exits because im
        ''' is Nothing.
        ''' </summary>
        Private Sub DisplayNoImage()
            Me.AutoScrollMinSize = (New System.Drawing.Size(0, 0))
            displayImageWidth = 0
            displayImageHeight = 0
            Invalidate()
        End Sub
        ''' <summary>
        ''' The meaning of p depends on type; when omitted it is the point (0, 0).
        ''' </summary>
        Public Sub SetZoomValue(ByVal Value As Single, Optional ByVal type As ScrollBarPositionType = ScrollBarPositionType.UseLastScrollPosition, Optional ByVal p As Point = Nothing)
            zoom = Value
            If Not im Is Nothing Then
                ZoomValueUpdated(type, p)
            Else
                DisplayNoImage()
            End If
        End Sub
        Public Sub FitToWindow()
            If im Is Nothing Then Exit Sub
            ' A picture smaller than the panel on both axes stays at zoom 1 and is never enlarged.
            If Me.Width > im.Width And Me.Height > im.Height Then
                zoom = 1
            ElseIf CSng(im.Width) / CSng(Me.Width) > CSng(im.Height) / CSng(Me.Height) Then
                zoom = CSng(Me.Width) / CSng(im.Width)
            Else
                zoom = CSng(Me.Height) / CSng(im.Height)
            End If

            ZoomValueUpdated(ScrollBarPositionType.UseLastScrollPosition, Nothing)
        End Sub
        ''' <summary>
        ''' Mirrors the WinForms rule for which scroll bars AutoScrollMinSize will bring up, because
        ''' OnPaint and the rubber band rely on hScrollVisible and vScrollVisible.
        ''' </summary>
        Private Sub ZoomValueUpdated(ByVal type As ScrollBarPositionType, ByVal p As Point)
            If im Is Nothing Then Exit Sub
            disableRedraw = True
            Me.displayImageWidth = im.Width * zoom
            Me.displayImageHeight = im.Height * zoom
            ' Setting the scroll extent to the displayed size makes the panel show scroll bars
            ' when the image outgrows it.
            Me.AutoScrollMinSize = New Size(displayImageWidth, displayImageHeight)

            ' And binds tighter than Or, so these are three cases: the image exceeds both sides,
            ' or it exceeds one side and comes within a bar's width of the other, where the first
            ' bar's space forces the second bar.
            If Me.Width < displayImageWidth And Me.Height < displayImageHeight Or Me.Width < displayImageWidth And Me.Height < displayImageHeight + scrollBarWidth Or Me.Width < displayImageWidth + scrollBarWidth And Me.Height < displayImageHeight Then
                vScrollVisible = True
                hScrollVisible = True
                Select Case type
                    Case ScrollBarPositionType.UseLastScrollPosition

                    Case ScrollBarPositionType.SetScrollPositionDirectly
                        ' p is expected as GetScrollBarPosition returns it, with negative offsets;
                        ' negating gives the positive values the AutoScrollPosition setter takes.
                        Me.AutoScrollPosition = New Point(-(p.X), -(p.Y))
                    Case Else
                        ' Scales image pixel p to display coordinates and subtracts half the view
                        ' beside the bars to center it. Example: p.X 1000, image 2000 shown at
                        ' 4000, width 817, bar 17: 2000 - 400 - 0.5 = 1599.5, which rounds to
                        ' 1600.
                        Me.AutoScrollPosition = New Point(CSng(p.X * displayImageWidth) / CSng(im.Width) - ((Me.Width - scrollBarWidth) / 2) - 0.5, (p.Y * displayImageHeight) / im.Height - ((Me.Height - scrollBarWidth) / 2) - 0.5)
                End Select
            ElseIf Me.Width < displayImageWidth And Me.Height >= displayImageHeight Then
                hScrollVisible = True
                vScrollVisible = False
                Select Case type
                    Case ScrollBarPositionType.UseLastScrollPosition
                    Case ScrollBarPositionType.SetScrollPositionDirectly
                        Me.AutoScrollPosition = New Point(-(p.X), -(p.Y))
                    Case Else
                        ' Only the horizontal bar shows, so the full width centers X and the
                        ' height minus the bar centers Y.
                        Me.AutoScrollPosition = New Point(CSng(p.X * displayImageWidth) / CSng(im.Width) - (Me.Width / 2) - 0.5, (p.Y * displayImageHeight) / im.Height - ((Me.Height - scrollBarWidth) / 2) - 0.5)
                End Select
            ElseIf Me.Width >= displayImageWidth And Me.Height < displayImageHeight Then
                vScrollVisible = True
                hScrollVisible = False
                Select Case type
                    Case ScrollBarPositionType.UseLastScrollPosition

                    Case ScrollBarPositionType.SetScrollPositionDirectly
                        Me.AutoScrollPosition = New Point(-(p.X), -(p.Y))
                    Case Else
                        ' Only the vertical bar shows, so the width minus the bar centers X and
                        ' the full height centers Y.
                        Me.AutoScrollPosition = New Point(CSng(p.X * displayImageWidth) / CSng(im.Width) - ((Me.Width - scrollBarWidth) / 2) - 0.5, (p.Y * displayImageHeight) / im.Height - (Me.Height / 2) - 0.5)
                End Select
            Else
                hScrollVisible = False
                vScrollVisible = False
                Select Case type
                    Case ScrollBarPositionType.UseLastScrollPosition
                    Case ScrollBarPositionType.SetScrollPositionDirectly
                        Me.AutoScrollPosition = New Point(-(p.X), -(p.Y))
                    Case Else
                        Me.AutoScrollPosition = New Point(CSng(p.X * displayImageWidth) / CSng(im.Width) - (Me.Width / 2) - 0.5, (p.Y * displayImageHeight) / im.Height - (Me.Height / 2) - 0.5)
                End Select
            End If
            ' Re-enables painting and repaints once with the settled layout.
            disableRedraw = False
            Invalidate()
        End Sub
        ''' <summary>
        ''' Inverse of the display mapping for the view's center, giving an image pixel in the form
        ''' that ReferenceToCenterPixel expects. Example: width 800 gives xCenter 400; with scroll
        ''' -600, padding 0 and zoom 2, (400+600)/2 - 0.5 = 499.5, which rounds to 500.
        ''' </summary>
        Public Function GetCenterPixelCoordinate() As Point
            Dim xCenter As Integer = (Me.Width / 2) - 0.5
            Dim yCenter As Integer = (Me.Height / 2) - 0.5

            Return New Point(((xCenter - Me.AutoScrollPosition.X - paddingX) / zoom - 0.5), ((yCenter - Me.AutoScrollPosition.Y - paddingY) / zoom - 0.5))
        End Function

        Public Function GetScrollBarPosition() As Point
            ' WinForms reports the position as zero or negative offsets.
            Return Me.AutoScrollPosition
        End Function

        Private Sub PCImagePanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
            ' The crop bounds were computed for the old size, so listeners are told first and the
            ' tracker is then switched off.
            If actionType = PictureBoxActionType.RectTracker Then
                RaiseEvent PCImagePanelResized()
                SetRectTrackerEnable(False)
            End If
            Invalidate()
        End Sub
        Public WriteOnly Property SetCursor() As Cursor
            Set(ByVal Value As Cursor)
                ' Without an image the cursor is set to Nothing instead of the requested one.
                If im Is Nothing Then
                    Me.Cursor = Nothing
                Else
                    Me.Cursor = Value
                End If
            End Set
        End Property
        Public Sub SetActionType(ByVal type As PictureBoxActionType)
            If Not im Is Nothing Then
                actionType = type
            End If
        End Sub

        Private Sub PCImagePanel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
            If im Is Nothing Then Exit Sub
            RaiseEvent MouseLeavePCImagePanel()
        End Sub

        Private Sub PCImagePanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
            ' A Static flag keeps its value between calls; it stops the scroll update from being
            ' re-entered while AutoScrollPosition is being set.
            Static objChangingHandTool As Boolean
            Dim p As Point
            If im Is Nothing Then Exit Sub
            If actionType = PictureBoxActionType.HandTool Then
                If objChangingHandTool Then Exit Sub
                objChangingHandTool = True
                ' Uses screen coordinates, so scrolling the content does not shift the pointer
                ' delta. Example: start scroll -100, start X 500, pointer now 450 gives 100 + 50 =
                ' 150, so the image follows the pointer left.
                AutoScrollPosition = New System.Drawing.Point(-startScrollX + (startX - System.Windows.Forms.Control.MousePosition.X), -startScrollY + (startY - System.Windows.Forms.Control.MousePosition.Y))
                objChangingHandTool = False

            ElseIf actionType = PictureBoxActionType.RubberBand Then
                ' Drawing the previous frame again with DrawReversibleFrame erases it; widths and
                ' heights may be negative when the drag goes up or left.
                Dim oldRect As Rectangle = New Rectangle(rubberPoint1.X, rubberPoint1.Y, -(rubberPoint1.X - rubberPoint2.X), -(rubberPoint1.Y - rubberPoint2.Y))
                System.Windows.Forms.ControlPaint.DrawReversibleFrame(oldRect, Me.BackColor, FrameStyle.Dashed)
                Dim ptCursor As Point
                ptCursor = System.Windows.Forms.Control.MousePosition
                'Convert to screen co-ordinates
                Dim rc As Rectangle
                ' The visible client area without any scroll bars, in screen coordinates, bounds
                ' the rubber band.
                If hScrollVisible = True And vScrollVisible = True Then
                    rc = Me.RectangleToScreen(New Rectangle(0, 0, Me.Width - scrollBarWidth, Me.Height - scrollBarWidth))
                ElseIf hScrollVisible = True And vScrollVisible = False Then
                    rc = Me.RectangleToScreen(New Rectangle(0, 0, Me.Width, Me.Height - scrollBarWidth))
                ElseIf hScrollVisible = False And vScrollVisible = True Then
                    rc = Me.RectangleToScreen(New Rectangle(0, 0, Me.Width - scrollBarWidth, Me.Height))
                Else
                    rc = Me.RectangleToScreen(New Rectangle(0, 0, Me.Width, Me.Height))
                End If
                'Set value to restricted to image boundary only
                ' Make sure that mouse pointer is within the image boundary
                If ptCursor.X > rc.X And ptCursor.X < rc.X + rc.Width Then
                    rubberPoint2.X = ptCursor.X
                Else
                    ' Outside the area the end point snaps to the nearest edge: past the right
                    ' side to the right edge, otherwise to the left edge.
                    If ptCursor.X > rc.X Then
                        rubberPoint2.X = rc.X + rc.Width
                    Else
                        rubberPoint2.X = rc.X
                    End If
                End If
                If ptCursor.Y > rc.Y And ptCursor.Y < rc.Y + rc.Height Then
                    rubberPoint2.Y = ptCursor.Y
                Else
                    If ptCursor.Y > rc.Y Then
                        rubberPoint2.Y = rc.Y + rc.Height
                    Else
                        rubberPoint2.Y = rc.Y
                    End If
                End If
                ' Draws the new frame; the next move or MouseUp erases it by drawing it again.
                oldRect = New Rectangle(rubberPoint1.X, rubberPoint1.Y, -(rubberPoint1.X - rubberPoint2.X), -(rubberPoint1.Y - rubberPoint2.Y))
                System.Windows.Forms.ControlPaint.DrawReversibleFrame(oldRect, Me.BackColor, FrameStyle.Dashed)
            ElseIf actionType = PictureBoxActionType.RectTracker Then
                ' While the left button holds capture, CropHelper moves or resizes the selection;
                ' otherwise it only updates the cursor for the spot under the pointer.
                If Me.Capture Then
                    _cropHelper.MouseMove(e.X, e.Y)
                Else
                    _cropHelper.SetCursor(e.X, e.Y)
                End If
                ' Raised on every move in this mode, hovering included.
                RaiseEvent CropImageSelectedSizeChanged(New System.Drawing.Size(_cropHelper.OriginalPhotoSelectedArea.Width, _cropHelper.OriginalPhotoSelectedArea.Height))


            End If
            ' Tests the pointer against the padded image area in client coordinates before
            ' reporting a pixel.
            If e.X >= paddingX And e.X < paddingX + displayImageWidth And e.Y >= paddingY And e.Y < paddingY + displayImageHeight Then

                Try
                    ' Subtracting the negative scroll offset and the padding gives a position in
                    ' the displayed image, and dividing by zoom gives the pixel. The extra +1 is
                    ' added before the Integer conversion. Any exception discards the report.
                    p = New Point((e.X - AutoScrollPosition.X - paddingX) / zoom - 0.5 + 1, (e.Y - AutoScrollPosition.Y - paddingY) / zoom - 0.5 + 1)
                    RaiseEvent MouseMoveOverPCImagePanel(p)

                Catch

                End Try

            Else
                ' Pointer positions outside the image are reported as a leave, so listeners can
                ' clear a pixel readout.
                RaiseEvent MouseLeavePCImagePanel()
            End If


        End Sub

        Private Sub PCImagePanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
            Dim p As Point
            If Not im Is Nothing Then
                If actionType = PictureBoxActionType.RubberBand Then
                    ' Drawing the last frame once more removes the rubber band from the screen.
                    Dim myReversibleRectangle As Rectangle = New Rectangle(rubberPoint1.X, rubberPoint1.Y, -(rubberPoint1.X - rubberPoint2.X), -(rubberPoint1.Y - rubberPoint2.Y))
                    System.Windows.Forms.ControlPaint.DrawReversibleFrame(myReversibleRectangle, Me.BackColor, FrameStyle.Dashed)
                End If
                ' Same mapping as MouseDown, without the +1 that MouseMove adds.
                p = New Point((e.X - AutoScrollPosition.X - paddingX) / zoom - 0.5, (e.Y - AutoScrollPosition.Y - paddingY) / zoom - 0.5)

                RaiseEvent MouseUpPCImagePanel(p)
            End If

            ' Runs even without an image. Releasing capture first lets DrawCrop draw again on the
            ' repaint after CropHelper finishes the drag.
            If actionType = PictureBoxActionType.RectTracker Then
                Capture = False
                _cropHelper.MouseUp(e.X, e.Y)
                Invalidate()
            End If
        End Sub

        Private Sub PCImagePanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
            Dim p As Point

            If Not im Is Nothing Then
                ' Screen position and scroll offset saved for the hand tool's delta in MouseMove.
                startX = System.Windows.Forms.Control.MousePosition.X
                startY = System.Windows.Forms.Control.MousePosition.Y
                startScrollX = Me.AutoScrollPosition.X
                startScrollY = Me.AutoScrollPosition.Y
                rubberPoint1 = System.Windows.Forms.Control.MousePosition
                ' A zero-size start lets the first erase in MouseMove draw an empty frame.
                rubberPoint2 = rubberPoint1
                p = New Point((e.X - AutoScrollPosition.X - paddingX) / zoom - 0.5, (e.Y - AutoScrollPosition.Y - paddingY) / zoom - 0.5)
                RaiseEvent MouseDownPCImagePanel(e, p)
            End If
            ' Requires the left button alone; capture keeps moves coming here outside the panel
            ' and marks a crop drag for MouseMove and DrawCrop.
            If System.Windows.Forms.Control.MouseButtons = MouseButtons.Left Then
                Capture = True
                If actionType = PictureBoxActionType.RectTracker Then
                    _cropHelper.MouseDown(e.X, e.Y)
                End If
            End If
        End Sub
        Protected Overrides Sub OnDragOver(ByVal drgevent As System.Windows.Forms.DragEventArgs)
            ' While the shared ConstantDefinition._performingDrag flag is True, the drop effect is
            ' forced to None before the base handler runs.
            If ConstantDefinition._performingDrag = True Then
                drgevent.Effect = DragDropEffects.None
            End If
            MyBase.OnDragOver(drgevent)
        End Sub
        Private Sub PCImagePanel_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
            ' Any dragged data gets the Copy effect; DragDrop passes the arguments on to listeners
            ' without checking them.
            e.Effect = DragDropEffects.Copy
        End Sub

        Private Sub PCImagePanel_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
            RaiseEvent FileDragDropPCImagePanel(e)
        End Sub
        Public Sub New()
            MyBase.New()
            Me.AutoScroll = True
            ' User painting with double buffering avoids flicker, and ResizeRedraw repaints on
            ' resize so the centering is recomputed.
            Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
            ima = New ImageAttributes
            ima.SetWrapMode(WrapMode.TileFlipXY)
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' bgImg is taken from DummyLabel's image.
            bgImg = DummyLabel.Image
            ' Alpha 100 of 255 darkens the area outside the selection while leaving the photo
            ' visible.
            _brushDimCrop = New System.Drawing.SolidBrush(Color.FromArgb(100, 20, 20, 20))
            ' CropHelper is given this panel to work with.
            _cropHelper = New CropHelper(Me)


            ' Add any initialization after the InitializeComponent() call.
            Invalidate()
        End Sub


        ''' <summary>
        ''' Enabling needs a loaded image because it reads im. It repeats OnPaint's offset
        ''' calculation so the crop bounds match the current layout, then places an initial
        ''' selection at half the displayed size, centered and shaped to the crop style.
        ''' </summary>
        Public Sub SetRectTrackerEnable(ByVal enable As Boolean)
            If enable = True Then
                _cropHelper.OriginalPhotoSize = New Size(im.Width, im.Height)
                If vScrollVisible = True Then
                    If Me.Width - scrollBarWidth > displayImageWidth Then
                        xPos = (Me.Width - displayImageWidth - scrollBarWidth) / 2
                    Else
                        xPos = Me.AutoScrollPosition.X
                    End If
                Else
                    If Me.Width > displayImageWidth Then
                        xPos = (Me.Width - displayImageWidth) / 2
                    Else
                        xPos = Me.AutoScrollPosition.X
                    End If
                End If

                If hScrollVisible = True Then
                    If Me.Height - scrollBarWidth > displayImageHeight Then
                        yPos = (Me.Height - displayImageHeight - scrollBarWidth) / 2
                    Else
                        yPos = Me.AutoScrollPosition.Y
                    End If
                Else
                    If Me.Height > displayImageHeight Then
                        yPos = (Me.Height - displayImageHeight) / 2
                    Else
                        yPos = Me.AutoScrollPosition.Y
                    End If
                End If

                ' Client coordinates; when the image is scrolled, xPos and yPos are the negative
                ' scroll offsets, so the bounds start off-screen.
                _photoBounds = New Rectangle(xPos, yPos, displayImageWidth, displayImageHeight)
                _cropHelper.PhotoBounds = _photoBounds
                Dim rectX, rectY, rectWidth, rectHeight As Integer

                Select Case _cropHelper.SetCropStyle
                    Case CropHelper.CropStyle._FreeCrop
                        ' Free crop selects the middle half on each axis. Example: display 800×600
                        ' at (0,0) gives (200, 150, 400, 300).
                        rectX = xPos + displayImageWidth / 4
                        rectY = yPos + displayImageHeight / 4
                        rectWidth = displayImageWidth / 2
                        rectHeight = displayImageHeight / 2
                    Case CropHelper.CropStyle._4to3
                        ' An image wider than 4:3 lets height set the size. Example: 1600×900
                        ' shown at 800×450 gives height 225 and width 300, placed at x 250 and y
                        ' 112.5, which rounds to 112.
                        If im.Width / im.Height > 4 / 3 Then
                            rectHeight = displayImageHeight / 2
                            rectWidth = rectHeight / 3 * 4
                        Else
                            rectWidth = displayImageWidth / 2
                            rectHeight = rectWidth / 4 * 3
                        End If
                        rectX = xPos + (displayImageWidth - rectWidth) / 2
                        rectY = yPos + (displayImageHeight - rectHeight) / 2

                    Case CropHelper.CropStyle._3to4
                        ' Same rule for portrait 3:4: wider images take half the display height,
                        ' others half the width.
                        If im.Width / im.Height > 3 / 4 Then
                            rectHeight = displayImageHeight / 2
                            rectWidth = rectHeight / 4 * 3
                        Else
                            rectWidth = displayImageWidth / 2
                            rectHeight = rectWidth / 3 * 4
                        End If
                        rectX = xPos + (displayImageWidth - rectWidth) / 2
                        rectY = yPos + (displayImageHeight - rectHeight) / 2

                    Case CropHelper.CropStyle._3to2
                        ' Same rule for 3:2, with the other side derived from the ratio.
                        If im.Width / im.Height > 3 / 2 Then
                            rectHeight = displayImageHeight / 2
                            rectWidth = rectHeight / 2 * 3

                        Else
                            rectWidth = displayImageWidth / 2
                            rectHeight = rectWidth / 3 * 2
                        End If
                        rectX = xPos + (displayImageWidth - rectWidth) / 2
                        rectY = yPos + (displayImageHeight - rectHeight) / 2


                    Case CropHelper.CropStyle._2to3
                        ' Same rule for 2:3.
                        If im.Width / im.Height > 2 / 3 Then
                            rectHeight = displayImageHeight / 2
                            rectWidth = rectHeight / 3 * 2

                        Else
                            rectWidth = displayImageWidth / 2
                            rectHeight = rectWidth / 2 * 3
                        End If
                        rectX = xPos + (displayImageWidth - rectWidth) / 2
                        rectY = yPos + (displayImageHeight - rectHeight) / 2

                    Case Else
                        ' Other styles use the ratio stored by SetCustomCropRatio; Integer /
                        ' Integer yields a Double here, so the comparison is not truncated.
                        If im.Width / im.Height > _cropHelper.customCropRatioW / _cropHelper.customCropRatioH Then
                            rectHeight = displayImageHeight / 2
                            rectWidth = rectHeight / _cropHelper.customCropRatioH * _cropHelper.customCropRatioW
                        Else
                            rectWidth = displayImageWidth / 2
                            rectHeight = rectWidth / _cropHelper.customCropRatioW * _cropHelper.customCropRatioH
                        End If
                        rectX = xPos + (displayImageWidth - rectWidth) / 2
                        rectY = yPos + (displayImageHeight - rectHeight) / 2

                End Select
                ' The selection is in client coordinates, and listeners get its size in the
                ' CropHelper's original-photo coordinates.
                _cropHelper.SelectedArea = New Rectangle(rectX, rectY, rectWidth, rectHeight)
                RaiseEvent CropImageSelectedSizeChanged(New System.Drawing.Size(_cropHelper.OriginalPhotoSelectedArea.Width, _cropHelper.OriginalPhotoSelectedArea.Height))

            End If
            ' Marking the helper empty when disabling makes DrawCrop skip; setting CropMode
            ' repaints.
            _cropHelper.Empty = Not enable
            CropMode = enable
        End Sub
        Public Function GetCropImageRectangle() As System.Drawing.Rectangle
            Return _cropHelper.OriginalPhotoSelectedArea
        End Function
        Public Sub SetCropStyle(ByVal style As CropHelper.CropStyle)
            ' As shown here, the style takes effect on the next SetRectTrackerEnable(True).
            _cropHelper.SetCropStyle = style
        End Sub
        Public Sub SetCustomCropRatio(ByVal w As Integer, ByVal h As Integer)
            _cropHelper.SetCustomCropRatio(w, h)
        End Sub
        ''' <summary>
        ''' Maps a mode index to the interpolation used when zoom is 1 or more; 0 and 3 both choose
        ''' bicubic, and other values keep the current mode.
        ''' </summary>
        Public Sub ImageZoomInMethod(ByVal zoomMode As Int32)
            Select Case zoomMode
                Case 0
                    algorithm = InterpolationMode.HighQualityBicubic
                Case 1
                    algorithm = InterpolationMode.NearestNeighbor
                Case 2
                    algorithm = InterpolationMode.HighQualityBilinear '2005-6-20
                Case 3
                    algorithm = InterpolationMode.HighQualityBicubic
            End Select
            Invalidate()
        End Sub

    End Class
End Namespace
