''' <summary>
''' A settings dialog whose public properties read and write its controls directly, so the controls
''' themselves hold the settings. The slide-show trackbar and numeric box mirror each other, with
''' the trackbar counting half-second steps. A tooltip built on Load shows the JPEG quality number
''' while the slider moves. OK and Cancel set DialogResult and close the form, so a caller can tell
''' whether to keep the values.
''' </summary>
Public Class CustomSettings

    Private dir As String = ""

    Public Property JPEGQuality() As Integer
        Get
            Return Me.trbSaveImage_JPEGQuality.Value()
        End Get
        Set(ByVal Value As Integer)
            Me.trbSaveImage_JPEGQuality.Value = Value
        End Set
    End Property
    Public Property AskOverwrite() As Boolean
        Get
            ' CheckState value 1 is Checked, so an Indeterminate box (2) reads as False, the same
            ' as unchecked.
            If Me.chkSaveImage_Overwrite.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkSaveImage_Overwrite.Checked = Value
        End Set
    End Property
    Public Property SlideShowTime() As Single
        Get
            ' The NumericUpDown value is a Decimal and is narrowed to Single here.
            Return Me.nudSlideShow_Time.Value()
        End Get
        Set(ByVal Value As Single)
            Me.nudSlideShow_Time.Value = Value
            ' The trackbar stores twice the seconds, so 2.5 s becomes 5; a value outside the
            ' trackbar's Minimum..Maximum makes the assignment throw ArgumentOutOfRangeException.
            Me.trbSlideShow.Value = CInt(Value * 2)
        End Set
    End Property
    Public Property SlideShowLoop() As Boolean
        Get
            If Me.chkSlideShow_Loop.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkSlideShow_Loop.Checked = Value
        End Set
    End Property
    ''' <summary>
    ''' Halving maps trackbar 7 to 3.5 s. Setting the numeric box raises ValueChanged, which writes
    ''' 7 back to the trackbar; Scroll fires only on user moves, so the two handlers do not loop.
    ''' </summary>
    Private Sub trbSlideShow_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbSlideShow.Scroll
        Me.nudSlideShow_Time.Value = Me.trbSlideShow.Value / 2
    End Sub
    Private Sub nudSlideShow_Time_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSlideShow_Time.ValueChanged
        ' The Decimal product is converted to Integer with banker's rounding, so 1.25 s gives 2.5,
        ' which rounds to 2. The SlideShowTime setter also reaches this handler, so the trackbar
        ' is written twice there.
        Me.trbSlideShow.Value = Me.nudSlideShow_Time.Value * 2
    End Sub

    Public Property ImageZoomInMethod() As Integer
        Get
            ' SelectedIndex is -1 when nothing is selected, and setting -1 clears the selection.
            Return Me.cobZoomInMethod.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            Me.cobZoomInMethod.SelectedIndex = Value
        End Set
    End Property
    Public Property ImageReSizeAlgorithm() As Integer
        Get
            Return Me.cobResizeImage_Algorithm.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            Me.cobResizeImage_Algorithm.SelectedIndex = Value
        End Set
    End Property
    Public Property AutoSharp() As Boolean
        Get
            If Me.chkResizeImage_AutoSharp.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkResizeImage_AutoSharp.Checked = Value
        End Set
    End Property
    Public Property ShowStatusBar() As Boolean
        Get
            If Me.chkUI_ShowStatusBar.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkUI_ShowStatusBar.Checked = Value
        End Set
    End Property
    Public Property ShowImageToolbar() As Boolean
        Get
            If Me.chkUI_ShowImageToolbar.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkUI_ShowImageToolbar.Checked = Value
        End Set
    End Property
    Public Property ShowLargeIconToolbar() As Boolean
        Get
            If Me.chkUI_ShowLargeIconToolbar.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkUI_ShowLargeIconToolbar.Checked = Value
        End Set
    End Property
    Public Property ShowShortcutTab() As Boolean
        Get
            If Me.chkUI_ShowShortcutTab.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkUI_ShowShortcutTab.Checked = Value
        End Set
    End Property
    Public Property OpenSubDirectory() As Boolean
        Get
            If Me.chkFile_SubDir.CheckState = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            Me.chkFile_SubDir.Checked = Value
        End Set
    End Property

    ''' <summary>
    ''' The tooltip text is reset on every move so hovering shows the current quality.
    ''' </summary>
    Private Sub trbSaveImage_JPEGQuality_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbSaveImage_JPEGQuality.Scroll
        totGeneral.SetToolTip(Me.trbSaveImage_JPEGQuality, CStr(Me.trbSaveImage_JPEGQuality.Value))
    End Sub

    Private Sub CustomSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tooltip exists only after Load, and the Scroll handler relies on it; zero delays
        ' make it appear at once, and it hides after 5000 ms.
        totGeneral = New ToolTip
        totGeneral.AutomaticDelay = 0
        totGeneral.AutoPopDelay = 5000
        totGeneral.InitialDelay = 0
        totGeneral.ReshowDelay = 0

        totGeneral.SetToolTip(Me.trbSaveImage_JPEGQuality, CStr(Me.trbSaveImage_JPEGQuality.Value))
    End Sub
    Private totGeneral As ToolTip

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' On a modal form, setting DialogResult already ends the dialog; Close also covers a form
        ' shown without ShowDialog.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the checkbox's Enabled state changes, and ShowImageToolbar still returns its checked
    ''' state while it is disabled.
    ''' </summary>
    Public Sub SetImageToolbarUIEnable(ByVal enable As Boolean)
        Me.chkUI_ShowImageToolbar.Enabled = enable
    End Sub
End Class
