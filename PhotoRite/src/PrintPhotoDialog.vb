' Declares the controls, printing objects and layout state of a Windows Forms dialog for printing
' photos, which uses check boxes, radio buttons, numeric spinners, a track bar, combo boxes and a
' preview picture box. Construction runs the field initializers, then InitializeComponent, then
' MyInit, in that order. The print, preview, printer and page setup dialogs, the preview bitmap
' with its Graphics, and the row, column and page counters are private fields shared by the rest
' of the class. Dispose releases the component container before handing off to the base form.
' Option Strict Off lets this file use implicit narrowing conversions and late binding.
Option Strict Off
Partial Public Class PrintPhotoDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cobAlign As ComLib.CustomControl.AlignmentComboBox
    Friend WithEvents btnPrinterSetting As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grbFit As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rabFit As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents nudPage As System.Windows.Forms.NumericUpDown
    Friend WithEvents grbThumbnail As System.Windows.Forms.GroupBox
    Friend WithEvents trbThumbnailSize As System.Windows.Forms.TrackBar
    Friend WithEvents lblTotalPage As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents rabThumbnail As System.Windows.Forms.RadioButton
    Friend WithEvents lblThumbnailSize As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkPrintFilename As System.Windows.Forms.CheckBox
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents comboPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents comboPaperSource As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Despite the cob prefix these two are RadioButtons, not combo boxes.
    ''' </summary>
    Friend WithEvents cobPortrait As System.Windows.Forms.RadioButton
    Friend WithEvents cobLandscape As System.Windows.Forms.RadioButton
    Friend WithEvents chkStretch As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents nudLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents nudBottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents imlImage As System.Windows.Forms.ImageList
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        ' VB runs the instance field initializers right after this call, so the font, pens,
        ' StringFormat and PMB below already exist before InitializeComponent and MyInit run.
        MyBase.New()
        InitializeComponent()
        ' MyInit is called only after InitializeComponent returns, so it works on a form whose
        ' designer setup is already complete.
        MyInit()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, and the Nothing check covers a form
        ' whose container was never created. The base form is disposed in every case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ' Note: for arraylists for this class, Each index number contains one page of photos (called as header photo)

    Private myDoc As System.Drawing.Printing.PrintDocument
    Private dlgPrintPreview As System.Windows.Forms.PrintPreviewDialog
    Private dlgPrinter As System.Windows.Forms.PrintDialog
    Private psDlg As System.Windows.Forms.PageSetupDialog
    Private storedPageSettings As System.Drawing.Printing.PageSettings
    Private printFont As New System.Drawing.Font("Arial", 8)
    Private sf As New StringFormat()
    ''' <summary>
    ''' Both pens are fully opaque grays, the font pen lighter (200) than the paper border pen
    ''' (100).
    ''' </summary>
    Private fontPen As New Pen(Color.FromArgb(255, 200, 200, 200))
    Private paperBorderPen As New Pen(Color.FromArgb(255, 100, 100, 100))
    Private imPreview As Bitmap
    ''' <summary>
    ''' The preview paper is 150 by 200 units, a 3:4 portrait proportion.
    ''' </summary>
    Private Const imPaperW As Integer = 150
    Private Const imPaperH As Integer = 200
    ''' <summary>
    ''' For example, a picture 100 pixels wide gets 20 pixels of spacing to its neighbour.
    ''' </summary>
    Private Const spacingRatio As Single = 0.2  'spacing between 2 pictures, set with respect to the width of the picture.

    Private Const thumbnailBasicWidth As Integer = 50 'basic thumbnail width
    Private Const thumbnailAddOnWidth As Integer = 10 '10 is the default add-on width in pixels upon the 50-unit basic thumbnail width.

    Private currentColNum As Integer
    Private currentRowNum As Integer
    Private largeImageList As ArrayList
    Private orgImageSizeList As ArrayList
    Private orgImageFilename As ArrayList
    Private currentPrintFilenamePointer As Integer 'Pointer to the printing filename
    Private currentPrintedCopiesNumber As Integer
    Private imG As Graphics

    ''' <summary>
    ''' Starts at thumbnailAddOnWidth, so the preview gap is 10 pixels until it is changed.
    ''' </summary>
    Private previewGapInPixel As Integer = thumbnailAddOnWidth
    Private canUpdateNow As Boolean = True
    ' True while the page routine draws a page on the printer's graphics instead of the preview.
    Private printingNow As Boolean = False


    ''' <summary>
    ''' Starts False, so the form treats the machine as having no printer until this is set.
    ''' </summary>
    Private areThereAnyPrinter As Boolean = False

    ' Convert unit in mm to inch
    Private Const mmToInchConstant As Single = 3.938

    Private PMB As ParentMsgBox = New ParentMsgBox(AddressOf ParentMsgBox_Action)

    Private Const contentLowerBoundSize As Integer = 30
    Private Const resetContentLowerBoundSize As Integer = 50
End Class
