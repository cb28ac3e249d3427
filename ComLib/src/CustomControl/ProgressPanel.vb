' Holds a progress range and value for a status bar panel, and lets one user at a time own it. A
' caller takes the bar with StartUsing, sets Value passing its own ProgressBarUser, and releases
' it with EndUsing. Value writes from anyone but the current holder are ignored. Each accepted
' write repaints the parent ProgressStatusBar's ProgressRect, so the panel must sit in that kind
' of status bar.
Imports System
Imports System.Windows.Forms


Namespace CustomControl
	''' <summary>
    ''' ProgressPanel Class
    ''' Usage:
    ''' Dim myProgress As New ProgressPanel()
    ''' myProgress.Minimum = 0
    ''' myProgress.Maximum = 1000
	''' </summary>
    '''<exclude/>
	Public Class ProgressPanel
		Inherits StatusBarPanel


		Private m_Minimum As Integer
		Private m_Maximum As Integer
		Private m_Value As Integer
		Private m_Step As Integer
		Private whoUsing As ProgressBarUser
    
		Public Sub New()
			m_Minimum = 0
			m_Maximum = 100
			m_Value = 0
			m_Step = 1
			whoUsing = ProgressBarUser.NoOneUsing
			' Owner drawing leaves the painting to the parent status bar, which reads this panel's
			' values.
			MyBase.Style = StatusBarPanelStyle.OwnerDraw
		End Sub
    
		Public Property [Step]() As Integer
			Get
				Return m_Step
			End Get
			Set
				m_Step = value
			End Set
		End Property
    
		Public Property Minimum() As Integer
			Get
				Return m_Minimum
			End Get
			Set
				m_Minimum = value
			End Set
		End Property
    
		Public Property Maximum() As Integer
			Get
				Return m_Maximum
			End Get
			Set
				m_Maximum = value
			End Set
		End Property
    
		''' <summary>
		''' The getter ignores who, so any argument returns the current value.
		''' </summary>
		Default Public Property Value(ByVal who As ProgressBarUser) As Integer
			Get
				Return m_Value
			End Get
			Set
				If who <> whoUsing Then
					Return
				End If
        
				' Only values above Maximum are clamped; values below Minimum are stored as given.
				If value > m_Maximum Then
					m_Value = m_Maximum
				Else
					m_Value = value
				End If

				If who = ProgressBarUser.ImageProcessor Then
					' The image processor repaints only on multiples of 3: 9 repaints, while 10 is
					' stored without a repaint.
					If Math.IEEERemainder(m_Value, 3) <> 0 Then
						Return
					End If
				End If

				MyBase.Parent.Invalidate(CType(MyBase.Parent, ComLib.CustomControl.ProgressStatusBar).ProgressRect, True)
				MyBase.Parent.Update()
			End Set
		End Property
    
		''' <summary>
		''' Takes the bar for user, from Minimum, while nobody else holds it.
		''' </summary>
		Public Sub StartUsing(ByVal user As ProgressBarUser)
			' A repeat call by the holder restarts the bar at Minimum; a call by anyone else while
			' the bar is held does nothing.
			If whoUsing = ProgressBarUser.NoOneUsing Or whoUsing = user Then
				whoUsing = user
				m_Value = m_Minimum
			End If
		End Sub

		''' <summary>
		''' Gives the bar back and clears it, when user holds it.
		''' </summary>
		Public Sub EndUsing(ByVal user As ProgressBarUser)
			If whoUsing = user Then
				whoUsing = ProgressBarUser.NoOneUsing
				m_Value = m_Minimum
				If MyBase.Parent IsNot Nothing Then MyBase.Parent.Invalidate()
			End If
		End Sub

		Public Enum ProgressBarUser
			OpenFile = 1
			ImageProcessor = 2
			NoOneUsing = 3
		End Enum
	End Class
    
End Namespace
