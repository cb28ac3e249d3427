' Owner-drawn, list-only combo box that paints each row as an icon followed by the item's text.
' The constructor turns the ImageList1 bitmaps into icons in order, so row N uses the (N+1)th icon
' of a 1-based collection. DrawItem looks that icon up on every paint and draws both text and icon
' greyed when the control is disabled. On dispose, each icon's native handle goes to
' DestroyIconHandle.
Imports System.Windows.Forms
Imports System.Drawing.Imaging

Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition

Namespace CustomControl

    Public Class AlignmentComboBox

        ''' <summary>
        ''' A 1-based VB Collection filled once in the constructor, so the icon for item index i is
        ''' at position i + 1.
        ''' </summary>
        Dim iconArray As New Collection
        Dim anIcon As System.Drawing.Icon
        Dim normalFont As Font = New Font("Arial", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        Private Sub AlignmentComboBox_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
            ' The handle is read before Dispose because an icon from Icon.FromHandle does not own
            ' the handle that GetHicon created, so Dispose alone does not release it.
            For Each ico As System.Drawing.Icon In iconArray
                Common.GlobalFunction.DestroyIconHandle(ico.Handle)
                ico.Dispose()
            Next
            iconArray.Clear()
        End Sub

        Public Sub New()
            MyBase.New()

            InitializeComponent()

            Dim i As Integer
            ' Each GetHicon call creates a new native icon handle, which is released only in the
            ' Disposed handler.
            For i = 0 To ImageList1.Images.Count - 1
                iconArray.Add(Icon.FromHandle(CType(ImageList1.Images.Item(i), Bitmap).GetHicon))
            Next
            ' OwnerDrawFixed hands all row painting to the DrawItem handler below, and
            ' DropDownList stops free text entry.
            Me.DrawMode = DrawMode.OwnerDrawFixed
            Me.DropDownStyle = ComboBoxStyle.DropDownList
            Me.MaxDropDownItems = 10

        End Sub

        Private Sub AlignmentComboBox_DrawItem(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.DrawItemEventArgs) _
            Handles Me.DrawItem

            ' Parameter Sanity Checking.
            If (e.Index < 0 Or e.Index > 8) Then
                ' Index -1 comes with no current item, and indices above 8 are left unpainted, so
                ' at most nine rows show.
                Exit Sub
            End If

            ' Retrieve icon from ImageList1 rather than using Items property
            anIcon = CType(iconArray.Item(e.Index + 1), System.Drawing.Icon)

            If Me.Enabled = True Then

                Me.BackColor = Color.White
                ' State is a set of flags, so And picks out the Selected bit, and a nonzero result
                ' counts as True.
                If e.State And DrawItemState.Selected Then
                    ' The fill starts 17 px in so it leaves the icon column alone. With
                    ' Bounds.Left 0, the icon sits at x 2, the fill starts at x 17 and the text at
                    ' x 22, one pixel below the row top.
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, e.Bounds.Left + 17, e.Bounds.Top, e.Bounds.Width - 8, e.Bounds.Height)
                    e.Graphics.DrawString(Items.Item(e.Index), normalFont, Brushes.White, e.Bounds.Left + 22, e.Bounds.Top + 1)
                Else
                    e.Graphics.FillRectangle(SystemBrushes.Window, e.Bounds.Left + 17, e.Bounds.Top, e.Bounds.Width - 8, e.Bounds.Height)
                    e.Graphics.DrawString(Items.Item(e.Index), normalFont, Brushes.Black, e.Bounds.Left + 22, e.Bounds.Top + 1)
                End If
                e.Graphics.DrawIcon(anIcon, e.Bounds.Left + 2, e.Bounds.Top)
            Else

                Me.BackColor = SystemColors.Control

                ' Clear the background
                e.Graphics.FillRectangle(SystemBrushes.Control, e.Bounds.Left + 17, e.Bounds.Top, e.Bounds.Width - 8, e.Bounds.Height)

                ' Draw the text
                e.Graphics.DrawString(Items.Item(e.Index), normalFont, SystemBrushes.ControlDark, e.Bounds.Left + 22, e.Bounds.Top + 1)

                ' Now draw a disabled picture
                Me.BackColor = SystemColors.Control
                Dim cm As ColorMatrix

                ' Row k of a GDI+ ColorMatrix scales input component k (R, G, B, A, then a
                ' constant) into each output. R, G and B share the same weights, so the result is
                ' grey: opaque white gives 0.3+0.1+0.1+0.3+0.08 = 0.88 and opaque black gives
                ' 0.38. Alpha becomes R+G+B+A clamped to 1, so transparent black stays
                ' transparent.
                Dim ptsArray()() As Single = {New Single() {0.3, _
                                                            0.3, _
                                                            0.3, _
                                                            1, _
                                                            1}, _
                                            New Single() {0.1, _
                                                        0.1, _
                                                        0.1, _
                                                        1, _
                                                        1}, _
                                            New Single() {0.1, _
                                                        0.1, _
                                                        0.1, _
                                                        1, _
                                                        1}, _
                                            New Single() {0.3, _
                                                        0.3, _
                                                        0.3, _
                                                        1, _
                                                        1}, _
                                            New Single() {0.08, _
                                                        0.08, _
                                                        0.08, _
                                                        0, _
                                                        1}}

                cm = New ColorMatrix(ptsArray)

                Dim image1 As New Bitmap(anIcon.Width, anIcon.Height)
                Dim imgAttributes As New ImageAttributes
                imgAttributes.SetColorMatrix(cm)

                ' DrawIcon has no overload that takes ImageAttributes, so the icon goes through a
                ' bitmap to have the matrix applied.
                Dim iconBitmap As Bitmap = anIcon.ToBitmap
                e.Graphics.DrawImage(iconBitmap, _
                                    New Rectangle(e.Bounds.Left + 2, e.Bounds.Top, anIcon.Width, anIcon.Height), _
                                     0, 0, anIcon.Width, anIcon.Height, _
                                     GraphicsUnit.Pixel, _
                                     imgAttributes)
                iconBitmap.Dispose()
                imgAttributes.Dispose()
                image1.Dispose()
            End If
        End Sub

    End Class


End Namespace
