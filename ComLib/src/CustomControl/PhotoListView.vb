Imports System.Drawing.Drawing2D

Namespace CustomControl
	''' <summary>
    ''' PhotoListView Class
    ''' Description:
    ''' This used for the image icon thumbnail view of folders
    ''' in the folderblasterform.
	''' </summary>
    '''<exclude/>
	Public Class PhotoListView
		Inherits System.Windows.Forms.ListView
    
		'Flag used to determine whether call to WndProc is the first one becouse of background
		Private _paintBackground As Boolean
		'Flag indicating that background is/has changed 
		Private _backgroundDirty As Boolean
		'Position of first item - used to determine if scrolling occured
		Private _topItemPos As Point
		Private movie_logo As Bitmap
		Private blue_frame As Bitmap
    
		'Use those values when you want to change other LVI_THUMB to your own value
		Private Const _sizeWidth As Integer = 105
		''' <summary>
		''' The 105 x 81 thumbnail box is shared by DrawItem, CheckAt and CheckLeftRightAt. The
		''' drawn area and the hit area stay aligned only while all three use these constants.
		''' </summary>
		Private Const _sizeHeight As Integer = 81
    
		Private Class Consts
			Public Const SelectedFrameSize As Integer = 3
			Public Shared FrameColor As Color = Color.FromArgb((CInt((255))), (CInt((255))), (CInt((255))))
			Public Shared SelectedColor As Color = Color.FromArgb((CInt((165))), (CInt((179))), (CInt((216))))
			Public Shared SplitterColor As Color = Color.FromArgb((CInt((10))), (CInt((10))), (CInt((10))))
			Public Shared BackColor As Color = Color.White
			Public Shared ParentBackColor As Color = Color.White
		End Class
    
		Private Class Win32
			Public Enum Consts
				WM_NCPAINT = 133
				WM_ERASEBKGND = 20
				WM_NOTIFY = &H4E
				OCM_BASE = &H2000
				''' <summary>
				''' Windows Forms reflects a parent's WM_NOTIFY back to the control as OCM_BASE +
				''' WM_NOTIFY, which WndProc handles.
				''' </summary>
				OCM_NOTIFY = (OCM_BASE + WM_NOTIFY)
				NM_CUSTOMDRAW = -12
				NM_SETFOCUS = -7
				LVN_ITEMCHANGED = -101
            
				CDRF_DODEFAULT = &H0
				CDRF_SKIPDEFAULT = &H4
				CDRF_NOTIFYITEMDRAW = &H20
            
				CDDS_PREPAINT = &H1
				CDDS_ITEM = &H10000
				CDDS_ITEMPREPAINT = (CDDS_ITEM Or CDDS_PREPAINT)
			End Enum
        
			''' <summary>
			''' Field order mirrors the native notification headers, since GetLParam marshals the
			''' message's lParam into these structures.
			''' </summary>
			Public Structure NMHDR
				Public hwndFrom As IntPtr
				Public idFrom As IntPtr
				Public code As Integer
			End Structure
        
			Public Structure RECT
				Public left As Integer
				Public top As Integer
				Public right As Integer
				Public bottom As Integer
			End Structure 'RECT
        
			Public Structure NMCUSTOMDRAW
				Public hdr As NMHDR
				Public dwDrawStage As Integer
				Public hdc As IntPtr
				Public rc As RECT
				Public dwItemSpec As Integer
				Public uItemState As Integer
				Public lItemlParam As IntPtr
			End Structure 'NMCUSTOMDRAW
		End Class

		'-------------------------------------------------------------
		' Drawing members and methods
		'-------------------------------------------------------------
		Private _penFrame As Pen
		Private _penSelected As Pen
		Private _penBack As Pen
		Private _brushSelected As SolidBrush
		Private _brushBack As SolidBrush
		Private _brushParentBack As SolidBrush
		Private _blackSolidBrush As SolidBrush
		Private _format As StringFormat
		Private splitterPen As Pen

		Public mouseX As Integer
		Public mouseY As Integer
		Public dragging As Boolean

		''' <summary>
		''' The label format centers the text and trims it with an ellipsis when it overflows the
		''' label rectangle.
		''' </summary>
		Private Sub CreateGdiObjects()
			_penFrame = New Pen(Consts.FrameColor, 3)
			_penSelected = New Pen(Consts.SelectedColor, 3)
			_penBack = New Pen(Consts.FrameColor, 3)
			_brushSelected = New SolidBrush(Consts.SelectedColor)
			_brushBack = New SolidBrush(Consts.FrameColor)
			_brushParentBack = New SolidBrush(Consts.ParentBackColor)
			_blackSolidBrush = New SolidBrush(Color.Black)
			_format = New StringFormat()
			_format.Alignment = StringAlignment.Center
			_format.Trimming = StringTrimming.EllipsisCharacter
			splitterPen = New Pen(Consts.SplitterColor, 2)
		End Sub

		' Paint item at index
		Private Sub DrawItem(ByVal g As Graphics, ByVal index As Integer)

			' Determine outer and inner rectangle of item 
			Dim item As Toolkit.MyListViewItem = CType(Items.Item(index), Toolkit.MyListViewItem)
			Dim font_height As Integer = Font.Height
			' padding under the icon

			Dim left As Integer = item.Bounds.Left
			' The box is centered horizontally in the item bounds and, with the +1 below, starts 3
			' px under the top, matching CheckAt. A 125 px wide item puts it 10 px in.
			Dim boundsList As New Rectangle(left + (item.Bounds.Width - _sizeWidth) \ 2, item.Bounds.Top + 2, _sizeWidth, _sizeHeight)
			boundsList.Y = boundsList.Y + 1

			' Fill the rectangle with proper selected color
			If item.Selected Then
				' The fill covers the box plus the label row, that is 81 + font height + 4.
				g.FillRectangle(_brushSelected, New RectangleF(boundsList.Left, boundsList.Top, boundsList.Width, boundsList.Height + font_height + 4))
			Else
				g.FillRectangle(_brushBack, New RectangleF(boundsList.Left, boundsList.Top, boundsList.Width, boundsList.Height + font_height + 4))
			End If

			Dim bm As Bitmap
			Try
				' The bitmap is drawn unscaled and centered in the box, so an 80 x 60 image sits
				' 12 px in and 10 px down. ThumbnailRect is offset from that same origin for the
				' black backing. Any exception here, such as a missing image index, skips the
				' thumbnail, but the badge and label still draw.
				bm = CType(LargeImageList.Images(item.ImageIndex), Bitmap)
				g.FillRectangle(_blackSolidBrush, New Rectangle(boundsList.Left + (_sizeWidth - bm.Width) \ 2 + item.ThumbnailRect.Left, boundsList.Top + (_sizeHeight - bm.Height) \ 2 + item.ThumbnailRect.Top, item.ThumbnailRect.Width, item.ThumbnailRect.Height))
				g.DrawImageUnscaled(bm, boundsList.Left + (_sizeWidth - bm.Width) \ 2, boundsList.Top + (_sizeHeight - bm.Height) \ 2)
			Catch e As Exception
			End Try
			' The badge sits 29 px left of and 30 px above the box's bottom-right corner, and
			' appears only for media files with a thumbnail.
			If item.ThumbnailAvailable And (item.WhatFileType = ComLib.Toolkit.MyListViewItem.FileTypeEnum.MediaFile) Then
				If Not movie_logo Is Nothing Then
					g.DrawImage(movie_logo, boundsList.Right - 29, boundsList.Bottom - 30, movie_logo.Width, movie_logo.Height)
				End If
			End If
			If item.Selected Then
				If Not blue_frame Is Nothing Then
					g.DrawImage(blue_frame, boundsList.X - 1, boundsList.Y - 1, blue_frame.Width, blue_frame.Height)
				End If
			End If
			g.DrawString(" " + item.Text, Font, IIf(item.Selected, Brushes.White, Brushes.Black), New RectangleF(boundsList.Left - 1, boundsList.Bottom + 2, boundsList.Width + 3, font_height + 1), _format)
			' And evaluates both sides, so CheckAt runs on every item draw even when not dragging.
			' It sets mouseX and mouseY to -1 when the point hits no icon.
			If dragging And CheckAt(mouseX, mouseY) = index Then
				' A result of 0 (left half) puts a bracket just left of the item, otherwise it
				' goes just right of it. Both span the item's height.
				If CheckLeftRightAt(mouseX, mouseY) = 0 Then
					'If I want to show it's allowed to DROP,I'd also like to draw an icon like the 'hand holding paper' of windows.
					'If I want to draw the line bettween the files,I must decide exactly whether he is in the start console block
					g.DrawLine(splitterPen, item.Bounds.Left - 4, item.Bounds.Top + 3, item.Bounds.Left, item.Bounds.Top + 3)
					g.DrawLine(splitterPen, item.Bounds.Left - 2, item.Bounds.Top + 3, item.Bounds.Left - 2, item.Bounds.Top + item.Bounds.Height - 1)
					g.DrawLine(splitterPen, item.Bounds.Left - 4, item.Bounds.Top + item.Bounds.Height - 1, item.Bounds.Left, item.Bounds.Top + item.Bounds.Height - 1)
				Else 'if the left half is not revealed
					g.DrawLine(splitterPen, item.Bounds.Left + item.Bounds.Width + 2, item.Bounds.Top + 3, item.Bounds.Left + item.Bounds.Width + 6, item.Bounds.Top + 3)
					g.DrawLine(splitterPen, item.Bounds.Left + item.Bounds.Width + 4, item.Bounds.Top + 3, item.Bounds.Left + item.Bounds.Width + 4, item.Bounds.Top + item.Bounds.Height - 1)
					g.DrawLine(splitterPen, item.Bounds.Left + item.Bounds.Width + 2, item.Bounds.Top + item.Bounds.Height - 1, item.Bounds.Left + item.Bounds.Width + 6, item.Bounds.Top + item.Bounds.Height - 1)
				End If
			End If
		End Sub  'DrawItem
    
		'If return -1,It means X,Y exceed the ListView's area
		Public Function CheckAt(ByVal tempX As Integer, ByVal tempY As Integer) As Integer
			Dim pos As New Point(tempX, tempY)
			Dim index As Integer = 0
			' Hit boxes match DrawItem's thumbnail box, and the first item in Items order that
			' contains the point wins. A hit stores the point in mouseX and mouseY, and a miss
			' resets both to -1.
			For Each item As Toolkit.MyListViewItem In Me.Items
				Dim boundsIcon As New Rectangle(item.Bounds.Left + (item.Bounds.Width - _sizeWidth) \ 2, item.Bounds.Top + 3, _sizeWidth, _sizeHeight)
				If boundsIcon.Contains(pos) Then
					mouseX = tempX
					mouseY = tempY
					Return index
				End If
				index += 1
			Next item
			mouseX = -1
			mouseY = -1
			Return -1
		End Function
    
		'If return -1,It means X,Y exceed the ListView's area
		Public Function CheckLeftRightAt(ByVal tempX As Integer, ByVal tempY As Integer) As Integer
			Dim pos As New Point(tempX, tempY)
			Dim index As Integer = 0
			For Each item As Toolkit.MyListViewItem In Me.Items
				Dim boundsIcon As New Rectangle(item.Bounds.Left + (item.Bounds.Width - _sizeWidth) \ 2, item.Bounds.Top + 3, _sizeWidth, _sizeHeight)
				If boundsIcon.Contains(pos) Then
					mouseX = tempX
					mouseY = tempY
					'ImageIcons get groundhalved(except ImageIcons at the top of row 1 of a swsw column)
					'i.e Each ImageIcon has a halfgroundline.If the point is at below the halfgroundline,stand for the ImageIcon.
					'i.e there is a halfgroundline at the above of each ImageIcon,if the point is at the halfgroundline of the ImageIcon,
					'stand for the ImageIcon
					If tempX - boundsIcon.X > boundsIcon.Width / 2 Then
						Return 1
					Else
						Return 0
					End If
				End If
				index += 1
			Next item
			mouseX = -1
			mouseY = -1
			Return -1
		End Function

		' Paint processing 
		Protected Overrides Sub WndProc(ByRef m As Message)
			' A non-client repaint marks the background dirty for the next erase.
			If m.Msg = CInt(Win32.Consts.WM_NCPAINT) Then
				_backgroundDirty = True
			End If
			If m.Msg = CInt(Win32.Consts.WM_ERASEBKGND) Then
				' Skipping the base call suppresses the erase when the background needs no
				' repaint.
				If Not ProcessBackground() Then
					Return
				End If
			End If
			If m.Msg = CInt(Win32.Consts.OCM_NOTIFY) Then
				Dim hdr As Win32.NMHDR = m.GetLParam(GetType(Win32.NMHDR))


				' Signal end of listview background drawing - we've done it all in handler
				If hdr.code = CInt(Win32.Consts.LVN_ITEMCHANGED) Then
					_paintBackground = False
				End If

				' listview normal drawing
				If hdr.hwndFrom.Equals(Handle) And hdr.code = CInt(Win32.Consts.NM_CUSTOMDRAW) Then
					_paintBackground = True
					If ProcessListCustomDraw(m) Then
						Return
					End If
				End If

			End If
			MyBase.WndProc(m)
		End Sub

		' Process custom item drawing
		Private Function ProcessListCustomDraw(ByRef m As Message) As Boolean
			Dim handled As Boolean = False
			Dim draw As Win32.NMCUSTOMDRAW = m.GetLParam(GetType(Win32.NMCUSTOMDRAW))

			Select Case draw.dwDrawStage
				' First - start drawing
				Case CInt(Win32.Consts.CDDS_PREPAINT)
					' Asks the control for one ITEMPREPAINT notification per item.
					m.Result = New IntPtr(CInt((Win32.Consts.CDRF_NOTIFYITEMDRAW)))
					Exit Select
					' Consider drawing of item
				Case CInt(Win32.Consts.CDDS_ITEMPREPAINT)
					' SKIPDEFAULT is returned for every item, visible or not, so the control never
					' paints items itself.
					m.Result = New IntPtr(CInt((Win32.Consts.CDRF_SKIPDEFAULT)))
					If IsItemVisible(draw.dwItemSpec) Then
						Dim g As Graphics = Graphics.FromHdc(draw.hdc)
						Try
							' Draw over the item
							DrawItem(g, draw.dwItemSpec)
							handled = True
						Finally
							g.Dispose()
						End Try
					Else
						handled = True
					End If
					Exit Select
					' default processing
				Case Else
					m.Result = New IntPtr(CInt((Win32.Consts.CDRF_DODEFAULT)))
					Exit Select
			End Select
			Return handled
		End Function

		' Check and process background painting if needed
		Private Function ProcessBackground() As Boolean
			Dim handled As Boolean = True

			' Background dirty checks
			If Not _backgroundDirty AndAlso Not _paintBackground AndAlso Items.Count > 0 Then
				' capture the background if needed - this will scroll around
				If Not _topItemPos.Equals(GetItemRect(0).Location) Then
					_topItemPos = GetItemRect(0).Location
					_paintBackground = True
				End If
			End If
        
			' Returns False only when neither flag is set, which lets WndProc skip the erase.
			If Not _paintBackground AndAlso Not _backgroundDirty Then
				' Background is OK - no process
				handled = False
			End If

			' Set the background dirty flag as we've just cleaned it!
			_backgroundDirty = False
			Return handled
		End Function

		' Check whether the given item index is visible
		Private Function IsItemVisible(ByVal index As Integer) As Boolean
			' Indices at or past Items.Count count as hidden rather than being queried.
			If Items.Count <= index Then
				Return False
			End If
			Dim ir As Rectangle = GetItemRect(index)

			' An item counts as visible when its top-left or bottom-right corner lies in the
			' display area. An item larger than the area, with both corners outside, is treated as
			' hidden.
			Return Me.DisplayRectangle.Contains(ir.Left, ir.Top) Or Me.DisplayRectangle.Contains(ir.Right, ir.Bottom)
		End Function


	End Class
End Namespace
