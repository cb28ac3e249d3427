' Holds the main window's toolbar as a field of the partial form class, which inherits Form and
' implements ISingleInstanceForm.
Imports System.Xml.Xsl
Imports System.Data.OleDb
Imports System.Web.HttpUtility
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Timers
Imports System.Math
Imports System.Security.Cryptography
Imports System.Drawing.SystemIcons

Imports System.Web.Mail.SmtpMail

Imports ComLib.LanguageUtil
Imports ComLib.Entities
Imports ComLib.CustomControl
Imports ComLib.ImageUtil
Imports ComLib.Effects
Imports ComLib.SysUtil
Imports ComLib.ApplicationSpace
Imports ComLib.ApplicationSpace.ConvertUtil
Imports ComLib.VersionUpdate
Imports PhotoRite.FileSelect
Imports PhotoRiteMain.SingleInstance

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements ISingleInstanceForm

    ''' <summary>
    ''' Declared WithEvents so methods of this class can attach to its events with a Handles tbrMain
    ''' clause. Assigning a new toolbar to the field moves those handlers to it, and none run while
    ''' the field is Nothing.
    ''' </summary>
    Private WithEvents tbrMain As System.Windows.Forms.ToolBar
End Class
