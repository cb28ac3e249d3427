#Region "Imports"
Imports ComLib
Imports ComLib.Application
Imports ComLib.Entities
Imports ComLib.ImageUtils
Imports System.ComponentModel
Imports PhotoRiteMain.GlobalInfo
Imports PhotoRiteMain.ForceFulConstants
Imports System.Windows.Forms
Imports PhotoRiteMain.Utils
Imports PhotoRiteMain.Interopt
Imports PhotoRiteMain.Constants
Imports PhotoRiteMain.FileUtils
Imports ComLib.Extensions
#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Windows Form Designer generated code "


#End Region

End Class
