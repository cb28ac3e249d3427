' Serializable plain data for a caption: its text, font, colour and transparency, where it sits by
' position, orientation and x/y offset, and an optional drop shadow with its own offset, colour
' and transparency.
Namespace Toolkit

    <Serializable()> _
    Public Class CaptionStyle
        Public transparency As Integer
        Public dropShadow As Boolean
        Public dsXOffset As Integer
        Public dsYOffset As Integer
        Public dsColor As Color
        Public dsTrans As Integer
        Public text As String
        Public textFont As Font
        Public textColor As Color
        Public position As Common.ConstantDefinition.LCPosition
        Public orientation As Common.ConstantDefinition.LCOrientation
        Public xOffset As Integer
        Public yOffset As Integer
    End Class

End Namespace
