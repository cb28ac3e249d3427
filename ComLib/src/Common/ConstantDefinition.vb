' Holds the shared state, localized strings, enumerations and classification functions used across
' an image editor: open-file settings, zoom steps, tool tips, edit-history rules and caption
' defaults. One ResourceManager reads the "ComLib.Strings" resources of the executing assembly,
' GetResourcesString wraps it, and every message field below is filled from it when the module is
' first touched. Algorithm identifiers travel as plain Integers from ImageAlgorithmNameEnum into
' ImageAlgorithmName, UseLastHistogram, OverwriteSameAlgorithmHistory and UseEarlierParentImage,
' which decide display text and history handling per operation. All public fields are mutable and
' shared by every caller in the process.
Imports ComLib.Toolkit
Imports System.Drawing
Imports System.Resources

Namespace Common
    Public Module ConstantDefinition
#Region "Resources"
        ''' <summary>
        ''' Module fields initialize in declaration order, so this must stay above every field whose
        ''' initializer calls GetResourcesString; moved below them, it would still be Nothing when
        ''' those initializers run and the first string lookup would throw a NullReferenceException.
        ''' </summary>
        Public ML_ResourceManager As ResourceManager = New ResourceManager("ComLib.Strings", System.Reflection.Assembly.GetExecutingAssembly())
#End Region

        'global variables
        Public applicationDirectory As String
        ''' <summary>
        ''' Both this value and autoFixFlag end with a space, so any text appended to them is
        ''' already separated from the prefix.
        ''' </summary>
        Public firmwareName As String = "PhotoRite Deluxe "
        Public autoFixFlag As String = "PHOTORITED "
        ''' <summary>
        ''' Resolved once, when the module first loads, in the UI culture in effect at that moment.
        ''' </summary>
        Public noEXIFData As String = GetResourcesString("ML_noEXIFData")
        Public recentFileEmptyValue As String = "Empty" 'ie, 1)Empty, 2)Empty, 3)Empty, 4)Empty
        Public initialZoomIndex As Integer = 0
        ''' <summary>
        ''' Shared Bitmap slot that starts as Nothing; any code reading it must allow for that until
        ''' something has assigned an image.
        ''' </summary>
        Public exifSrc As Bitmap = Nothing
        ''' <summary>
        ''' A bare relative folder name, so where it points depends on the directory it is combined
        ''' with or on the current working directory.
        ''' </summary>
        Public captionStyleSourceDirectory As String = "Settings"

        ''' <summary>
        ''' Fourteen entries, indices 0 to 13; index 5 is actual size (1.0), lower indices shrink
        ''' and higher ones enlarge up to 64 times. Index 0 holds -1 rather than a scale factor, and
        ''' initialZoomIndex defaults to that entry, so code reading zoom values must treat -1 apart
        ''' from the real factors.
        ''' </summary>
        Public zoomFactorArray() As Double = {-1, 0.12, 0.25, 0.5, 0.75, 1, 1.25, 1.5, 2, 4, 8, 16, 32, 64}
        Public maxStoreHistoryItems As Integer = 12
        ''' <summary>
        ''' Numbering starts at 1 here and in the two enums below, so an unassigned variable of
        ''' these types holds 0, which matches no named member.
        ''' </summary>
        Public Enum FlipDirection
            FlipVertical = 1
            FlipHorizontal
        End Enum
        Public Enum RotationDirectionDegree
            Clockwise90 = 1
            AntiClockwise90
            Degree180
        End Enum
        Public Enum RotationCanvasSpace
            OriginalSize = 1
            FitImage
            TrimSpace
        End Enum
        ''' <summary>
        ''' Members are 0 to 5 for the kernel sizes and 6 for _Nothing, the same layout as
        ''' SkinCleanerArgument, so converting an Integer between the two keeps its meaning; the
        ''' leading underscores are needed because identifiers cannot start with a digit.
        ''' </summary>
        Public Enum SoftLensEffectArgument
            _3x3 = 0
            _5x5 = 1
            _7x7 = 2
            _9x9 = 3
            _11x11 = 4
            _13x13 = 5
            _Nothing = 6
        End Enum
        Public Enum SkinCleanerArgument
            _3x3 = 0
            _5x5 = 1
            _7x7 = 2
            _9x9 = 3
            _11x11 = 4
            _13x13 = 5
            _Nothing = 6
        End Enum

        ''' <summary>
        ''' Like noEXIFData, these tool-tip strings are read once at module load; changing the UI
        ''' culture afterwards does not refresh them.
        ''' </summary>
        Public msgPointer As String = GetResourcesString("ML_Msg_Pointer")
        Public msgHandTool As String = GetResourcesString("ML_Msg_Handtool")
        Public msgZoom As String = GetResourcesString("ML_Msg_Zoom")
        Public msgFitToWindow As String = GetResourcesString("ML_Msg_FitToWindow")
        Public msgFullScreenDisplay As String = GetResourcesString("ML_Msg_FullScreenDisplay")
        Public msgRotateCW As String = GetResourcesString("ML_Msg_RotateCW")
        Public msgRotateCCW As String = GetResourcesString("ML_Msg_RotateCCW")
        Public msgFlipV As String = GetResourcesString("ML_Msg_FlipV")
        Public msgFlipH As String = GetResourcesString("ML_Msg_FlipH")
        Public msgUndo As String = GetResourcesString("ML_Msg_Undo")
        Public msgRedo As String = GetResourcesString("ML_Msg_Redo")
        Public msgOpen As String = GetResourcesString("ML_Msg_Open")
        Public msgClose As String = GetResourcesString("ML_Msg_Close")
        Public msgSave As String = GetResourcesString("ML_Msg_Save")
        Public msgSaveAll As String = GetResourcesString("ML_Msg_SaveAll")
        Public msgSort As String = GetResourcesString("ML_Msg_Sort")

        Public msg_maintbr_Open As String = GetResourcesString("ML_Msg_MainTbr_Open")
        Public msg_maintbr_Save As String = GetResourcesString("ML_Msg_MainTbr_Save")
        Public msg_maintbr_Close As String = GetResourcesString("ML_Msg_MainTbr_Close")
        Public msg_maintbr_ShowFileList As String = GetResourcesString("ML_Msg_MainTbr_ShowFileList")
        Public msg_maintbr_AutoFix As String = GetResourcesString("ML_Msg_MainTbr_AutoFix")
        Public msg_maintbr_Adjust As String = GetResourcesString("ML_Msg_MainTbr_Adjust")
        Public msg_maintbr_Batch As String = GetResourcesString("ML_Msg_MainTbr_Batch")
        Public msg_maintbr_Share As String = GetResourcesString("ML_Msg_MainTbr_Share")
        Public msg_maintbr_Gallery As String = GetResourcesString("ML_Msg_MainTbr_Gallery")
        Public msg_maintbr_SlideShow As String = GetResourcesString("ML_Msg_MainTbr_SlideShow")
        Public msg_maintbr_Layout As String = GetResourcesString("ML_Msg_MainTbr_Layout")
        Public msg_maintbr_FullScreen As String = GetResourcesString("ML_Msg_MainTbr_FullScreen")
        Public msg_maintbr_Help As String = GetResourcesString("ML_Msg_MainTbr_Help")

        ''' <summary>
        ''' NothingIsDone is 0, so it is the default of any unassigned variable of this type;
        ''' FileIsLocked was given 6 after UnknownError, so numeric order does not follow
        ''' declaration order.
        ''' </summary>
        Public Enum FileAccessResponse
            NothingIsDone = 0
            Success = 1
            CannotGetFileStream = 2
            FileIsReadOnly = 3
            NoAccessRight = 4
            UnknownError = 5
            FileIsLocked = 6
        End Enum

        ''' <summary>
        ''' Process-wide flag shared by every form that reads or writes it; it starts False.
        ''' </summary>
        Public _performingDrag As Boolean = False

        ''' <summary>
        ''' Only None and OpenFile have explicit values; every later member is one more than the
        ''' previous, so Rotation is 2, Flipping 3, Brightness 6 and CanvasSize 14. The blank line
        ''' does not restart the count: SharpenWholeImage is 23, right after DarkFrameSubtraction at
        ''' 22. Inserting a member anywhere renumbers everything after it, which changes the meaning
        ''' of any integers already stored or passed around.
        ''' </summary>
        Public Enum ImageAlgorithmNameEnum
            None = 0
            OpenFile = 1
            Rotation
            Flipping
            AutoLevel
            Midtone
            Brightness
            AutoUnderExposureCorrection
            AutoOverExposureCorrection
            BacklightCorrection
            ToGray24Bits
            ToInvertedImage
            ToSepiaImage
            ImageSize
            CanvasSize
            AutoWhiteBalance
            ColorSaturation
            Frame
            Contrast
            WhiteBalance
            RedEyeReducation
            PurpleFringeRemoval
            DarkFrameSubtraction

            SharpenWholeImage
            SharpenMoreWholeImage
            EdgeSharpening
            EdgeSharpeningMore
            HotPixelRemoval
            ISONoiseRemoval
            SkinCleaner
            SoftLensEffect
            Logo
            Caption
            BlueSky
            BlueSkyMore
            Vignetting
            Blurring
            AutoFix
            NumericRotation
            MagicMirror
            FreeCrop
            SlimUp
            BodyReshape
            Pixelate
            RGBColorBalance
            AnyAlgorithm
        End Enum

        ''' <summary>
        ''' Values are explicit and out of declaration order (TIFF is 6, UNSUPPORT is 5), so no code
        ''' should rely on members being consecutive or sorted.
        ''' </summary>
        Public Enum FileFormatEnum
            JPEG = 1
            BMP = 2
            TIFF = 6
            AVI = 3
            MPEG = 4
            WAVE = 7
            UNSUPPORT = 5
        End Enum


