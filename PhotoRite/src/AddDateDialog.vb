Imports System.Globalization
Imports ComLib.Common.ConstantDefinition
Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

''' <summary>
''' Stamps the date and/or the time in the bottom right corner of each photo, in the chosen colour
''' and format. The date is the one the camera recorded (EXIF date taken); a photo without one, or
''' every photo with ApplyAll, gets the date chosen in the dialog.
''' </summary>
Public Class AddDateDialog

    Private Shared ReadOnly dateFormats() As String = {"yyyy/MM/dd", "dd/MM/yyyy", "MM/dd/yyyy", "d MMM yyyy", "MMM d, yyyy"}

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        DateFormat = 0
    End Sub

    ''' <summary>
    ''' An empty colour (a setting never saved) keeps the dialog's own.
    ''' </summary>
    Public Property ColorIndex() As Color
        Get
            Return btnColor.BackColor
        End Get
        Set(ByVal value As Color)
            If Not value.IsEmpty Then btnColor.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' A date the picker cannot show (a setting never saved) keeps today's.
    ''' </summary>
    Public Property DateIndex() As Date
        Get
            Return dtpDate.Value
        End Get
        Set(ByVal value As Date)
            If value >= dtpDate.MinDate And value <= dtpDate.MaxDate Then dtpDate.Value = value
        End Set
    End Property

    Public Property ApplyAll() As Boolean
        Get
            Return chkApplyAll.Checked
        End Get
        Set(ByVal value As Boolean)
            chkApplyAll.Checked = value
        End Set
    End Property

    Public Property TimeCheckIndex() As Boolean
        Get
            Return chkTime.Checked
        End Get
        Set(ByVal value As Boolean)
            chkTime.Checked = value
        End Set
    End Property

    Public Property DateCheckIndex() As Boolean
        Get
            Return chkDate.Checked
        End Get
        Set(ByVal value As Boolean)
            chkDate.Checked = value
        End Set
    End Property

    Public Property DateFormat() As Integer
        Get
            Return cobDateFormat.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobDateFormat, value)
        End Set
    End Property

    Protected Overrides Function CanStart() As Boolean
        Return DateCheckIndex Or TimeCheckIndex
    End Function

    Private Sub btnColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnColor.Click
        Dim dlgColor As New ColorDialog
        dlgColor.Color = btnColor.BackColor
        If dlgColor.ShowDialog(Me) = DialogResult.OK Then btnColor.BackColor = dlgColor.Color
    End Sub

    Private Sub Option_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles chkDate.CheckedChanged, chkTime.CheckedChanged, chkApplyAll.CheckedChanged, cobDateFormat.SelectedIndexChanged, dtpDate.ValueChanged, btnColor.BackColorChanged, MyBase.Shown
        UpdateOKButton()
        ShowPreview(picPreview)
    End Sub

    Private Function PhotoDate(ByVal photo As Bitmap) As Date
        If Not ApplyAll Then
            Try
                Dim taken As String = System.Text.Encoding.ASCII.GetString(photo.GetPropertyItem(&H9003).Value, 0, 19)
                Return Date.ParseExact(taken, "yyyy:MM:dd HH:mm:ss", CultureInfo.InvariantCulture)
            Catch
                ' No date taken: the date chosen is stamped.
            End Try
        End If
        Return DateIndex
    End Function

    ''' <summary>
    ''' The text is a twentieth of the photo's shorter side high and stands that far in from the
    ''' right, half that from the bottom.
    ''' </summary>
    Protected Overrides Function ProcessPhoto(ByVal photo As Bitmap, ByVal filename As String) As Bitmap
        Dim stamp As Date = PhotoDate(photo)
        Dim size As Integer = Math.Max(8, Math.Min(photo.Width, photo.Height) \ 20)
        Dim style As New CaptionStyle
        style.text = ""
        If DateCheckIndex Then style.text = stamp.ToString(dateFormats(DateFormat), CultureInfo.InvariantCulture) & " "
        If TimeCheckIndex Then style.text &= stamp.ToString("HH:mm", CultureInfo.InvariantCulture)
        style.text = style.text.Trim
        style.textFont = New Font(FontFamily.GenericSansSerif, size, FontStyle.Bold, GraphicsUnit.Pixel)
        style.textColor = ColorIndex
        style.transparency = 100
        style.position = LCPosition.BottomRight
        style.orientation = LCOrientation._Zero
        style.xOffset = size
        style.yOffset = size \ 2
        Return ImageProcessor.Caption(AsImageData(photo), style)
    End Function

End Class
