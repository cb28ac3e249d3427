Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Checks that the dialogs open with usable, captioned controls and that every resource key the
''' sources pass to GetResourcesString resolves to a non-empty string.
''' </summary>
Public Class ResourceTests

    ' Every control of a shown window (each tab page in turn) is visible, enabled, inside its
    ' parent and, where it carries a caption, has one.
    Private Sub AssertShown(ByVal parent As Control)
        For Each c As Control In parent.Controls
            ' A tab control's children are its pages, so each page is selected before it is
            ' checked; otherwise its controls may not be laid out or visible. DoEvents lets the
            ' switch take effect first.
            If TypeOf parent Is TabControl Then CType(parent, TabControl).SelectedTab = CType(c, TabPage)
            Application.DoEvents()
            Assert.True(c.Visible And c.Enabled And c.Width >= 10 And c.Height >= 10, c.Name)
            ' Bounds are in the parent's client coordinates, so a control reaching past the client
            ' width or height fails under its own name.
            Assert.True(parent.ClientRectangle.Contains(c.Bounds), c.Name)
            ' Only labels, tab pages and button kinds (ButtonBase, so check boxes and radio
            ' buttons too) must have a caption.
            If TypeOf c Is Label Or TypeOf c Is ButtonBase Or TypeOf c Is TabPage Then Assert.NotEqual("", c.Text)
            If TypeOf c Is TabControl Then Assert.True(CType(c, TabControl).GetTabRect(0).Height >= 10, "tab headers")
            ' Recursion goes only into tab controls and tab pages; children of other containers
            ' are not checked.
            If TypeOf c Is TabControl Or TypeOf c Is TabPage Then AssertShown(c)
        Next
    End Sub

    <Fact>
    Public Sub DialogsOpenWithTheirControlsAndTexts()
        Using settings As New PhotoRite.CustomSettings()
            settings.Show()
            Assert.Equal("Settings", settings.Text)
            AssertShown(settings)
            settings.ImageZoomInMethod = 3
            settings.ImageReSizeAlgorithm = 3
            settings.SlideShowTime = 2.5
            ' Setting the slide show time must move the track bar, so the setter keeps the two in
            ' step.
            Assert.Equal(5, settings.trbSlideShow.Value)
        End Using

        Using progress As New IxreDex.ProgressDialog()
            progress.SetCallBack(Sub() progress.SetMessage("Uploading photo.jpg"), Sub() Return)
            progress.Show()
            AssertShown(progress)
            ' Finishing with True is expected to turn Cancel into Close, and clicking it to hide
            ' the dialog.
            progress.Finish("Done", True)
            Assert.Equal("Close", progress.btnCancel.Text)
            progress.btnCancel.PerformClick()
            Assert.False(progress.Visible)
        End Using

        Using full As New PhotoRite.FullScreenDisplayDlg()
            full.Show()
            Assert.Equal(DockStyle.Fill, full.pipImagePanel.Dock)
            For Each item As MenuItem In full.ContextMenu1.MenuItems
                Assert.True(item.Visible And item.Enabled And item.Text <> "", item.Index.ToString())
            Next
            ' The hidden button behind the picture is the window's Cancel button: Escape closes.
            full.btnHidden.PerformClick()
            Assert.False(full.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EveryStringTheCodeReadsHasAValue()
        Dim root As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test output folder until one holds a PhotoRite folder; if the root is
        ' passed without finding it, Parent becomes Nothing and the loop throws.
        While Not Directory.Exists(Path.Combine(root.FullName, "PhotoRite"))
            root = root.Parent
        End While
        ' Only literal keys in double quotes are captured, e.g. GetResourcesString("ML_Foo") gives
        ' ML_Foo; calls with a variable are not checked.
        Dim pattern As New Regex("GetResourcesString\(""([^""]+)""\)")
        Dim missing As New List(Of String)
        For Each project As String In {"ComLib", "PhotoRite"}
            For Each file As String In Directory.GetFiles(Path.Combine(root.FullName, project, "src"), "*.vb", SearchOption.AllDirectories)
                For Each m As Match In pattern.Matches(IO.File.ReadAllText(file))
                    Dim key As String = m.Groups(1).Value
                    ' Each project's keys are looked up in that project's own table.
                    Dim value As String = If(project = "ComLib", ComLib.Common.ConstantDefinition.GetResourcesString(key), PhotoRite.Multilingual.GetResourcesString(key))
                    If String.IsNullOrEmpty(value) Then missing.Add(project & ": " & key)
                Next
            Next
        Next
        ' All missing keys are gathered first, so one failure names every one of them.
        Assert.Empty(missing)
        ' The save filter's entries come in the order the save dialog's FilterIndex relies on.
        Assert.Matches("^JPEG[^|]*\|[^|]*jpg[^|]*\|Bitmap[^|]*\|[^|]*bmp\|TIFF[^|]*\|[^|]*tif", PhotoRite.Multilingual.GetResourcesString("ML_SaveFileFilter"))
    End Sub

End Class
