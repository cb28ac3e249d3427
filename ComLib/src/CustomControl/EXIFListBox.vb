' Draws an owner-drawn list box of "label: value" text lines, with the label in black and the
' value in dark blue. The constructor sets up vertical centring and the fonts. The DrawItem
' handler splits each item at its first colon and draws the two halves side by side. Two
' resource-named header rows get a shaded band instead. The MouseDown handler puts the selected
' item's full text in a tooltip.
Imports ComLib.Common.ConstantDefinition
Namespace CustomControl

Partial Public Class ExifListBox
    Inherits ListBox

    Private leftColor As Color = Color.Black
    Private rightColor As Color = Color.FromArgb(0, 0, 176)
    Private infoColor As Color = SystemColors.ControlLight

    ''' <summary>
    ''' These brushes are shared by every draw call, and DrawItem changes their colours for each
    ''' item, so their current colour depends on the last item drawn.
    ''' </summary>
    Private leftBrush As New SolidBrush(leftColor)
    Private rightBrush As New SolidBrush(rightColor)
    Private infoBrush As New SolidBrush(infoColor)
    Private sFormat As StringFormat = StringFormat.GenericDefault
    Private item_Height As Integer
    Private infoFont, noExifFont As Font
    Private leftSize As New SizeF

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        ' Items are drawn at the vertical middle of their bounds, so text is centred rather than
        ' top-aligned.
        sFormat.LineAlignment = StringAlignment.Center
        item_Height = MyBase.ItemHeight

        infoFont = New Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        noExifFont = New Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MyBase.BackColor = Color.White
    End Sub

    Private Sub HistoryListBox_DrawItem(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.DrawItemEventArgs) _
       Handles MyBase.DrawItem

        'If item's index is less than 0, draw background and return
        If e.Index < 0 Then
            e.DrawBackground()
            Return
        End If

        'If listbox has no item, print there's no exif data and return
        If MyBase.Items.Count = 0 Then
            e.DrawBackground()
            e.Graphics.DrawString(noEXIFData, New Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), leftBrush, 5, 20 + e.Bounds.Height \ 2, sFormat)
            Return
        End If
        'Draw the background of the ListBox control for each item.
        e.DrawBackground()

        'Get the Item of the ListBox as a string.
        Dim Leftstring, Rightstring As String
        Dim id As String = CType(MyBase.Items(e.Index), String)

        'Separate the leftstring and the rightstring
        Leftstring = id.Substring(0, id.IndexOf(":") + 1)
        Rightstring = id.Substring(id.IndexOf(":") + 2)

        'set brushes with appropriated colors
        If e.State And DrawItemState.Selected Then
            leftBrush.Color = Color.White
            rightBrush.Color = Color.White
        Else
            leftBrush.Color = leftColor
            rightBrush.Color = rightColor
        End If

        If id.Equals(GetResourcesString("ML_Exif_CameraInfo")) _
        Or id.Equals(GetResourcesString("ML_Exif_ImageInfo")) Then

            ' Header rows fill the full control width at ItemHeight and are drawn whole in the
            ' bold italic font, with no label/value split.
            e.Graphics.FillRectangle(infoBrush, 0, e.Bounds.Top, MyBase.Width, MyBase.ItemHeight)
            e.Graphics.DrawString(id, infoFont, leftBrush, 5, e.Bounds.Top + e.Bounds.Height \ 2, sFormat)

        ElseIf id.Equals(noEXIFData) Then

            e.Graphics.DrawString(id, noExifFont, leftBrush, 5, e.Bounds.Top + (e.Bounds.Height \ 2), sFormat)

        Else

            e.Graphics.DrawString(Leftstring, MyBase.Font, leftBrush, 5, e.Bounds.Top + (e.Bounds.Height \ 2), sFormat)

            ' The value starts at the measured width of the label, so it follows the label
            ' directly. A leading space is prepended to the value.
            leftSize = e.Graphics.MeasureString(Leftstring, MyBase.Font)

            e.Graphics.DrawString(" " & Rightstring, MyBase.Font, rightBrush, leftSize.Width, e.Bounds.Top + (e.Bounds.Height \ 2), sFormat)

        End If

    End Sub

    Private Sub ExifListBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If Me.SelectedIndex >= 0 Then
            ' The tooltip gets the unsplit item string, colon included.
            ToolTip1.SetToolTip(Me, CStr(Me.Items(Me.SelectedIndex)))
        End If

    End Sub

End Class
End Namespace
