Imports System.Drawing.Imaging
Imports ComLib.Common.ConstantDefinition
Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

''' <summary>
''' Rotates or flips each photo, or turns it upright by its EXIF orientation. The caller's button is
''' the preset; with _None the user chooses, and OK waits for a choice.
''' </summary>
Public Class BatchRotateFlipDialog

    Public Enum WhichButtonClicked
        _None
        _90CW
        _90CCW
        _180
        _H
        _V
        _Auto
    End Enum

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The buttons in the order of WhichButtonClicked, from _90CW.
    ''' </summary>
    Private Function ActionButtons() As RadioButton()
        Return New RadioButton() {rab90CW, rab90CCW, rab180, rabFlipH, rabFlipV, rabAuto}
    End Function

    Public Sub SetWhichButtonClicked(ByVal opt As WhichButtonClicked)
        If opt <> WhichButtonClicked._None Then ActionButtons()(opt - 1).Checked = True
    End Sub

    Private Function Chosen() As WhichButtonClicked
        Dim buttons() As RadioButton = ActionButtons()
        For i As Integer = 0 To buttons.Length - 1
            If buttons(i).Checked Then Return CType(i + 1, WhichButtonClicked)
        Next
        Return WhichButtonClicked._None
    End Function

    Protected Overrides Function CanStart() As Boolean
        Return Chosen() <> WhichButtonClicked._None
    End Function

    Private Sub rabAction_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rab90CW.CheckedChanged, rab90CCW.CheckedChanged, rab180.CheckedChanged, rabFlipH.CheckedChanged, rabFlipV.CheckedChanged, rabAuto.CheckedChanged
        UpdateOKButton()
    End Sub

    ''' <summary>
    ''' After a rotation the pixels stand as the photo is meant to be seen, so the EXIF orientation
    ''' saved with it says upright, as the editor's own save does.
    ''' </summary>
    Protected Overrides Function ProcessPhoto(ByVal photo As Bitmap, ByVal filename As String) As Bitmap
        Dim data As ImageData = AsImageData(photo)
        Select Case Chosen()
            Case WhichButtonClicked._H : Return ImageProcessor.Flip(data, FlipDirection.FlipHorizontal)
            Case WhichButtonClicked._V : Return ImageProcessor.Flip(data, FlipDirection.FlipVertical)
        End Select
        Dim result As Bitmap
        Select Case Chosen()
            Case WhichButtonClicked._90CW : result = ImageProcessor.Rotate(data, RotationDirectionDegree.Clockwise90)
            Case WhichButtonClicked._90CCW : result = ImageProcessor.Rotate(data, RotationDirectionDegree.AntiClockwise90)
            Case WhichButtonClicked._180 : result = ImageProcessor.Rotate(data, RotationDirectionDegree.Degree180)
            Case Else : result = ImageProcessor.AutoRotate(data)
        End Select
        Try
            Dim orientation As PropertyItem = photo.GetPropertyItem(274)
            orientation.Len = 2
            orientation.Value = BitConverter.GetBytes(CShort(1))
            photo.SetPropertyItem(orientation)
        Catch
            ' The photo has no orientation item.
        End Try
        Return result
    End Function

End Class
