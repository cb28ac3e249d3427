Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Imports ComLib.CustomControl


Namespace CustomControl
	''' <summary>
    ''' ProgressStatusBar class
    ''' Usage:
    ''' Dim statusBar1 As New ProgressStatusBar()
    ''' Dim ppnl As New ProgressPanel()
    ''' statusBar1.Panels.Add(ppnl)
    ''' </summary>
    '''<exclude/>
	Public Class ProgressStatusBar
		Inherits StatusBar


		Private rect As Rectangle
		Private progressBarFont As Font
		Private progressSolidBrush As SolidBrush
		Private progressPaintBrush As SolidBrush
    
		Public Sub New()
			progressBarFont = New Font("Arial", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
			progressSolidBrush = New SolidBrush(Color.FromArgb(255, 230, 230, 230))
			progressPaintBrush = New SolidBrush(Color.FromArgb(255, 0, 0, 110))
			MyBase.SizingGrip = False
			MyBase.ShowPanels = True
		End Sub
    
		Public Property ProgressRect() As Rectangle
			Get
				Return rect
			End Get
			Set
				rect = value
			End Set
		End Property
    
		Protected Overrides Sub OnDrawItem(ByVal e As StatusBarDrawItemEventArgs)
			If Not e Is Nothing Then
				' Check and see if we're about to draw the progress panel.
				If e.Panel.GetType().Name.Equals("ProgressPanel") Then
					Dim ppnl As ProgressPanel = CType(e.Panel, ProgressPanel)
            
					Dim progress As Integer = ppnl(0)
            
					' Nothing is drawn, and ProgressRect keeps its last value, until progress
					' exceeds Minimum.
					If progress > ppnl.Minimum Then
						rect.X = e.Bounds.X - 1
						rect.Y = e.Bounds.Y + 1
						rect.Width = e.Bounds.Width
						rect.Height = e.Bounds.Height - 2
                
						Dim rectProgress As Rectangle = rect
						' The fill width is (Value - Minimum) / (Maximum - Minimum) of the panel width.
						' For example, 50 of 0..100 on a 200 px panel gives 100 px. A Maximum equal to
						' Minimum gives a non-finite width, which CInt rejects with an exception.
						rectProgress.Width = CInt(CSng(ppnl(0) - ppnl.Minimum) / (ppnl.Maximum - ppnl.Minimum) * ppnl.Width)
                
						e.Graphics.FillRectangle(progressPaintBrush, rectProgress)
                
						' The text is drawn dark first, then redrawn light and clipped to the
						' filled part, so the digits stay readable across the bar edge. The "%" is
						' only accurate when Maximum is 100.
						e.Graphics.DrawString(progress & "%", progressBarFont, progressPaintBrush, e.Bounds.X + CInt(ppnl.Width / 2 - 13), 3)
                
						e.Graphics.SetClip(rectProgress)
                
						e.Graphics.DrawString(progress & "%", progressBarFont, progressSolidBrush, e.Bounds.X + CInt(ppnl.Width / 2 - 13), 3)
					End If
				End If
			End If
		End Sub
    
		''' <summary>
		''' Left empty so the bar's background is not erased before the owner-drawn panels paint
		''' over it.
		''' </summary>
		Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
		End Sub 'OnPaintBackground
	End Class
    
End Namespace
