' Reads selected EXIF tags from a Bitmap's property items, turns each into a "Name: value" text
' line, and shows those lines in a list box. ExtractExif walks the presetID table in order and
' asks the image for each tag id. It decodes the raw bytes by tag into text and appends the lines
' to the shared exifCollection under a camera heading and an image heading, removing any heading
' left with no lines. Rational values go through ToRationalString, ReduceRational and GCD, and
' date text goes through convertToDate. SetListBox must be called before DisplayExif or
' SetListBoxEmpty, and DisplayExif copies a given collection, such as the one
' GetExifListBoxCollection returns, into that list box.
#Region "Import Namespace"
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Drawing.Imaging
Imports ComLib.Common
Imports ComLib.CustomControl
#End Region

Namespace Toolkit
''' <summary>
''' Holds the lines from the last ExtractExif call and the list box they are shown in, so
''' SetListBox, ExtractExif and DisplayExif share state through fields rather than through
''' parameters.
''' </summary>
Public Class Exif

#Region "Private variables"
    ''' <summary>
    ''' One-based VB Collection of display strings. ExtractExif replaces it with a new instance on
    ''' every call, so a reference fetched earlier through GetExifListBoxCollection keeps the
    ''' previous results.
    ''' </summary>
    Private exifCollection As Collection
    Private exifHashtable As Hashtable
    ''' <summary>
    ''' Target control for DisplayExif and SetListBoxEmpty. It stays Nothing until SetListBox is
    ''' called, and neither method checks it before use.
    ''' </summary>
    Private lsbExif As ExifListBox = Nothing
