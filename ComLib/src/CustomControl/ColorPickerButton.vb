' Colour swatch control: clicking the swatch, the button or any arrow label opens one ColorDialog
' shared by all instances. A changed pick is shown on the swatch label and announced through
' ColorPickerColorSelected.
Imports System.Windows.Forms
Imports System.Drawing

Namespace CustomControl

    Public Class ColorPickerButton

#Region " Constructor "

        Public Sub New()
            MyBase.New()

            InitializeComponent()
        End Sub

#End Region

#Region " Events "

        Private Sub cmdColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdColor.Click, _
                                                                                                lblColor.Click, _
                                                                                                lblArrow1.Click, _
                                                                                                lblArrow2.Click, _
                                                                                                lblArrow3.Click, _
                                                                                                lblArrow4.Click

            ' The dialog starts at the current swatch colour. Its result is not checked, so
            ' closing it with that colour unchanged raises no event.
            dlgColorSelect.Color = Me.lblColor.BackColor
            dlgColorSelect.ShowDialog()
            Me.lblColor.Focus()
            If Not Me.lblColor.BackColor.Equals(dlgColorSelect.Color) Then
                Me.lblColor.BackColor = dlgColorSelect.Color
                RaiseEvent ColorPickerColorSelected()
            End If
            dlgColorSelect.Dispose()
        End Sub


#End Region

#Region " Methods "

        ''' <summary>
        ''' The swatch label's BackColor is the stored value, and setting it here raises no event.
        ''' </summary>
        Public Property SelectedColor() As Color
            Get
                Return Me.lblColor.BackColor
            End Get
            Set(ByVal Value As Color)
                Me.lblColor.BackColor = Value
            End Set
        End Property

        ''' <summary>
        ''' Enables or disables the swatch, the button and all four arrow labels together.
        ''' </summary>
        Public Sub SetButtonEnable(ByVal enable As Boolean)
            Me.lblColor.Enabled = enable
            Me.cmdColor.Enabled = enable
            Me.lblArrow1.Enabled = enable
            Me.lblArrow2.Enabled = enable
            Me.lblArrow3.Enabled = enable
            Me.lblArrow4.Enabled = enable
        End Sub


#End Region

#Region " Variables "

        ''' <summary>
        ''' Shared, so every picker opens this one dialog.
        ''' </summary>
        Private Shared dlgColorSelect As New ColorDialog

#End Region

#Region " Events "

        ''' <summary>
        ''' The event carries no arguments, so handlers read SelectedColor.
        ''' </summary>
        Public Event ColorPickerColorSelected()

#End Region


    End Class

End Namespace
