' Stand-in for the Skybound FreeStyle skinning library, which cannot be had here.
' It keeps the skin it is given and the controls assigned to it, and draws nothing:
' the controls keep their own look.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Skybound.FreeStyle

    Public Class SkinRenderer
        Inherits Component

        Private _skin As Skinning.Skin
        Private ReadOnly _controls As New List(Of Control)

        Public Sub New(ByVal container As IContainer)
            MyBase.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Skin() As Skinning.Skin
            Get
                Return _skin
            End Get
            Set(ByVal value As Skinning.Skin)
                _skin = value
            End Set
        End Property

        Public Sub AssignTo(ByVal target As Control)
            _controls.Add(target)
        End Sub

    End Class

End Namespace

Namespace Skybound.FreeStyle.Skinning

    Public Class Skin

        Private ReadOnly _name As String

        Private Sub New(ByVal name As String)
            _name = name
        End Sub

        Public Shared Function Load(ByVal owner As IComponent, ByVal resourceName As String) As Skin
            Return New Skin(resourceName)
        End Function

    End Class

End Namespace
