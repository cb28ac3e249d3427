' Serializable settings for placing a logo over an image: source file, transparency, position,
' orientation, offsets and scale.
Imports ComLib.Common.ConstantDefinition
Namespace Toolkit

    <Serializable()> _
    Public Class LogoStyle
        Public fileLocation As String
        Public transparency As Integer
        Public position As LCPosition
        Public orientation As LCOrientation
        Public xOffset As Integer
        Public yOffset As Integer
        Public scalePercentage As Integer

    End Class

End Namespace