#Region "common algorithms subsystem"
        ''' <summary>
        ''' Compares the Integer against enum members and returns the localized label. Rotation and
        ''' NumericRotation share one resource key, and Midtone uses the "Brightness" key. Any value
        ''' without a case, such as None (0), Brightness (6) or an out-of-range number, returns a
        ''' single space rather than an empty string. A key missing from the resources makes
        ''' ResourceManager.GetString return Nothing.
        ''' </summary>
        Public Function ImageAlgorithmName(ByVal Value As Integer) As String
            Select Case Value
                Case ImageAlgorithmNameEnum.OpenFile
                    Return GetResourcesString("ML_Name_OpenFile")
                Case ImageAlgorithmNameEnum.Rotation
                    Return GetResourcesString("ML_Name_Rotation")
                Case ImageAlgorithmNameEnum.Flipping
                    Return GetResourcesString("ML_Name_Flipping")
                Case ImageAlgorithmNameEnum.AutoLevel
                    Return GetResourcesString("ML_Name_AutoLevel")
                Case ImageAlgorithmNameEnum.Midtone
                    Return GetResourcesString("ML_Name_Brightness")
                Case ImageAlgorithmNameEnum.AutoUnderExposureCorrection
                    Return GetResourcesString("ML_Name_AutoExposure")
                Case ImageAlgorithmNameEnum.ToGray24Bits
                    Return GetResourcesString("ML_Name_BW")
                Case ImageAlgorithmNameEnum.ToInvertedImage
                    Return GetResourcesString("ML_Name_Invert")
                Case ImageAlgorithmNameEnum.ToSepiaImage
                    Return GetResourcesString("ML_Name_Sepia")
                Case ImageAlgorithmNameEnum.ImageSize
                    Return GetResourcesString("ML_Name_Size")
                Case ImageAlgorithmNameEnum.CanvasSize
                    Return GetResourcesString("ML_Name_Canvas")
                Case ImageAlgorithmNameEnum.AutoWhiteBalance
                    Return GetResourcesString("ML_Name_ColorCast")
                Case ImageAlgorithmNameEnum.ColorSaturation
                    Return GetResourcesString("ML_Name_ColorSaturation")
                Case ImageAlgorithmNameEnum.Frame
                    Return GetResourcesString("ML_Name_Framing")
                Case ImageAlgorithmNameEnum.Contrast
                    Return GetResourcesString("ML_Name_Contrast")
                Case ImageAlgorithmNameEnum.WhiteBalance
                    Return GetResourcesString("ML_Name_WB")
                Case ImageAlgorithmNameEnum.RedEyeReducation
                    Return GetResourcesString("ML_Name_RedEye")
                Case ImageAlgorithmNameEnum.PurpleFringeRemoval
                    Return GetResourcesString("ML_Name_PurpleFringe")
                Case ImageAlgorithmNameEnum.SharpenWholeImage
                    Return GetResourcesString("ML_Name_Sharpening")
                Case ImageAlgorithmNameEnum.ISONoiseRemoval
                    Return GetResourcesString("ML_Name_NoiseRemoval")
                Case ImageAlgorithmNameEnum.SkinCleaner
                    Return GetResourcesString("ML_Name_SkinCleaner")
                Case ImageAlgorithmNameEnum.SoftLensEffect
                    Return GetResourcesString("ML_Name_SoftLens")
                Case ImageAlgorithmNameEnum.Logo
                    Return GetResourcesString("ML_Name_Logo")
                Case ImageAlgorithmNameEnum.Caption
                    Return GetResourcesString("ML_Name_Caption")
                Case ImageAlgorithmNameEnum.AutoFix
                    Return GetResourcesString("ML_Name_AutoFix")
                Case ImageAlgorithmNameEnum.NumericRotation
                    Return GetResourcesString("ML_Name_Rotation")
                Case ImageAlgorithmNameEnum.MagicMirror
                    Return GetResourcesString("ML_Name_MagicMirror")
                Case ImageAlgorithmNameEnum.FreeCrop
                    Return GetResourcesString("ML_Name_FreeCrop")
                Case ImageAlgorithmNameEnum.SlimUp
                    Return GetResourcesString("ML_Name_SlimUp")
                Case ImageAlgorithmNameEnum.BodyReshape
                    Return GetResourcesString("ML_Name_BodyReshape")
                Case ImageAlgorithmNameEnum.Pixelate
                    Return GetResourcesString("ML_Name_Pixelate")
                Case ImageAlgorithmNameEnum.RGBColorBalance
                    Return GetResourcesString("ML_Name_RGBColorBalance")
                Case Else
                    Return " "
            End Select
        End Function

        ''' <summary>
        ''' True only for Rotation (2) and Flipping (3); every other value, including unknown
        ''' integers, gives False. Those two operations only move pixels without changing their
        ''' values, so a histogram taken before them still holds.
        ''' </summary>
        Public Function UseLastHistogram(ByVal value As Integer) As Boolean
            Select Case value
                Case ImageAlgorithmNameEnum.Flipping
                    Return True
                Case ImageAlgorithmNameEnum.Rotation
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>
        ''' Opt-out list: the eleven operations named below return False, and anything else returns
        ''' True, including ids this module does not list and out-of-range integers. For example,
        ''' Contrast (18) returns True while Rotation (2) and CanvasSize (14) return False.
        ''' </summary>
        Public Function OverwriteSameAlgorithmHistory(ByVal value As Integer) As Boolean

            Select Case value
                Case ImageAlgorithmNameEnum.CanvasSize
                    Return False
                Case ImageAlgorithmNameEnum.RedEyeReducation
                    Return False
                Case ImageAlgorithmNameEnum.PurpleFringeRemoval
                    Return False
                Case ImageAlgorithmNameEnum.Vignetting
                    Return False
                Case ImageAlgorithmNameEnum.Rotation
                    Return False
                Case ImageAlgorithmNameEnum.Flipping
                    Return False
                Case ImageAlgorithmNameEnum.FreeCrop
                    Return False
                Case ImageAlgorithmNameEnum.SlimUp
                    Return False
                Case ImageAlgorithmNameEnum.BodyReshape
                    Return False
                Case ImageAlgorithmNameEnum.SkinCleaner
                    Return False
                Case ImageAlgorithmNameEnum.Pixelate
                    Return False
                Case Else
                    Return True
            End Select

        End Function

        ''' <summary>
        ''' Opt-in list: only the operations named below return True and every other value returns
        ''' False. NumericRotation returns True but Rotation (2) returns False, and Brightness (6),
        ''' which ImageAlgorithmName does not label, is still True here. A new enum member must be
        ''' added to this list and to OverwriteSameAlgorithmHistory on purpose, because the two
        ''' functions fall back to opposite defaults.
        ''' </summary>
        Public Function UseEarlierParentImage(ByVal Value As Integer) As Boolean
            Select Case Value
                Case ImageAlgorithmNameEnum.AutoLevel
                    Return True
                Case ImageAlgorithmNameEnum.AutoUnderExposureCorrection
                    Return True
                Case ImageAlgorithmNameEnum.AutoOverExposureCorrection
                    Return True
                Case ImageAlgorithmNameEnum.BacklightCorrection
                    Return True
                Case ImageAlgorithmNameEnum.Brightness
                    Return True
                Case ImageAlgorithmNameEnum.Midtone
                    Return True
                Case ImageAlgorithmNameEnum.AutoWhiteBalance
                    Return True
                Case ImageAlgorithmNameEnum.ToGray24Bits
                    Return True
                Case ImageAlgorithmNameEnum.ToInvertedImage
                    Return True
                Case ImageAlgorithmNameEnum.ToSepiaImage
                    Return True
                Case ImageAlgorithmNameEnum.ColorSaturation
                    Return True
                Case ImageAlgorithmNameEnum.RGBColorBalance
                    Return True
                Case ImageAlgorithmNameEnum.Frame
                    Return True
                Case ImageAlgorithmNameEnum.Contrast
                    Return True
                Case ImageAlgorithmNameEnum.WhiteBalance
                    Return True
                Case ImageAlgorithmNameEnum.DarkFrameSubtraction
                    Return True
                Case ImageAlgorithmNameEnum.SoftLensEffect
                    Return True
                Case ImageAlgorithmNameEnum.Logo
                    Return True
                Case ImageAlgorithmNameEnum.Caption
                    Return True
                Case ImageAlgorithmNameEnum.EdgeSharpening
                    Return True
                Case ImageAlgorithmNameEnum.SharpenWholeImage
                    Return True
                Case ImageAlgorithmNameEnum.BlueSky
                    Return True
                Case ImageAlgorithmNameEnum.Blurring
                    Return True
                Case ImageAlgorithmNameEnum.AutoFix
                    Return True
                Case ImageAlgorithmNameEnum.NumericRotation
                    Return True
                Case ImageAlgorithmNameEnum.MagicMirror
                    Return True
                Case Else
                    Return False
            End Select
        End Function

#End Region

#Region "PostCard"
        <Serializable()>
        Public Enum LCOrientation
            ''' <summary>
            ''' Implicit values 0 to 3, so _Zero is the default of an unassigned variable and is
            ''' also what DefaultCaptionStyle sets.
            ''' </summary>
            _Zero
            _90CW
            _90CCW
            _180Deg
        End Enum

        <Serializable()>
        Public Enum LCPosition
            ''' <summary>
            ''' Nine anchors numbered 0 to 8 row by row across a three-by-three grid; TopLeft (0) is
            ''' the default value.
            ''' </summary>
            TopLeft
            TopMiddle
            TopRight
            MidLeft
            Center
            MidRight
            BottomLeft
            BottomMid
            BottomRight
        End Enum

        ''' <summary>
        ''' Starts at 1 like the rotation and flip enums, so 0 matches no named member.
        ''' </summary>
        Public Enum FunctionButtonBeingPressed
            NoFunctionSelected = 1
            RedEyeReducation
            PurpleFringeRemoval
            ISONoiseRemoval
            HotPixelRemoval
            VignettingNatural
            VignettingMechanical
        End Enum
        ''' <summary>
        ''' ByRef lets the assignments reach the caller's variable even when CaptionStyle is a value
        ''' type. The shadow is offset 2 by 2 and the text sits 20 across and 15 down from the
        ''' BottomRight anchor. Each call builds a new Font object, replacing the one the style held
        ''' before without disposing it.
        ''' </summary>
        Public Sub DefaultCaptionStyle(ByRef captionStyle As CaptionStyle)
            captionStyle.dropShadow = True
            captionStyle.dsColor = Color.Black
            captionStyle.dsXOffset = 2
            captionStyle.dsYOffset = 2
            captionStyle.dsTrans = 65
            captionStyle.transparency = 90
            captionStyle.text = "My Photo Gallery (c) 2006"
            captionStyle.textFont = New Font("Arial", 12, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, 0)
            captionStyle.textColor = Color.White
            captionStyle.position = LCPosition.BottomRight
            captionStyle.orientation = LCOrientation._Zero
            captionStyle.xOffset = 20
            captionStyle.yOffset = 15
        End Sub

#End Region

        ''' <summary>
        ''' ResourceManager.GetString looks the key up in the current UI culture, falling back to
        ''' the neutral resources, and returns Nothing when the key is absent in every one of them.
        ''' </summary>
        Public Function GetResourcesString(ByVal name As String) As String
            Return ML_ResourceManager.GetString(name)
        End Function

    End Module
End Namespace
