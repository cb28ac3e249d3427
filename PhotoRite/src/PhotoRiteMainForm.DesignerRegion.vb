Option Strict Off
Option Explicit On 

' The main form for PhotoRite.
Partial Public Class PhotoRiteMainForm
	Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Windows Form Designer generated code "
#End Region
End Class