#End Region

    ''' <summary>
    ''' Write-only, so callers cannot read the list box back; it must be set before either display
    ''' method runs.
    ''' </summary>
    Public WriteOnly Property SetListBox() As ExifListBox
        Set(ByVal Value As ExifListBox)
            lsbExif = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the list box contents with the items of exifData, in order. The argument is only
    ''' read and never assigned, so ByRef changes nothing for the caller's variable.
    ''' </summary>
    Public Sub DisplayExif(ByRef exifData As Collection)
        Dim intCount As Integer

        'Add display data to Listbox
        lsbExif.BeginUpdate()
        lsbExif.Items.Clear()

        ' Collection indexes start at 1, so the loop runs from 1 to Count; an empty collection
        ' leaves the list box cleared with no items.
        For intCount = 1 To exifData.Count
            lsbExif.Items.Add(exifData(intCount))
        Next
        lsbExif.EndUpdate()
    End Sub

    ''' <summary>
    ''' Shows a single placeholder line, the same ConstantDefinition.noEXIFData text that
    ''' ExtractExif stores when an image has no property ids.
    ''' </summary>
    Public Sub SetListBoxEmpty()
        lsbExif.BeginUpdate()
        lsbExif.Items.Clear()
        lsbExif.Items.Add(ConstantDefinition.noEXIFData)
        lsbExif.EndUpdate()
    End Sub

    ''' <summary>
    ''' Returns the live collection object itself, so changes a caller makes to it are seen by later
    ''' reads until the next ExtractExif call replaces the field.
    ''' </summary>
    Public ReadOnly Property GetExifListBoxCollection() As Collection
        Get
            Return exifCollection
        End Get
    End Property

    Public ReadOnly Property GetExifHashtable() As Hashtable
        Get
            Return exifHashtable
        End Get
    End Property

    ''' <summary>
    ''' Fills exifCollection from the tags of myImage and returns Nothing on every path, so callers
    ''' read the result through GetExifListBoxCollection. The image is only read, so ByRef has no
    ''' effect here.
    ''' </summary>
    Public Function ExtractExif(ByRef myImage As Bitmap)
        Dim propItems() As Integer
        Dim propItem As PropertyItem
        Dim ASCIIEncoding As New System.Text.ASCIIEncoding

        Dim strName As String
        Dim strData As String
        Dim blnDisplayAble As Boolean
        Dim intCountCamera, intCountImage As Integer
        ' Holds the ISO speed once tag &H8827 is decoded. It stays 0 when that tag is absent,
        ' which suppresses the calculated exposure line under &H9203. presetID lists ISO before
        ' brightness, so the value is ready in time.
        Dim dblAPEX As Double = 0


        ' A fresh collection for each call, so lines from an earlier image never mix with this
        ' one.
        exifCollection = New Collection

        'Read the property ids of the image
        propItems = myImage.PropertyIdList

        ' An image with no property ids yields only the placeholder line, with no headings.
        If (propItems Is Nothing) Or propItems.Length = 0 Then
            exifCollection.Add(ConstantDefinition.noEXIFData)
            Return Nothing
        End If

        strData = Nothing
        blnDisplayAble = False

        ' Each counter becomes 1 when its heading is added and then grows by one for each line
        ' written after it. A counter still at 1 after the loop means its heading has nothing
        ' under it. For example, a camera heading followed by Maker and Model ends at 3.
        intCountCamera = 0
        intCountImage = 0

        ' Check item in preset array
        For Each pID As Integer In presetID
            ' Reset for each id, so text from the previous tag cannot carry over when the current
            ' case sets none.
            strName = Nothing
            strData = Nothing
            blnDisplayAble = False

            Try
                Select Case pID
                    ' -1 and -2 are not tag ids but markers for the camera and image headings.
                    Case -1
                        'Camera information heading
                        exifCollection.Add(ConstantDefinition.GetResourcesString("ML_Exif_CameraInfo"))
                        intCountCamera += 1
                        Continue For

                    Case -2
                        'Image information heading
                        exifCollection.Add(ConstantDefinition.GetResourcesString("ML_Exif_ImageInfo"))
                        intCountImage += 1
                        Continue For

                    Case Else
                        ' GetPropertyItem throws when the image lacks the tag, so a missing tag
                        ' moves on to the next id with nothing added.
                        Try
                            'Check if the exif data exist.
                            propItem = myImage.GetPropertyItem(pID)
                        Catch e As Exception
                            Continue For
                        End Try
                        ' Each case sets strName and turns the raw bytes into strData; only the
                        ' text in strData later decides whether a line is written.
                        Select Case pID
                            Case &H10E                                  'Description
                                strName = "Description"
                                ' Len is the byte count of the value, so Len - 1 leaves out its
                                ' last byte. A zero Len makes the count negative, GetString
                                ' throws, and the outer Catch skips the tag.
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H10F                                  'Maker
                                strName = "Maker"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H110                                  'Model
                                strName = "Model"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H112                                  'Orientation
                                strName = "Orientation"
                                ' Reads the first two bytes as a 16-bit value in the machine's
                                ' byte order; any code outside the listed ones shows as Unknown.
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 1
                                        strData = "Top-left"
                                    Case 2
                                        strData = "Top-right"
                                    Case 3
                                        strData = "Bottom-right"
                                    Case 4
                                        strData = "Bottom-left"
                                    Case 5
                                        strData = "Left-top"
                                    Case 6
                                        strData = "Right-top"
                                    Case 7
                                        strData = "Right-bottom"
                                    Case 8
                                        strData = "Left-bottom"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                                blnDisplayAble = True
                            Case &H11A                                  'Horizontal resolution
                                strName = "X-Resolution"
                                ' The value holds a numerator and then a denominator as two 32-bit
                                ' integers and is shown as a reduced fraction; for example, 720000
                                ' over 10000 becomes "72/1".
                                strData = ToRationalString(BitConverter.ToInt32(propItem.Value, 0), BitConverter.ToInt32(propItem.Value, 4))
                                blnDisplayAble = True
                            Case &H11B                                  'Vertical resolution
                                strName = "Y-Resolution"
                                strData = ToRationalString(BitConverter.ToInt32(propItem.Value, 0), BitConverter.ToInt32(propItem.Value, 4))
                                blnDisplayAble = True
                            Case &H128                                  'Resolution unit
                                strName = "Resolution Unit"
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 2
                                        strData = "Inch"
                                    Case 3
                                        strData = "cm"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                                blnDisplayAble = True
                            Case &H131                                  'Software used
                                strName = "Software"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H132                                  'File changed time
                                strName = "Date Time"
                                ' The whole value is decoded here, unlike the text tags above that
                                ' drop the last byte, and convertToDate then rearranges it. Text
                                ' that CDate cannot parse throws, and the outer Catch skips the
                                ' tag.
                                strData = convertToDate(ASCIIEncoding.GetString(propItem.Value))
                                blnDisplayAble = True
                            Case &H213                                  'Y and C position
                                strName = "YCbCrPositioning"
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 1
                                        strData = "Center of pixel array"
                                    Case 2
                                        strData = "Datum point"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                                blnDisplayAble = True
                            Case &H8298                                 'Copyright
                                strName = "Copyright"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H829A                                 'Exposure time
                                strName = "Exposure time"
                                ' The rational is read as numerator then denominator. Below one
                                ' second it is shown reduced, for example 10/1250 gives "1/125
                                ' sec"; otherwise as a decimal, for example 25/10 gives "2.5 sec".
                                Dim intExpNumer As Integer = BitConverter.ToInt32(propItem.Value, 0)
                                Dim intExpDenom As Integer = BitConverter.ToInt32(propItem.Value, 4)
                                ' The decimal path needs a positive denominator. A zero or
                                ' negative one goes to ToRationalString, which treats 0 as 1 and
                                ' moves a negative sign onto the numerator.
                                If intExpDenom > 0 And intExpNumer >= intExpDenom Then
                                    strData = FormatNumber(intExpNumer / intExpDenom, 1)
                                Else
                                    strData = ToRationalString(intExpNumer, intExpDenom)
                                End If
                                blnDisplayAble = True
                                strData = strData & " sec"
                            Case &H829D                                 'F-number
                                strName = "F-number"
                                ' Both halves of the rational are divided as Double; for example,
                                ' 28 over 10 gives "F2.8".
                                strData = "F" & FormatNumber(BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1)
                                blnDisplayAble = True
                            Case &H8822                                 'Program used to take the photo
                                strName = "Exposure Program"
                                ' Maps the 16-bit program code to text; 0 and codes above 8 show
                                ' as Unknown.
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 1
                                        strData = "Manual"
                                    Case 2
                                        strData = "Normal"
                                    Case 3
                                        strData = "Aperture priority"
                                    Case 4
                                        strData = "Shutter priority"
                                    Case 5
                                        strData = "Program creative"
                                    Case 6
                                        strData = "Program action"
                                    Case 7
                                        strData = "Portrait"
                                    Case 8
                                        strData = "Landscape"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                            Case &H8827                                 'ISO Speed
                                strName = "ISO speed"
                                strData = "ISO " & BitConverter.ToInt16(propItem.Value, 0)
                                ' Keeps the raw 16-bit speed, for example 100, for the exposure
                                ' calculation under the brightness tag that presetID reads later.
                                dblAPEX = BitConverter.ToInt16(propItem.Value, 0)
                                blnDisplayAble = True
                            Case &H9000                                 'Version of EXIF
                                strName = "Exif version"
                                If ASCIIEncoding.GetString(propItem.Value) = "0210" Then
                                    strData = "Exif V2.1"
                                Else
                                    strData = "Unknown (" & ASCIIEncoding.GetString(propItem.Value) & ")"
                                End If
                                blnDisplayAble = True
                            Case &H9003                                 'Original file changed time
                                strName = "Date taken"
                                strData = convertToDate(ASCIIEncoding.GetString(propItem.Value))
                                blnDisplayAble = True
                            Case &H9004                                 'File change time (digitalization)
                                strName = "Date digitized"
                                strData = convertToDate(ASCIIEncoding.GetString(propItem.Value))
                                blnDisplayAble = True
                            Case &H9101                                 'Components configuration
                                strName = "Components config"
                                If propItem.Value(0).Equals(CByte("&H0x04")) Then
                                    strData = "RGB"
                                ElseIf propItem.Value(0).Equals(CByte("&H0x01")) Then
                                    strData = "YCbCr"
                                Else
                                    strData = "Unknown"
                                End If
                                blnDisplayAble = True
                            Case &H9102                                 'Compress version
                                strName = "Compression ratio"
                                strData = ToRationalString(BitConverter.ToInt32(propItem.Value, 0), BitConverter.ToInt32(propItem.Value, 4))
                                blnDisplayAble = True
                            Case &H9203                                 'Brightness value
                                strName = "Brightness value"
                                ' Runs only when an ISO speed was decoded earlier in this call.
                                ' With ISO 100 and a brightness of 30 over 10, Log2(100 / 3.125)
                                ' is 5, so the result is "8.0EV".
                                If dblAPEX <> 0 Then
                                    'apex = Log2(iso / 3.125) + Ev
                                    Dim strAPEX = FormatNumber(Math.Log(dblAPEX / 3.125, 2) + BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1).ToString & "EV"

                                    ' This line goes straight into the collection, ahead of the
                                    ' Brightness value line, and does not touch the heading
                                    ' counters. Only the Brightness value line that follows counts
                                    ' toward its heading.
                                    exifCollection.Add("Calculated exposure: " & strAPEX)
                                End If

                                ' Shows the plain brightness ratio; for example, 30 over 10 gives
                                ' "3.0 APEX".
                                strData = FormatNumber(BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1).ToString & " APEX"
                                blnDisplayAble = True
                            Case &H9204                                 'Exposure Bias
                                strName = "Exposure bias"
                                ' The bias is the plain ratio with one decimal; for example, 10
                                ' over 10 gives "1.0 EV".
                                strData = FormatNumber(BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1) & " EV"
                                blnDisplayAble = True
                            Case &H9205                                 'Max aperature
                                strName = "Max aperature"
                                ' Turns the APEX aperture value into an f-number by raising
                                ' roughly the square root of two to that value. For example, 30
                                ' over 10 gives 1.4142 cubed, about 2.83, shown as "F2.8".
                                strData = "F" & FormatNumber(1.4142 ^ (BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4)), 1)
                                blnDisplayAble = True
                            Case &H9206                                 'Subject distance
                                strName = "Subject distance"
                                ' Distance is the plain ratio followed by "m"; for example, 35
                                ' over 10 gives "3.5m".
                                strData = FormatNumber(BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1) & "m"
                            Case &H9207                                 'Metering mode
                                strName = "Metering mode"
                                ' Code 0 and any code not listed both show as Unknown, while 255
                                ' shows as Other.
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 0
                                        strData = "Unknown"
                                    Case 1
                                        strData = "Average"
                                    Case 2
                                        strData = "Center weighted average"
                                    Case 3
                                        strData = "Spot"
                                    Case 4
                                        strData = "Multi-spot"
                                    Case 5
                                        strData = "Multi-segment"
                                    Case 6
                                        strData = "Partial"
                                    Case 255
                                        strData = "Other"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                            Case &H9208                                 'Light source
                                strName = "White balance"
                                ' Maps the 16-bit light source code; codes not listed, such as 4,
                                ' show as Unknown.
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 0
                                        strData = "Auto"
                                    Case 1
                                        strData = "Daylight"
                                    Case 2
                                        strData = "Fluorescent"
                                    Case 3
                                        strData = "Tungsten"
                                    Case 10
                                        strData = "Flash"
                                    Case 17
                                        strData = "Standard light A"
                                    Case 18
                                        strData = "Standard light B"
                                    Case 19
                                        strData = "Standard light C"
                                    Case 20
                                        strData = "D55"
                                    Case 21
                                        strData = "D65"
                                    Case 22
                                        strData = "D75"
                                    Case 255
                                        strData = "Other"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                            Case &H9209                                 'Flash setting
                                strName = "Flash"
                                ' Codes 1, 5 and 7 all show as Fired, and any other non-zero code
                                ' shows as Unknown.
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 0
                                        strData = "Not fired"
                                    Case 1
                                        strData = "Fired"
                                    Case 5
                                        strData = "Fired"
                                    Case 7
                                        strData = "Fired"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                                blnDisplayAble = True
                            Case &H920A                                 'Focal Length
                                strName = "Focal length"
                                ' The value length picks the layout: 4 bytes are read as two
                                ' 16-bit halves and 8 bytes as two 32-bit halves. For example, 350
                                ' over 10 gives "35.0mm".
                                Select Case propItem.Value.Length
                                    Case 4
                                        strData = FormatNumber(BitConverter.ToInt16(propItem.Value, 0) / BitConverter.ToInt16(propItem.Value, 2), 1) & "mm"
                                    Case 8
                                        strData = FormatNumber(BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1) & "mm"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                            Case &H927C                                 'MakerNote
                                strName = "Maker note"
                                blnDisplayAble = True
                            Case &H9286                                 'User comment
                                strName = "User comment"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H9290                                 'Subsec time
                                strName = "Subsec time"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H9291                                 'Subsec time orignal
                                strName = "Subsec time orignal"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &H9292                                 'Subsec time digitized
                                strName = "Subsec time digitized"
                                strData = ASCIIEncoding.GetString(propItem.Value, 0, propItem.Len - 1)
                                blnDisplayAble = True
                            Case &HA000                                 'FlashPix format version 
                                strName = "FlashPix version"
                                ' The whole value must read exactly "0100" as ASCII; any other
                                ' content shows as Unknown.
                                If ASCIIEncoding.GetString(propItem.Value) = "0100" Then
                                    strData = "FlashPix format Ver.1.0"
                                Else
                                    strData = "Unknown"
                                End If
                                blnDisplayAble = True
                            Case &HA001                                 'Color space moede
                                strName = "Color space"
                                ' Only code 1 maps to sRGB; every other code shows as
                                ' Uncalibrated.
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 1
                                        strData = "sRGB"
                                    Case Else
                                        strData = "Uncalibrated"
                                End Select
                                blnDisplayAble = True
                            Case &HA002                                 'Valid width
                                strName = "Image width"
                                ' A 2-byte value is read as a 16-bit width and a 4-byte value as a
                                ' 32-bit width; any other length shows as Unknown.
                                Select Case propItem.Value.Length
                                    Case 2
                                        Dim shtBuffer As Int16
                                        shtBuffer = BitConverter.ToInt16(propItem.Value, 0)
                                        strData = shtBuffer.ToString & " pixel"
                                    Case 4
                                        Dim intBuffer As Int32
                                        intBuffer = BitConverter.ToInt32(propItem.Value, 0)
                                        strData = intBuffer.ToString & " pixel"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                                blnDisplayAble = True
                            Case &HA003                                 'Valid height
                                strName = "Image height"
                                Select Case propItem.Value.Length
                                    Case 2
                                        Dim shtBuffer As Int16
                                        shtBuffer = BitConverter.ToInt16(propItem.Value, 0)
                                        strData = shtBuffer.ToString & " pixel"
                                    Case 4
                                        Dim intBuffer As Int32
                                        intBuffer = BitConverter.ToInt32(propItem.Value, 0)
                                        strData = intBuffer.ToString & " pixel"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                                blnDisplayAble = True
                            Case &HA20E                                 'X resolution
                                strName = "Focal plane X resolution"
                                ' Shown as a decimal ratio rather than a fraction; for example,
                                ' 3000 over 10 gives "300.0".
                                strData = FormatNumber(BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1)
                                blnDisplayAble = True
                            Case &HA20F                                 'Y resolution
                                strName = "Focal plane Y resolution"
                                strData = FormatNumber(BitConverter.ToInt32(propItem.Value, 0) / BitConverter.ToInt32(propItem.Value, 4), 1)
                                blnDisplayAble = True
                            Case &HA210                                 'X resolution units
                                strName = "Focal plane res. unit"
                                Select Case BitConverter.ToInt16(propItem.Value, 0)
                                    Case 1
                                        strData = "No unit"
                                    Case 2
                                        strData = "Inch"
                                    Case 3
                                        strData = "cm"
                                    Case Else
                                        strData = "Unknown"
                                End Select
                                blnDisplayAble = True
                            Case &HA217                                 'Sensing method
                                strName = "Sensing method"
                                ' Only code 2 has a text here; every other sensing code shows as
                                ' Unknown.
                                If BitConverter.ToInt16(propItem.Value, 0) = 2 Then
                                    strData = "1 chip color area sensor"
                                Else
                                    strData = "Unknown"
                                End If
                                blnDisplayAble = True
                            Case &HA300                                 'Source of the picture
                                strName = "File source"
                                If propItem.Value(0).Equals(CByte("&H0x03")) Then
                                    strData = "Digtial still camera"
                                Else
                                    strData = "Unknown"
                                End If
                                blnDisplayAble = True
                            Case &HA301                                 'Scene type
                                strName = "Scene type"
                                If propItem.Value(0).Equals(CByte("&H0x01")) Then
                                    strData = "Directly photographed"
                                Else
                                    strData = "Unknown"
                                End If
                                blnDisplayAble = True
                            ' Ids in presetID that have no case here add nothing.
                            Case Else
                                Continue For
                        End Select
                End Select
            Catch e As Exception
                Continue For
            End Try

            ' A line is written only when strData has text. blnDisplayAble is set by many cases
            ' but plays no part in this choice.
            If strData = Nothing Or strData.Length = 0 Then
            Else
                ' The camera counter grows only until the image heading is added; after that,
                ' every written line counts toward the image heading instead.
                If intCountCamera >= 1 And intCountImage = 0 Then intCountCamera += 1
                If intCountImage >= 1 Then intCountImage += 1
                exifCollection.Add(strName & ": " & strData)
            End If
        Next

        ' The camera heading is always the first item, so Remove(1) drops it when no camera line
        ' followed.
        If intCountCamera = 1 Then exifCollection.Remove(1)
        ' With no image lines written, the image heading is the last item, so removing item Count
        ' drops it.
        If intCountImage = 1 Then exifCollection.Remove(exifCollection.Count)

        ' When neither heading had any lines, both are gone, so the placeholder line is added in
        ' their place.
        If intCountCamera = 1 And intCountImage = 1 Then
            exifCollection.Add(ConstantDefinition.noEXIFData)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The first ten characters become the date, with colons turned into slashes, and the last nine
    ''' characters are appended after a space. CDate then parses the result using the current
    ''' culture, and ToString formats it the same way.
    ''' </summary>
    Public Function convertToDate(ByVal Str As String) As String
        'Str format is ????:??:?? ??:??:?? to convert to  datetime
        Str = Left(Str, 10).Replace(":"c, "/"c) + " " + Right(Str, 9)
        Return CDate(Str).ToString
    End Function

    ''' <summary>
    ''' Parses str with CDate and rebuilds it as day/month/year without zero padding, so day 2 of
    ''' month 1 gives text starting "2/1/".
    ''' </summary>
    Public Function GetDateOnly(ByVal str As String) As String
        Dim blnDate As DateTime = CDate(str)
        Return CInt(blnDate.Day) & "/" & CInt(blnDate.Month) & "/" & CInt(blnDate.Year)
    End Function

    ''' <summary>
    ''' Works on the caller's array in place, since arrays are reference types, and returns that
    ''' same array. Starting from the last byte, it replaces each byte equal to the first constant
    ''' with the second and stops at the first byte that differs, so only the trailing run changes.
    ''' An empty array comes back untouched.
    ''' </summary>
    Public Function TrimByte(ByVal b() As Byte) As Byte()
        If (b Is Nothing = False) And (b.Length > 0) Then
            ' Walks backward from the end, so bytes before the first non-matching byte from the
            ' end are never changed.
            For i As Int32 = b.Length - 1 To 0 Step -1
                If b(i) = CByte("&H0x0") Then
                    b(i) = CByte("&H0xB")
                Else
                    Exit For
                End If
            Next
        End If
        Return b
    End Function

    ''' <summary>
    ''' Builds a fraction string from a rational. A zero denominator is treated as 1, and a negative
    ''' denominator moves its sign to the numerator, so -3 over -6 becomes 3 over 6 and then "1/2".
    ''' A zero numerator gives "0", and a denominator of 1 gives, for example, "5/1".
    ''' </summary>
    Private Function ToRationalString(ByVal numer As Integer, ByVal denom As Integer) As String
        ' Convert a rational (the ratio of two integers) to a String.
        ' Return /1 or /0 if the denominator is +/- 1 or 0.

        ' Special cases.
        If denom = 0 Then
            ' Division by 0. Fudge it.
            denom = 1
        End If
        ' ReduceRational and GCD need a positive denominator, which this step and the zero check
        ' above guarantee.
        If denom < 0 Then
            ' Make the denominator positive.
            numer *= -1
            denom *= -1
        End If

        ' Reduce the fraction to lowest terms.
        ReduceRational(numer, denom)

        ' Assemble the result.
        If numer = 0 Then
            ToRationalString = "0"
        ElseIf denom = 1 Then
            ToRationalString = numer & "/1"
        Else
            ToRationalString = numer & "/" & denom
        End If
    End Function

    ''' <summary>
    ''' Divides both parts by their greatest common divisor in place through ByRef; for example, 10
    ''' over 1250 becomes 1 over 125. The zero check matters because GCD(0, n) would keep
    ''' subtracting 0 and never end.
    ''' </summary>
    Private Sub ReduceRational(ByRef numer As Integer, ByRef denom As Integer)
        ' Reduce the rational to lowest terms. The denominator
        ' must be positive.
        If numer = 0 Then Exit Sub

        ' Find the greatest common divisor.
        Dim divisor As Integer
        ' Math.Abs lets the subtraction-based GCD handle a negative numerator, whose sign is kept
        ' when the division happens below.
        divisor = GCD(Math.Abs(numer), denom)

        ' Divide out the GCD.
        numer = CInt(numer / divisor)
        ' The / operator divides as Double, but the divisor divides both parts exactly, so CInt
        ' receives whole numbers and no rounding occurs.
        denom = CInt(denom / divisor)
    End Sub

    ''' <summary>
    ''' Subtractive form of Euclid's method: it takes the smaller number from the larger until the
    ''' two match. For example, 12 and 18 become 12 and 6, then 6 and 6, giving 6. Both inputs must
    ''' be positive, because a zero or negative value keeps the loop running forever.
    ''' </summary>
    Private Function GCD(ByVal num1 As Integer, _
    ByVal num2 As Integer) As Integer
        ' Euclid's Method.
        Do While num1 <> num2
            If num1 > num2 Then
                num1 -= num2
            Else
                num2 -= num1
            End If
        Loop
        GCD = num1
    End Function

    ''' <summary>
    ''' Read order for ExtractExif, with 42 entries at indexes 0 to 41. -1 opens the camera section
    ''' and -2 opens the image section, and the tags after each marker land in that section in this
    ''' order. ISO speed &amp;H8827 must stay ahead of brightness &amp;H9203 for the calculated
    ''' exposure line.
    ''' </summary>
    Private presetID() As Integer = New Integer(41) {-1, &H10F, &H110, &H10E, &H132, &H112, &H11A, &H11B, &H128, &H131, &H213, -2, &H9003, &H9004, &HA002, &HA003, &H829A, &H8822, &H9204, &H829D, &H920A, &H8827, &H9203, &H9205, &H9206, &H9209, &H9207, &H9208, &HA001, &H9290, &H9291, &H9292, &HA217, &HA300, &HA301, &H9101, &H9102, &HA20E, &HA20F, &HA210, &H9000, &HA000}

End Class
End Namespace
