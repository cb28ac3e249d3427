Imports PhotoRiteMain.SingleInstance
Imports ComLib.Arrays
Imports ComLib.ImageProcessing
Imports PhotoRite.Efx
Imports ComLib.ImageProcessing.Filtering
Imports ComLib.CustomControl

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements ISingleInstanceForm

#Region " Image Decorator Controls "
#End Region

End Class
