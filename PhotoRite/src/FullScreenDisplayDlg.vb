' Shows images full screen on the primary screen, either as a slide show over a list of file paths
' or as one still bitmap. The caller supplies the list, interval and looping flag, then calls
' StartSlideShow or DisplayStaticImage. The timer tick, arrow keys, left clicks and menu items all
' step through NextImage or PreviousImage. These share currentDisplayIndex, load the file at the
' new index into pipImagePanel and fit it. The Play check mark decides whether the timer is
' restarted after each step.
Option Strict On
Option Explicit On

Public Class FullScreenDisplayDlg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entries are held as Object and cast to String when loaded, so each must be a path string.
    ''' </summary>
    Private displayImageFilenameList As ArrayList
    Private slideShowTime As Integer

    ''' <summary>
    ''' Starts at -1 after SetDisplayImageFilenameList, so the first NextImage lands on index 0.
    ''' </summary>
    Private currentDisplayIndex As Integer
    Private looping As Boolean
    ''' <summary>
    ''' ExitSlideShow stops the timer only when this is True; StartSlideShow and Play set it, and
    ''' DisplayStaticImage clears it.
    ''' </summary>
    Private forSlideShow As Boolean

    Public Sub SetDisplayImage(ByVal img As Bitmap)
        pipImagePanel.SetDisplayImage(img)
    End Sub

    ''' <summary>
    ''' The file list must be set first, because NextImage reads it here. The window chrome is
    ''' stripped and the form and panel are sized to the primary screen before the first image is
    ''' fitted.
    ''' </summary>
    Public Sub StartSlideShow()
        forSlideShow = True

        Me.BringToFront()

        Me.Text = Nothing
        ShowInTaskbar = False
        ControlBox = False
        MaximizeBox = False
        MinimizeBox = False
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized

        End If

        Dim screenSize As Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)

        With screenSize
            Me.Width = .Width
            Me.Height = .Height
            pipImagePanel.Width = Me.Width
            pipImagePanel.Height = Me.Height
        End With
        ' Play is checked before NextImage so that NextImage stops and restarts the timer around
        ' the first load.
        meiPlay.Checked = True
        meiPause.Checked = False
        NextImage()
        slideShowTimer.Start()

    End Sub

    Private Sub btnHidden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHidden.Click
        ExitSlideShow()
    End Sub

    ''' <summary>
    ''' Reset the index so the next NextImage starts over. For example, with three files the index
    ''' goes -1, 0, 1, 2, and past 2 it wraps to 0 or closes the form. A single file disables
    ''' navigation and play/pause; any other count enables them.
    ''' </summary>
    Public Sub SetDisplayImageFilenameList(ByVal displayImageFilenameList As ArrayList)
        Me.displayImageFilenameList = displayImageFilenameList
        currentDisplayIndex = -1
        If displayImageFilenameList.Count = 1 Then
            meiNext.Enabled = False
            meiPrevious.Enabled = False
            meiPlay.Enabled = False
            meiPause.Enabled = False
        Else
            meiNext.Enabled = True
            meiPrevious.Enabled = True
            meiPlay.Enabled = True
            meiPause.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The value is in milliseconds, and the Windows Forms timer rejects values below 1.
    ''' </summary>
    Public Sub SetSlideShowTime(ByVal ms As Integer)
        slideShowTimer.Interval = ms
        slideShowTime = ms
    End Sub

    Public Sub SetLooping(ByVal looping As Boolean)
        Me.looping = looping
    End Sub

    Private Sub slideShowTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles slideShowTimer.Tick
        NextImage()
    End Sub

    Private Sub PreviousImage()
        currentDisplayIndex += -1

        ' Before the first file, looping wraps to the last one. Without looping, the show (or the
        ' still preview) closes the form.
        If currentDisplayIndex < 0 Then
            If looping Then
                currentDisplayIndex = displayImageFilenameList.Count - 1
            Else
                slideShowTimer.Stop()
                Me.Close()
                Exit Sub
            End If
        End If

        ' The timer is paused during the load and restarted afterwards, so a manual step also
        ' restarts the full interval from when the new image appears.
        If meiPlay.Checked = True Then
            slideShowTimer.Stop()
        End If
        ' Image.FromFile throws on a missing or unreadable file, and the cast fails for images
        ' that are not bitmaps.
        Dim img As Bitmap = CType(Image.FromFile(CType(displayImageFilenameList(currentDisplayIndex), String)), Bitmap)
        SetDisplayImage(img)
        pipImagePanel.FitToWindow()
        If meiPlay.Checked = True Then
            slideShowTimer.Start()
        End If
    End Sub

    Private Sub NextImage()
        currentDisplayIndex += 1

        ' Past the last file, looping wraps to index 0. Without looping, the show (or the still
        ' preview) stops and closes the form.
        If currentDisplayIndex > displayImageFilenameList.Count - 1 Then
            If looping Then
                currentDisplayIndex = 0
            Else
                slideShowTimer.Stop()
                Me.Close()
                Exit Sub
            End If
        End If

        If meiPlay.Checked = True Then
            slideShowTimer.Stop()
        End If
        ' The same load-and-fit sequence as PreviousImage.
        Dim img As Bitmap = CType(Image.FromFile(CType(displayImageFilenameList(currentDisplayIndex), String)), Bitmap)
        SetDisplayImage(img)
        pipImagePanel.FitToWindow()
        If meiPlay.Checked = True Then
            slideShowTimer.Start()
        End If
    End Sub

    Private Sub FullScreenDisplayDlg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.PageUp Then
            PreviousImage()
        End If
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.PageDown Then
            NextImage()
        End If
    End Sub

    ''' <summary>
    ''' Shows one bitmap with the border left in place. The index is set to 0 and Pause is checked,
    ''' so a later key or click step from a file list runs without restarting the timer.
    ''' </summary>
    Public Sub DisplayStaticImage(ByVal img As Bitmap)
        forSlideShow = False
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        End If

        SetDisplayImage(img)
        Dim screenSize As Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)

        With screenSize
            Me.Width = .Width
            Me.Height = .Height
            pipImagePanel.Width = Me.Width
            pipImagePanel.Height = Me.Height
            pipImagePanel.FitToWindow()
        End With
        currentDisplayIndex = 0
        meiPlay.Checked = False
        meiPause.Checked = True
    End Sub

    Private Sub pipImagePanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pipImagePanel.MouseDown
        If e.Button = MouseButtons.Left Then
            NextImage()
        End If
    End Sub

    Private Sub meiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiExit.Click
        ExitSlideShow()
    End Sub

    Private Sub ExitSlideShow()
        If forSlideShow Then
            slideShowTimer.Stop()
        End If
        Me.Close()
    End Sub

    Private Sub meiPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiPrevious.Click
        PreviousImage()
    End Sub

    Private Sub meiNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiNext.Click
        NextImage()
    End Sub

    ''' <summary>
    ''' Only the timer is started here, so the image changes first after one full interval.
    ''' </summary>
    Private Sub meiPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiPlay.Click
        meiPlay.Checked = True
        meiPause.Checked = False
        forSlideShow = True
        slideShowTimer.Start()
    End Sub

    ''' <summary>
    ''' Pause only stops the timer and leaves forSlideShow as it was.
    ''' </summary>
    Private Sub meiPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiPause.Click
        meiPlay.Checked = False
        meiPause.Checked = True
        slideShowTimer.Stop()
    End Sub
End Class
