Imports ComLib
Imports ComLib.Common
Imports ComLib.CustomControl
Imports ComLib.Crypto

Public Class CropHelperTests

    ''' <summary>
    ''' Builds a helper whose photo is drawn at (100,50) with size 400x300 from an 800x600 original,
    ''' so each screen length stands for twice as many photo pixels.
    ''' </summary>
    Private Function MakeHelper(ByVal style As CropHelper.CropStyle) As CropHelper
        Dim helper As New CropHelper(New Panel())
        helper.PhotoBounds = New Rectangle(100, 50, 400, 300)
        helper.OriginalPhotoSize = New Size(800, 600)
        helper.SetCropStyle = style
        Return helper
    End Function

    <Fact>
    Public Sub FixedRatioHoldsWhileDragging()
        ' Dragging from (150,100) to (350,110) gives a width of 200, and the 4:3 style then sets
        ' the height to 200*3/4 = 150, whatever the pointer's small vertical travel.
        Dim helper As CropHelper = MakeHelper(CropHelper.CropStyle._4to3)
        helper.MouseDown(150, 100)
        helper.MouseMove(350, 110)
        helper.MouseUp(350, 110)
        Assert.False(helper.Empty)
        Assert.Equal(New Rectangle(150, 100, 200, 150), helper.SelectedArea)

        ' Here the height of 180, from 60 to 240, decides the size, and 2:3 makes the width 120.
        Dim portrait As CropHelper = MakeHelper(CropHelper.CropStyle._2to3)
        portrait.MouseDown(150, 60)
        portrait.MouseMove(160, 240)
        Assert.Equal(New Rectangle(150, 60, 120, 180), portrait.SelectedArea)

        Dim custom As CropHelper = MakeHelper(CropHelper.CropStyle._Custom)
        ' With a custom 2:1 ratio, the 200-wide drag gives a height of 100.
        custom.SetCustomCropRatio(2, 1)
        custom.MouseDown(120, 60)
        custom.MouseMove(320, 70)
        Assert.Equal(New Rectangle(120, 60, 200, 100), custom.SelectedArea)
    End Sub

    <Fact>
    Public Sub SelectionMapsToPhotoPixelsAndStaysInside()
        Dim helper As CropHelper = MakeHelper(CropHelper.CropStyle._FreeCrop)
        helper.MouseDown(200, 100)
        ' Dragging past the photo's edge stops at the edge.
        helper.MouseMove(900, 900)
        helper.MouseUp(900, 900)
        ' The drag is held at the photo's right edge 500 and bottom 350, giving 300x250. In
        ' original pixels each value is doubled after subtracting the photo's offset:
        ' (200-100)*2=200, (100-50)*2=100, then 600 and 500.
        Assert.Equal(New Rectangle(200, 100, 300, 250), helper.SelectedArea)
        Assert.Equal(New Rectangle(200, 100, 600, 500), helper.OriginalPhotoSelectedArea)

        ' Moving from inside keeps the size and is held inside the photo.
        helper.MouseDown(300, 200)
        ' Pressing inside the selection moves it. The offset (-200,-200) would put it at (0,-100),
        ' so it is held at the photo's top-left (100,50), which is (0,0) in original pixels.
        helper.MouseMove(100, 0)
        Assert.Equal(New Rectangle(100, 50, 300, 250), helper.SelectedArea)
        Assert.Equal(New Rectangle(0, 0, 600, 500), helper.OriginalPhotoSelectedArea)
    End Sub

    <Fact>
    Public Sub ClickWithoutDragLeavesNoSelection()
        Dim helper As CropHelper = MakeHelper(CropHelper.CropStyle._FreeCrop)
        ' A press and release at one point make a zero-size area, which counts as empty.
        helper.MouseDown(200, 100)
        helper.MouseUp(200, 100)
        Assert.True(helper.Empty)
    End Sub

    <Fact>
    Public Sub ImagePanelStartsCropAtStyleRatio()
        Using panel As New PCImagePanel()
            panel.Size = New Size(500, 400)
            panel.SetDisplayImage(New Bitmap(800, 400))
            ' At zoom 0.5 the 800x400 image shows as 400x200, yet the crop rectangle is read back
            ' in image pixels.
            panel.SetZoomValue(0.5F)
            panel.SetActionType(PCImagePanel.PictureBoxActionType.RectTracker)
            panel.SetCropStyle(CropHelper.CropStyle._4to3)
            panel.SetRectTrackerEnable(True)
            Dim r As Rectangle = panel.GetCropImageRectangle()
            ' Precision 1 compares the ratio to one decimal place, so integer rounding of the
            ' sides is allowed.
            Assert.Equal(4.0 / 3.0, r.Width / r.Height, 1)
            Assert.True(r.Width > 0 And r.Right <= 800 And r.Bottom <= 400)
        End Using
    End Sub

End Class

Public Class SymmCryptoTests

    <Fact>
    Public Sub RoundTripAndWrongKey()
        Dim sc As New SymmCrypto()
        ' The round trip must return the exact input. The wrong key must throw rather than return
        ' other text, and so must text that was never encrypted.
        Dim secret As String = sc.Encrypting("RIM_001|1234-5678|Name", "key one")
        Assert.DoesNotContain("Name", secret)
        Assert.Equal("RIM_001|1234-5678|Name", sc.Decrypting(secret, "key one"))
        Assert.ThrowsAny(Of Exception)(Function() sc.Decrypting(secret, "key two"))
        Assert.ThrowsAny(Of Exception)(Function() sc.Decrypting("not encrypted text", "key one"))
    End Sub

End Class

Public Class RegistryDataFileTests

    <Fact>
    Public Sub WriteReadAndCheckWrite()
        ' A GUID in the name keeps separate runs from touching each other's data.
        Dim name As String = "ComLibTest" & Guid.NewGuid().ToString("N")
        ' CheckWrite comes before any write and must not throw for a name that has no file yet.
        GlobalFunction.AccessRegistryDataFile("CheckWrite", name, Nothing)
        GlobalFunction.AccessRegistryDataFile("Write", name, "stored value")
        Assert.Equal("stored value", GlobalFunction.AccessRegistryDataFile("Read", name, Nothing))
        ' Reading a name that was never written throws rather than giving back Nothing.
        Assert.ThrowsAny(Of Exception)(Function() GlobalFunction.AccessRegistryDataFile("Read", name & "Missing", Nothing))
        ' Removes the .DAT file that the write made under the common application data folder.
        IO.File.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Microsoft", "SysCtrl", name & ".DAT"))
    End Sub

End Class
