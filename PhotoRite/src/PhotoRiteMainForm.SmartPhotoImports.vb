#Region " Imports "

Imports PhotoRite.SmartPhoto
Imports PhotoRite.InterTransferPrevDialogs
Imports PhotoRite.IO.FileControl
Imports System.Web
Imports PhotoRite.Unmanaged
Imports PhotoRite.InterProcTransfer
Imports System.Drawing.Imaging
Imports PhotoRite.SmartPhoto.CoreUtil
Imports PhotoRite.PhotoRiteOCX.OCXControl
Imports ComLib
Imports ComLib.Application
Imports PhotoRite.SmartPhoto.AdjustUtil
Imports PhotoRite.SmartPhoto.EnhanceUtil
Imports PhotoRite.SmartPhoto.MathUtil
Imports ComLib.Extensions
Imports System.Runtime.Serialization.Formatters.Binary
Imports ComLib.Graphics
Imports PhotoRite.SmartPhoto.AnimationUtil
Imports PhotoRite.SmartPhoto.DecorateUtil
Imports PhotoRite.SmartPhoto.SupportUtil
Imports VB = Microsoft.VisualBasic



#End Region

'###############################################################################
Partial Public Class PhotoRiteMainForm : Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

End Class
'###############################################################################
