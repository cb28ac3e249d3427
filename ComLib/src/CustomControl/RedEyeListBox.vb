' Draws each list item as a circle with the item's number beneath it, with a dark background and
' light strokes when selected. The pens, brushes and font are built once per instance and reused
' on every item draw. Item text must convert to an Integer. SetUnSelectedBackgroundColor recolours
' the shared background brush, so it affects both empty space and unselected items.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms


Namespace CustomControl
	''' <summary>
    ''' Red listbox with a radio red eyeball kind of control.
    ''' </summary>
    '''<exclude/>
	Public Class RedEyeListBox
		Inherits ListBox


		Private sFormat As StringFormat = StringFormat.GenericDefault
		'consistent=>only one instance
		Private normalFont As New Font("Arial", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Private unSelectedBgBrush As New SolidBrush(System.Drawing.SystemColors.Control)
		Private selectedBgBrush As New SolidBrush(Color.FromArgb(255, 40, 40, 40))
		Private unSelectedPen As New Pen(Color.FromArgb(255, 50, 50, 50))
		Private selectedPen As New Pen(Color.White)
		Private unSelectedStrBrush As New SolidBrush(Color.FromArgb(255, 50, 50, 50))
		Private selectedStrBrush As New SolidBrush(Color.FromArgb(255, 200, 200, 200))
    
		''' <summary>
		''' Default size is 154 by 72 pixels.
		''' </summary>
		Public Sub New()
			Me.Size = New Size(154, 72)
		End Sub
    
		''' <summary>
		''' Changes the existing brush in place; nothing is invalidated, so the new colour appears
		''' on the next redraw.
		''' </summary>
		Public Sub SetUnSelectedBackgroundColor(ByVal c As Color)
			unSelectedBgBrush.Color = c
		End Sub
    
		Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
			' A negative index, as with an empty list, only clears the area to the unselected
			' background.
			If e.Index < 0 Then
				e.Graphics.FillRectangle(unSelectedBgBrush, e.Bounds)
				Return
			End If
			If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
				e.Graphics.FillRectangle(selectedBgBrush, e.Bounds)
			Else
				e.Graphics.FillRectangle(unSelectedBgBrush, e.Bounds)
			End If
			e.Graphics.SmoothingMode = SmoothingMode.HighQuality

			If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
				' The circle grows with the index: item 0 is 16 px at offset (16,10), item 1 is 21
				' px at (14,7), and item 2 onward is 26 px at (11,4). This keeps the centres near
				' (24,17) for all sizes.
				If e.Index = 0 Then
					e.Graphics.DrawEllipse(selectedPen, New Rectangle(e.Bounds.Left + 16, e.Bounds.Top + 10, 16, 16))
				ElseIf e.Index = 1 Then
					e.Graphics.DrawEllipse(selectedPen, New Rectangle(e.Bounds.Left + 14, e.Bounds.Top + 7, 21, 21))
				ElseIf e.Index = 2 Then
					e.Graphics.DrawEllipse(selectedPen, New Rectangle(e.Bounds.Left + 11, e.Bounds.Top + 4, 26, 26))
				ElseIf e.Index = 3 Then
					e.Graphics.DrawEllipse(selectedPen, New Rectangle(e.Bounds.Left + 11, e.Bounds.Top + 4, 26, 26))
				Else
					e.Graphics.DrawEllipse(selectedPen, New Rectangle(e.Bounds.Left + 11, e.Bounds.Top + 4, 26, 26))
				End If
				' Item text that is not numeric, such as "abc", makes CInt throw, and the item is
				' not finished.
				Dim numVal As Integer = CInt(CStr(Items(e.Index)))
				' Numbers of 100 or more start 3 px further left (x+14 instead of x+17), so the
				' wider text stays roughly centred under the circle.
				If numVal < 100 Then
					e.Graphics.DrawString(CStr(numVal), normalFont, selectedStrBrush, e.Bounds.Left + 17, e.Bounds.Top + 38, sFormat)
				Else
					e.Graphics.DrawString(CStr(numVal), normalFont, selectedStrBrush, e.Bounds.Left + 14, e.Bounds.Top + 38, sFormat)
				End If
			Else
				' The unselected branch uses the same geometry as the selected one, with the dark
				' pen and text brush.
				If e.Index = 0 Then
					e.Graphics.DrawEllipse(unSelectedPen, New Rectangle(e.Bounds.Left + 16, e.Bounds.Top + 10, 16, 16))
				ElseIf e.Index = 1 Then
					e.Graphics.DrawEllipse(unSelectedPen, New Rectangle(e.Bounds.Left + 14, e.Bounds.Top + 7, 21, 21))
				ElseIf e.Index = 2 Then
					e.Graphics.DrawEllipse(unSelectedPen, New Rectangle(e.Bounds.Left + 11, e.Bounds.Top + 4, 26, 26))
				ElseIf e.Index = 3 Then
					e.Graphics.DrawEllipse(unSelectedPen, New Rectangle(e.Bounds.Left + 11, e.Bounds.Top + 4, 26, 26))
				Else
					e.Graphics.DrawEllipse(unSelectedPen, New Rectangle(e.Bounds.Left + 11, e.Bounds.Top + 4, 26, 26))
				End If
				Dim numVal As Integer = CInt(CStr(Items(e.Index)))
				If numVal < 100 Then
					e.Graphics.DrawString(CStr(numVal), normalFont, unSelectedStrBrush, e.Bounds.Left + 17, e.Bounds.Top + 38, sFormat)
				Else
					e.Graphics.DrawString(CStr(numVal), normalFont, unSelectedStrBrush, e.Bounds.Left + 14, e.Bounds.Top + 38, sFormat)
				End If
			End If
		End Sub
	End Class 'end of class
    
End Namespace
