' Builds the print dialog's page preview and drives printing through the same drawing routine.
' UpdatePreviewImage draws one page into the Graphics held in imG, using the page settings in
' storedPageSettings: either one photo fitted to the printable area, or a grid of thumbnails with
' optional file names. Control handlers write paper, orientation and margin choices into
' storedPageSettings and then redraw. canUpdateNow is switched off around bulk control changes so
' that only one redraw follows. For printing, myDoc_PrintPage points imG at the printer's graphics
' and sets printingNow, so the same code draws at paper scale, one page per event.
Imports System.Drawing.Printing
Imports System.Resources
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports ComLib

Partial Public Class PrintPhotoDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Same signature as ParentMsgBox_Action, which shows the given text in an information box
    ''' under the dialog's title.
    ''' </summary>
    Private Delegate Sub ParentMsgBox(ByVal value As String)

    'Changed from 0.1 to 0.2

    Public Enum printMode As Integer
        ''' <summary>
        ''' SetPrintingMode selects the thumbnail grid for Thumbnails and the fitted single photo
        ''' for any other value.
        ''' </summary>
        FitToPage = 1
        Thumbnails = 2
    End Enum

    ''' <summary>
    ''' Redraws the current page into imG and refreshes the page count. It returns at once until the
    ''' page settings and photo lists are set, and whenever canUpdateNow is False, which callers use
    ''' to batch control changes into one redraw. Sizes are worked out in preview pixels by scaling
    ''' the paper's hundredths of an inch to the preview width. When printingNow is set the scale is
    ''' 1, so the same steps draw on the printer's graphics.
    ''' </summary>
    Private Sub UpdatePreviewImage()
        If storedPageSettings Is Nothing Then
            Exit Sub
        End If

        If largeImageList Is Nothing Then
            Exit Sub
        End If

        If canUpdateNow = False Then
            Exit Sub
        End If


        Dim printableHeight, printableWidth, marginTop, marginLeft, marginRight, marginBottom As Integer
        ' The sheet comes from the paper size: Mono's Bounds leaves the margins out of it.
        Dim paperWidth As Integer = If(storedPageSettings.Landscape, storedPageSettings.PaperSize.Height, storedPageSettings.PaperSize.Width)
        Dim paperHeight As Integer = If(storedPageSettings.Landscape, storedPageSettings.PaperSize.Width, storedPageSettings.PaperSize.Height)
        Dim paperWidthOnPreview, paperHeightOnPreview As Integer
        Dim paperTopLeftX, paperTopLeftY As Integer
        Dim scaleToMapFullRealWidthOnPreview As Double

        ' The sheet is first sized to fill the preview's width, less previewGapInPixel on each
        ' side.
        paperWidthOnPreview = picPreview.Width - previewGapInPixel * 2

        ' A previous draw leaves the clip at the sheet rectangle, so it is widened to the whole
        ' bitmap first; that lets Clear wipe the old page and background. On paper nothing is
        ' cleared.
        imG.SetClip(New RectangleF(0, 0, imPreview.Width, imPreview.Height))
        If Not printingNow Then imG.Clear(picPreview.BackColor)


        ' A sheet wider in proportion than the preview bitmap fills the available width and takes
        ' its height from the scale. Otherwise its height is set to that same available width and
        ' its width shrinks in proportion. Example: a 400-pixel span, a portrait 850 by 1100
        ' sheet, and a bitmap no narrower in proportion than the sheet. The scale is 400/1100, so
        ' the sheet shows 309 by 400.
        If paperWidth / paperHeight > imPreview.Width / imPreview.Height Then
            scaleToMapFullRealWidthOnPreview = paperWidthOnPreview / paperWidth
            paperHeightOnPreview = paperHeight * scaleToMapFullRealWidthOnPreview
        Else
            scaleToMapFullRealWidthOnPreview = paperWidthOnPreview / paperHeight
            paperHeightOnPreview = paperWidthOnPreview
            paperWidthOnPreview = paperWidth * scaleToMapFullRealWidthOnPreview
        End If

        ' Centres the sheet in picPreview; integer division drops half pixels.
        paperTopLeftX = (picPreview.Width - paperWidthOnPreview) \ 2
        paperTopLeftY = (picPreview.Height - paperHeightOnPreview) \ 2

        ' On paper the page is drawn at its own size (hundredths of an inch) from the paper's
        ' corner, which lies the printer's hard margin before the graphics origin.
        If printingNow Then
            scaleToMapFullRealWidthOnPreview = 1
            paperWidthOnPreview = paperWidth
            paperHeightOnPreview = paperHeight
            paperTopLeftX = -storedPageSettings.HardMarginX
            paperTopLeftY = -storedPageSettings.HardMarginY
        End If

        ' Margins are held in hundredths of an inch and are scaled into output units like the
        ' sheet. The printable area is what remains inside them.
        marginLeft = storedPageSettings.Margins.Left * scaleToMapFullRealWidthOnPreview
        marginRight = storedPageSettings.Margins.Right * scaleToMapFullRealWidthOnPreview
        marginTop = storedPageSettings.Margins.Top * scaleToMapFullRealWidthOnPreview
        marginBottom = storedPageSettings.Margins.Bottom * scaleToMapFullRealWidthOnPreview

        printableWidth = paperWidthOnPreview - marginLeft - marginRight
        printableHeight = paperHeightOnPreview - marginTop - marginBottom

        ' The white sheet goes down first, so photos and names are drawn over it.
        imG.FillRectangle(Brushes.White, paperTopLeftX, paperTopLeftY, paperWidthOnPreview, paperHeightOnPreview)
        'Borders
        If Not printingNow Then imG.DrawRectangle(paperBorderPen, paperTopLeftX, paperTopLeftY, paperWidthOnPreview, paperHeightOnPreview)
        ' From here on drawing is clipped to the sheet. A photo or thumbnail grid that runs over
        ' the edge is cut at the paper's border instead of spilling onto the preview background.
        imG.SetClip(New RectangleF(paperTopLeftX, paperTopLeftY, paperWidthOnPreview, paperHeightOnPreview))

        ' Fit mode prints one photo per page: page N shows the photo at index N-1 of the parallel
        ' lists.
        If rabFit.Checked Then
            Dim im As Bitmap = CType(largeImageList(CInt(nudPage.Value - 1)), Bitmap)
            Dim orgSize As Size = CType(orgImageSizeList(CInt(nudPage.Value - 1)), Size)
            ' On paper the photo itself is drawn, not its small thumbnail.
            If printingNow Then im = New Bitmap(CStr(orgImageFilename(CInt(nudPage.Value - 1))))

            ' A photo is scaled to the largest size that keeps its aspect ratio and fits when its
            ' original size times the scale exceeds the printable area, or whenever stretching is
            ' on. Otherwise it is drawn at that size and only placed by alignment. cobAlign
            ' indices form a 3 by 3 grid read row by row: 0 to 2 top, 3 to 5 middle, 6 to 8
            ' bottom, each row running left, centre, right.
            If (orgSize.Width * scaleToMapFullRealWidthOnPreview > printableWidth) _
                Or (orgSize.Height * scaleToMapFullRealWidthOnPreview > printableHeight) _
                Or (chkStretch.CheckState = CheckState.Checked) Then
                ' The side with the larger ratio to the printable area decides. A 3000 by 2000
                ' photo in a 600 by 800 area gives 5 against 2.5, so the photo is drawn 600 wide
                ' and 2000/3000*600 = 400 high. Only vertical alignment then matters: a middle-row
                ' choice moves it down (800-400)\2 = 200.
                If orgSize.Width / printableWidth > orgSize.Height / printableHeight Then
                    Dim scaleHeight As Integer = 0
                    If (cobAlign.SelectedIndex = 3) Or (cobAlign.SelectedIndex = 4) Or (cobAlign.SelectedIndex = 5) Then
                        scaleHeight = (printableHeight - CInt(orgSize.Height / orgSize.Width * printableWidth)) \ 2
                    ElseIf (cobAlign.SelectedIndex = 6) Or (cobAlign.SelectedIndex = 7) Or (cobAlign.SelectedIndex = 8) Then
                        scaleHeight = (printableHeight - CInt(orgSize.Height / orgSize.Width * printableWidth))
                    End If

                    imG.DrawImage(im, paperTopLeftX + marginLeft, paperTopLeftY + marginTop + scaleHeight, printableWidth, CInt(orgSize.Height / orgSize.Width * printableWidth))
                Else
                    ' Here the height fills the printable area and the width follows the aspect
                    ' ratio. Only the horizontal part of the alignment applies: centre columns 1,
                    ' 4 and 7, and right columns 2, 5 and 8.
                    Dim scaleWidth As Integer = 0
                    If (cobAlign.SelectedIndex = 1) Or (cobAlign.SelectedIndex = 4) Or (cobAlign.SelectedIndex = 7) Then
                        scaleWidth = (printableWidth - CInt(orgSize.Width / orgSize.Height * printableHeight)) \ 2
                    ElseIf (cobAlign.SelectedIndex = 2) Or (cobAlign.SelectedIndex = 5) Or (cobAlign.SelectedIndex = 8) Then
                        scaleWidth = (printableWidth - CInt(orgSize.Width / orgSize.Height * printableHeight))
                    End If

                    imG.DrawImage(im, paperTopLeftX + marginLeft + scaleWidth, paperTopLeftY + marginTop, CInt(orgSize.Width / orgSize.Height * printableHeight), printableHeight)

                End If
            Else
                ' The unscaled photo is placed inside the printable area. Index 0 keeps it at the
                ' top left corner; the others shift it by half or all of the free space on each
                ' axis.
                Dim scaleWidth As Integer = 0
                Dim scaleHeight As Integer = 0
                If cobAlign.SelectedIndex = 0 Then
                ElseIf cobAlign.SelectedIndex = 1 Then
                    scaleWidth = (printableWidth - CInt(orgSize.Width * scaleToMapFullRealWidthOnPreview)) \ 2
                ElseIf cobAlign.SelectedIndex = 2 Then
                    scaleWidth = printableWidth - CInt(orgSize.Width * scaleToMapFullRealWidthOnPreview)
                ElseIf cobAlign.SelectedIndex = 3 Then
                    scaleHeight = (printableHeight - CInt(orgSize.Height * scaleToMapFullRealWidthOnPreview)) \ 2
                ElseIf cobAlign.SelectedIndex = 4 Then
                    scaleHeight = (printableHeight - CInt(orgSize.Height * scaleToMapFullRealWidthOnPreview)) \ 2
                    scaleWidth = (printableWidth - CInt(orgSize.Width * scaleToMapFullRealWidthOnPreview)) \ 2
                ElseIf cobAlign.SelectedIndex = 5 Then
                    scaleHeight = (printableHeight - CInt(orgSize.Height * scaleToMapFullRealWidthOnPreview)) \ 2
                    scaleWidth = (printableWidth - CInt(orgSize.Width * scaleToMapFullRealWidthOnPreview))
                ElseIf cobAlign.SelectedIndex = 6 Then
                    scaleHeight = printableHeight - CInt(orgSize.Height * scaleToMapFullRealWidthOnPreview)
                ElseIf cobAlign.SelectedIndex = 7 Then
                    scaleHeight = printableHeight - CInt(orgSize.Height * scaleToMapFullRealWidthOnPreview)
                    scaleWidth = (printableWidth - CInt(orgSize.Width * scaleToMapFullRealWidthOnPreview)) \ 2
                ElseIf cobAlign.SelectedIndex = 8 Then
                    scaleHeight = printableHeight - CInt(orgSize.Height * scaleToMapFullRealWidthOnPreview)
                    scaleWidth = (printableWidth - CInt(orgSize.Width * scaleToMapFullRealWidthOnPreview))
                End If

                imG.DrawImage(im, scaleWidth + paperTopLeftX + marginLeft, scaleHeight + paperTopLeftY + marginTop, CInt(orgSize.Width * scaleToMapFullRealWidthOnPreview), CInt(orgSize.Height * scaleToMapFullRealWidthOnPreview))
            End If

            ' Only the full photo loaded for printing is disposed. The preview draws the stored
            ' bitmap from largeImageList, which stays in use.
            If printingNow Then im.Dispose()
            ' With one photo a page, the page count equals the photo count.
            nudPage.Maximum = largeImageList.Count
        Else ' rabThumbnail.Checked
            Dim im As Bitmap
            Dim orgSize As Size
            ' Height, in hundredths of an inch, kept in each row for the file name under each
            ' thumbnail.
            Dim defaultHeight As Integer = 13
            ' The cell width starts at 50 hundredths of an inch and grows by thumbnailAddOnWidth
            ' per step of the size slider.
            Dim thumbnailWidth As Integer = 50 + trbThumbnailSize.Value * thumbnailAddOnWidth
            ' The height is three quarters of the width. Storing into an Integer rounds to nearest
            ' with ties to even, so subtracting 0.5 pulls the result down: a width of 100 gives
            ' 74.5, stored as 74.
            Dim thumbnailHeight As Integer = thumbnailWidth * 3 / 4 - 0.5
            ' The gap between cells is spacingRatio of the cell width, scaled into output units.
            Dim thumbnailGap As Integer = thumbnailWidth * scaleToMapFullRealWidthOnPreview * spacingRatio - 0.5
            Dim totalCol, totalRow As Integer

            ' The grid is counted in paper units, so it comes out the same in the preview and on
            ' paper. n cells with n-1 gaps fit when n*w + (n-1)*g is within the usable width, that
            ' is when n ≤ (usable + g)/(w + g); the 0.5 absorbs rounding. For 650 usable, a
            ' 100-wide cell and a 10 gap, (650+10+0.5)/110 gives 6 columns. When names are
            ' printed, each row also gets defaultHeight.
            If chkPrintFilename.CheckState = CheckState.Checked Then
                totalCol = Math.Floor((paperWidth - storedPageSettings.Margins.Left - storedPageSettings.Margins.Right + thumbnailWidth * spacingRatio + 0.5) / (thumbnailWidth + thumbnailWidth * spacingRatio))
                totalRow = Math.Floor((paperHeight - storedPageSettings.Margins.Top - storedPageSettings.Margins.Bottom + thumbnailWidth * spacingRatio + 0.5) / (defaultHeight + thumbnailHeight + thumbnailWidth * spacingRatio))
            Else
                totalCol = Math.Floor((paperWidth - storedPageSettings.Margins.Left - storedPageSettings.Margins.Right + thumbnailWidth * spacingRatio + 0.5) / (thumbnailWidth + thumbnailWidth * spacingRatio))
                totalRow = Math.Floor((paperHeight - storedPageSettings.Margins.Top - storedPageSettings.Margins.Bottom + thumbnailWidth * spacingRatio + 0.5) / (thumbnailHeight + thumbnailWidth * spacingRatio))
            End If

            ' The grid keeps at least one column and one row, even when a single cell is larger
            ' than the printable area; the clip then cuts it at the paper edge.
            If totalCol <= 0 Then
                totalCol = 1
            End If
            If totalRow <= 0 Then
                totalRow = 1
            End If

            ' Kept for myDoc_PrintPage, which needs the number of photos per page before it draws.
            currentColNum = totalCol
            currentRowNum = totalRow

            ' For 25 photos in a 6 by 4 grid, 24 fit on a page and Ceiling gives 2 pages.
            nudPage.Maximum = Math.Ceiling(largeImageList.Count / (totalCol * totalRow))

            'Writing: frameGap + thumbnailGap / 2 + thumbnails + thumbnail / 2 + lowerframeGap + frameTop + filename + frameBottom

            Dim frameGap As Integer = (printableWidth + thumbnailGap - totalCol * (thumbnailWidth * scaleToMapFullRealWidthOnPreview + thumbnailGap)) / 2
            ' frameGap centres the grid horizontally. It is half the width left after the cells
            ' and the gaps between them, and is held at 0 when the grid is wider than the
            ' printable area.
            If frameGap < 0 Then frameGap = 0
            ' Rows start at the top margin.
            Dim currentX As Integer = paperTopLeftX + marginLeft + frameGap
            Dim currentY As Integer = paperTopLeftY + marginTop
            Dim currentColIndex As Integer = 0
            Dim currentRowIndex As Integer = 0
            Dim currentImageIndex As Integer = 0

            ' Runs from the first photo of the shown page until the page is full or the photos run
            ' out.
            For i As Integer = (nudPage.Value - 1) * totalCol * totalRow To largeImageList.Count - 1
                im = CType(largeImageList(i), Bitmap)
                orgSize = CType(orgImageSizeList(i), Size)
                ' Each cell is drawn into its own transparent bitmap sized in output units, so the
                ' parts the photo leaves uncovered show the white sheet beneath.
                Dim thumbnailImage As New Bitmap(thumbnailWidth * scaleToMapFullRealWidthOnPreview - 0.5, thumbnailHeight * scaleToMapFullRealWidthOnPreview - 0.5, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                Dim g As Graphics = Graphics.FromImage(thumbnailImage)
                Dim zoomScaleNewImage As Integer
                'Using DrawImageAbort instead of DrawImage to speed up the process? Both are slow!
                g.InterpolationMode = Drawing2D.InterpolationMode.Bilinear
                ' Letterboxes the photo in the cell, keeping its aspect ratio. A wider photo fills
                ' the width and is centred vertically; otherwise it fills the height and is
                ' centred horizontally. A 400 by 300 image in a 100 by 74 cell gives 1.33 against
                ' 1.35, so it is 74 high and 74*400/300 = 98.67, stored as 99, wide, starting at
                ' (100-99)\2 = 0.
                If im.Width / im.Height > thumbnailImage.Width / thumbnailImage.Height Then
                    zoomScaleNewImage = thumbnailImage.Width * im.Height / im.Width
                    g.DrawImage(im, 0, (thumbnailImage.Height - zoomScaleNewImage) \ 2, thumbnailImage.Width, zoomScaleNewImage)
                Else
                    zoomScaleNewImage = thumbnailImage.Height * im.Width / im.Height
                    g.DrawImage(im, (thumbnailImage.Width - zoomScaleNewImage) \ 2, 0, zoomScaleNewImage, thumbnailImage.Height)
                End If
                g.Dispose()
                imG.DrawImage(thumbnailImage, currentX, currentY, thumbnailImage.Width, thumbnailImage.Height)

                ' Names go one unit below the cell.
                If chkPrintFilename.CheckState = CheckState.Checked Then
                    'Need try catch, just in case sizeF = 0
                    'there is a tiny chance to have divided by zero exception
                    Try
                        Dim sizeF As SizeF = imG.MeasureString(IO.Path.GetFileName(orgImageFilename.Item(i)), printFont)
                        ' On paper the name is written as text under the cell, centred, or from
                        ' the cell's left edge when longer, as in the preview. It is placed in
                        ' points (0.72 to a hundredth of an inch): Mono's printer graphics put
                        ' text in the wrong place in hundredths of an inch.
                        If printingNow Then
                            Dim state As GraphicsState = imG.Save()
                            imG.PageUnit = GraphicsUnit.Point
                            sizeF = imG.MeasureString(IO.Path.GetFileName(orgImageFilename.Item(i)), printFont)
                            ' A copy of sf keeps its no-wrap and ellipsis settings without
                            ' changing the shared format.
                            Dim nameFormat As New StringFormat(sf)
                            If sizeF.Width < thumbnailImage.Width * 0.72F Then nameFormat.Alignment = StringAlignment.Center
                            ' Cell position and width are converted from hundredths of an inch to
                            ' points by 0.72. The height is the measured text height, already in
                            ' points.
                            imG.DrawString(IO.Path.GetFileName(orgImageFilename.Item(i)), printFont, Brushes.Black, New RectangleF(currentX * 0.72F, (currentY + thumbnailImage.Height + 1) * 0.72F, thumbnailImage.Width * 0.72F, sizeF.Height), nameFormat)
                            imG.Restore(state)
                            ' Leaves the Try here, skipping the preview's bitmap route below.
                            Exit Try
                        End If
                        ' In the preview the name is written at the font's own size into a bitmap
                        ' 100 pixels wide. That bitmap is then shrunk or stretched to the cell
                        ' width, so the label scales with the thumbnails. A name narrower than 100
                        ' is centred in it; a longer one is cut by sf with an ellipsis.
                        Dim bm As New Bitmap(100, sizeF.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                        Dim g2 As Graphics = Graphics.FromImage(bm)
                        g2.Clear(Color.White)
                        If sizeF.Width < bm.Width Then
                            g2.DrawString(IO.Path.GetFileName(orgImageFilename.Item(i)), printFont, Brushes.Black, (bm.Width - sizeF.Width) \ 2, 0, sf)
                        Else
                            g2.DrawString(IO.Path.GetFileName(orgImageFilename.Item(i)), printFont, Brushes.Black, New RectangleF(0, 0, bm.Width, sizeF.Height), sf)
                        End If
                        g2.Dispose()
                        ' The label's height keeps the bitmap's proportion. For a 60-pixel cell
                        ' and a 13-high text strip, (60-3)*13/100 = 7.41, so it is drawn 7 high,
                        ' starting 2 pixels in from the cell's left edge.
                        imG.DrawImage(bm, currentX + 2, currentY + thumbnailImage.Height + 1, thumbnailImage.Width - 3, CInt(CDbl((thumbnailImage.Width - 3) * sizeF.Height) / bm.Width))
                        bm.Dispose()
                    Catch
                    End Try
                End If

                currentImageIndex += 1
                ' Stops once the page holds totalCol*totalRow photos; the cell bitmap is released
                ' on both paths.
                If currentImageIndex = totalCol * totalRow Then
                    thumbnailImage.Dispose()
                    Exit For
                Else
                    currentColIndex = currentColIndex + 1
                    ' Each step moves one cell width plus one gap. When the number of photos drawn
                    ' is a multiple of totalCol, the next photo starts a new row at the left edge.
                    currentX = paperTopLeftX + marginLeft + frameGap + currentColIndex * (thumbnailWidth * scaleToMapFullRealWidthOnPreview * spacingRatio + thumbnailImage.Width)
                    If (currentImageIndex Mod totalCol) = 0 Then
                        currentColIndex = 0
                        currentRowIndex = currentRowIndex + 1

                        currentX = paperTopLeftX + marginLeft + frameGap
                        'Writing: frameGap + thumbnailGap / 2 + thumbnails + thumbnail / 2 + lowerframeGap + frameTop + filename + frameBottom
                        If chkPrintFilename.CheckState = CheckState.Checked Then
                            ' A row is one cell high plus one gap, plus the name strip's height
                            ' scaled into output units when names are printed.
                            currentY = paperTopLeftY + marginTop + currentRowIndex * (thumbnailImage.Height + thumbnailWidth * scaleToMapFullRealWidthOnPreview * spacingRatio + defaultHeight * scaleToMapFullRealWidthOnPreview)
                        Else
                            currentY = paperTopLeftY + marginTop + currentRowIndex * (thumbnailImage.Height + thumbnailWidth * scaleToMapFullRealWidthOnPreview * spacingRatio)
                        End If
                    End If

                    thumbnailImage.Dispose()
                End If
            Next
        End If

        ' The page label is the resource text followed by the total page count.
        lblTotalPage.Text = Multilingual.GetResourcesString("ML_PrintPhoto_Of_Text") & " " & nudPage.Maximum.ToString

        Dim p2 As New Pen(Color.Red, 1)
        p2.DashStyle = Drawing2D.DashStyle.Dash
        ' The dashed printable area is a preview aid only and is not drawn when printing.
        If Not printingNow Then imG.DrawRectangle(p2, paperTopLeftX + marginLeft, paperTopLeftY + marginTop, printableWidth - 1, printableHeight - 1)
        p2.Dispose()

        ' The bitmap behind picPreview is changed in place, so picPreview is told to repaint.
        picPreview.Invalidate()

    End Sub

    ''' <summary>
    ''' Sets the orientation and paper controls from storedPageSettings. canUpdateNow stays False
    ''' while the controls change, so their handlers don't redraw part way. The margins are then
    ''' reset and one redraw follows.
    ''' </summary>
    Private Sub UpdateUI()

        canUpdateNow = False

        If storedPageSettings.Landscape = True Then
            cobLandscape.Checked = True
        Else
            cobPortrait.Checked = True
        End If

        Dim bFound As Boolean = False
        Dim paper As PaperSize, source As PaperSource

        For Each paper In comboPaperSize.Items
            If paper.PaperName.Equals(storedPageSettings.PaperSize.PaperName) Then
                ' If selecting the stored paper throws, the dialog is set up again from the
                ' default printer and the user is told another printer was selected. Nothing else
                ' here runs.
                Try
                    comboPaperSize.SelectedItem = paper
                    bFound = True
                    Exit For
                Catch ex As Exception
                    MyInit()
                    ComLib.Common.GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_SelectedAnotherPrinter"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
                    Exit Sub
                End Try
            End If
        Next

        ' When the stored paper or source is not listed, the first entry is taken.
        If Not bFound AndAlso comboPaperSize.Items.Count > 0 Then
            comboPaperSize.SelectedIndex = 0
        End If

        bFound = False
        For Each source In comboPaperSource.Items
            If source.SourceName.Equals(storedPageSettings.PaperSource.SourceName) Then
                comboPaperSource.SelectedItem = source
                bFound = True
                Exit For
            End If
        Next

        If Not bFound AndAlso comboPaperSource.Items.Count > 0 Then
            comboPaperSource.SelectedIndex = 0
        End If

        canUpdateNow = True

        ResetControlsWhenAnotherPaperSelected()

    End Sub

    ''' <summary>
    ''' Shows value in an information box under the dialog's title.
    ''' </summary>
    Private Sub ParentMsgBox_Action(ByVal value As String)
        ComLib.Common.GlobalFunction.InformationMessage(Me, value, Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
    End Sub

    ''' <summary>
    ''' Each paper or orientation change puts all four margins back to 10 in the controls' units.
    ''' Redraws set off by these value changes return early while canUpdateNow is False; one redraw
    ''' follows.
    ''' </summary>
    Private Sub ResetControlsWhenAnotherPaperSelected()
        canUpdateNow = False
        nudTop.Value = 10
        nudLeft.Value = 10
        nudBottom.Value = 10
        nudRight.Value = 10
        canUpdateNow = True
        UpdatePreviewImage()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinterSetting.Click
        PrinterSetting()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Printing needs a paper size and a paper source selected; otherwise an error box names
        ' the missing one.
        If comboPaperSize.SelectedIndex < 0 Then
            ComLib.Common.GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_SelectPaperSize"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
        ElseIf comboPaperSource.SelectedIndex < 0 Then
            ComLib.Common.GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_SelectPaperSource"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
        Else
            Print()
        End If
    End Sub

    Private Sub comboPaperSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPaperSize.SelectedIndexChanged
        If comboPaperSize.SelectedIndex <> -1 Then
            ' Writes the chosen paper into the page settings used by both printing and the
            ' preview.
            storedPageSettings.PaperSize = CType(comboPaperSize.Items(comboPaperSize.SelectedIndex), PaperSize)
        End If
        ResetControlsWhenAnotherPaperSelected()
    End Sub

    Private Sub comboPaperSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPaperSource.SelectedIndexChanged
        If comboPaperSource.SelectedIndex <> -1 Then
            storedPageSettings.PaperSource = CType(comboPaperSource.Items(comboPaperSource.SelectedIndex), PaperSource)
        End If
        ResetControlsWhenAnotherPaperSelected()
    End Sub

    ''' <summary>
    ''' Both states write the orientation, so this handler covers portrait being turned off as well
    ''' as on. It also resets the margins for the new sheet shape.
    ''' </summary>
    Private Sub cobPortrait_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobPortrait.CheckedChanged
        If cobPortrait.Checked = True Then
            storedPageSettings.Landscape = False
        Else
            storedPageSettings.Landscape = True
        End If
        ResetControlsWhenAnotherPaperSelected()
    End Sub

    ''' <summary>
    ''' Writes the orientation only; unlike cobPortrait_CheckedChanged, it neither resets the
    ''' margins nor redraws.
    ''' </summary>
    Private Sub cobLandscape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobLandscape.CheckedChanged
        If cobLandscape.Checked = True Then
            storedPageSettings.Landscape = True
        Else
            storedPageSettings.Landscape = False
        End If
    End Sub

    ''' <summary>
    ''' Not bound to an event: nudTop_TextChanged calls it after checking that the text is a number.
    ''' The value is converted to the page settings' units with mmToInchConstant. If top plus bottom
    ''' margin plus contentLowerBoundSize would exceed the page height, the control is set back to
    ''' the largest value leaving 50 units between the margins, never below 0. A warning is shown
    ''' and the stored margin stays as it was.
    ''' </summary>
    Private Sub nudTop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim newTop As Integer = CInt(CSng(nudTop.Value) * mmToInchConstant)
        If (newTop + storedPageSettings.Margins.Bottom + contentLowerBoundSize) > storedPageSettings.Bounds.Height Then
            nudTop.Value = Math.Max(0, CInt((storedPageSettings.Bounds.Height - storedPageSettings.Margins.Bottom - 50) / mmToInchConstant))
            ComLib.Common.GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_MarginSizeLarge"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
        Else
            storedPageSettings.Margins.Top = newTop
            UpdatePreviewImage()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as nudTop_ValueChanged, applied across the page width, with the right margin as
    ''' partner.
    ''' </summary>
    Private Sub nudLeft_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim newLeft As Integer = CInt(CSng(nudLeft.Value) * mmToInchConstant)
        If (newLeft + storedPageSettings.Margins.Right + contentLowerBoundSize) > storedPageSettings.Bounds.Width Then
            nudLeft.Value = Math.Max(0, CInt((storedPageSettings.Bounds.Width - storedPageSettings.Margins.Right - 50) / mmToInchConstant))
            ComLib.Common.GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_MarginSizeLarge"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
        Else
            storedPageSettings.Margins.Left = newLeft
            UpdatePreviewImage()
        End If
    End Sub

    ''' <summary>
    ''' Same rule across the width, with the left margin as partner.
    ''' </summary>
    Private Sub nudRight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim newRight As Integer = CInt(CSng(nudRight.Value) * mmToInchConstant)
        If (newRight + storedPageSettings.Margins.Left + contentLowerBoundSize) > storedPageSettings.Bounds.Width Then
            nudRight.Value = Math.Max(0, CInt((storedPageSettings.Bounds.Width - storedPageSettings.Margins.Left - 50) / mmToInchConstant))
            ComLib.Common.GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_MarginSizeLarge"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
        Else
            storedPageSettings.Margins.Right = newRight
            UpdatePreviewImage()
        End If
    End Sub

    ''' <summary>
    ''' Same rule down the height, with the top margin as partner.
    ''' </summary>
    Private Sub nudBottom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim newBottom As Integer = CInt(CSng(nudBottom.Value) * mmToInchConstant)
        If (newBottom + storedPageSettings.Margins.Top + contentLowerBoundSize) > storedPageSettings.Bounds.Height Then
            nudBottom.Value = Math.Max(0, CInt((storedPageSettings.Bounds.Height - storedPageSettings.Margins.Top - 50) / mmToInchConstant))
            ComLib.Common.GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_MarginSizeLarge"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
        Else
            storedPageSettings.Margins.Bottom = newBottom
            UpdatePreviewImage()
        End If
    End Sub

    ''' <summary>
    ''' Each page change redraws. myDoc_PrintPage makes its page changes with canUpdateNow False, so
    ''' those do not redraw the preview.
    ''' </summary>
    Private Sub nudPage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPage.ValueChanged
        UpdatePreviewImage()
    End Sub

    Private Sub chkStretch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStretch.CheckedChanged
        UpdatePreviewImage()
    End Sub

    ''' <summary>
    ''' The thumbnail group is enabled only in thumbnail mode; the redraw follows either state of
    ''' this option.
    ''' </summary>
    Private Sub rabThumbnail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabThumbnail.CheckedChanged
        If rabThumbnail.Checked Then
            grbThumbnail.Enabled = True
        Else
            grbThumbnail.Enabled = False
        End If

        UpdatePreviewImage()
    End Sub

    ''' <summary>
    ''' Enables or disables the fit group only; this handler does not redraw.
    ''' </summary>
    Private Sub rabFit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabFit.CheckedChanged
        If rabFit.Checked Then
            grbFit.Enabled = True
        Else
            grbFit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Bound to ValueChanged despite its name; it relabels the slider and redraws with the new cell
    ''' size.
    ''' </summary>
    Private Sub trbThumbnailSize_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbThumbnailSize.ValueChanged
        lblThumbnailSize.Text = Multilingual.GetResourcesString("ML_PrintPhoto_ThubmnailSize") & " " & trbThumbnailSize.Value

        UpdatePreviewImage()
    End Sub

    Private Sub cobAlign_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobAlign.SelectedIndexChanged
        UpdatePreviewImage()
    End Sub

    ''' <summary>
    ''' CInt throws on text that is not a number; the user then gets an error and the control goes
    ''' back to 10. Numeric text goes on to the range check in nudLeft_ValueChanged.
    ''' </summary>
    Private Sub nudLeft_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudLeft.TextChanged
        Try
            Dim i As Integer = CInt(nudLeft.Text)
            nudLeft_ValueChanged(Nothing, Nothing)
        Catch
            ComLib.Common.GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_InvalidMarginSize"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
            nudLeft.Value = 10
        End Try
    End Sub

    Private Sub nudTop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTop.TextChanged
        Try
            Dim i As Integer = CInt(nudTop.Text)
            nudTop_ValueChanged(Nothing, Nothing)
        Catch
            ComLib.Common.GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_InvalidMarginSize"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
            nudTop.Value = 10
        End Try
    End Sub

    Private Sub nudBottom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudBottom.TextChanged
        Try
            Dim i As Integer = CInt(nudBottom.Text)
            nudBottom_ValueChanged(Nothing, Nothing)
        Catch
            ComLib.Common.GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_InvalidMarginSize"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
            nudBottom.Value = 10
        End Try
    End Sub

    Private Sub nudRight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudRight.TextChanged
        Try
            Dim i As Integer = CInt(nudRight.Text)
            nudRight_ValueChanged(Nothing, Nothing)
        Catch
            ComLib.Common.GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_PrintPhoto_InvalidMarginSize"), Multilingual.GetResourcesString("ML_PrintPhoto_Title"))
            nudRight.Value = 10
        End Try
    End Sub

    Private Sub chkPrintFilename_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintFilename.CheckedChanged
        UpdatePreviewImage()
    End Sub

    ''' <summary>
    ''' If no printer was found before, the full setup is tried again through MyInit, so a printer
    ''' added later is picked up. Once set up, it only counts the installed printers.
    ''' </summary>
    Public Function CheckIfThereIsAnyPrinter() As Boolean

        If areThereAnyPrinter = False Then
            If MyInit() = False Then
                Return False
            Else
                Return True
            End If
        Else
            If PrinterSettings.InstalledPrinters.Count <= 0 Then
                Return False
            Else
                Return True
            End If
        End If

    End Function

    ''' <summary>
    ''' Creates the print document and the dialogs on the default printer and lists its papers.
    ''' Returns False when no printer is installed; then nothing else is made.
    ''' </summary>
    Private Function MyInit() As Boolean
        ' areThereAnyPrinter records the result for CheckIfThereIsAnyPrinter.
        areThereAnyPrinter = PrinterSettings.InstalledPrinters.Count > 0
        If Not areThereAnyPrinter Then
            Return False
        End If

        ' The three dialogs share myDoc, so a printer chosen in dlgPrinter lands in
        ' myDoc.PrinterSettings, which PrinterSetting copies.
        myDoc = New PrintDocument()
        AddHandler myDoc.PrintPage, AddressOf myDoc_PrintPage
        dlgPrintPreview = New PrintPreviewDialog()
        dlgPrintPreview.Document = myDoc
        dlgPrinter = New PrintDialog()
        dlgPrinter.Document = myDoc
        psDlg = New PageSetupDialog()
        psDlg.Document = myDoc
        ' The stored settings are the document's default page settings object; Print assigns them
        ' back before printing.
        storedPageSettings = myDoc.DefaultPageSettings

        ' Long file names under thumbnails stay on one line and end in an ellipsis.
        sf.FormatFlags = StringFormatFlags.NoWrap
        sf.Trimming = StringTrimming.EllipsisCharacter

        ' The preview bitmap and its Graphics are made once and reused when MyInit runs again.
        If imPreview Is Nothing Then
            imPreview = New Bitmap(imPaperW, imPaperH)
            imG = Graphics.FromImage(imPreview)
            picPreview.Image = imPreview
        End If

        ' Papers are listed before UpdateUI, which selects the stored paper and source among them.
        ListPapers()
        UpdateUI()
        Return True
    End Function

    ''' <summary>
    ''' Fills the paper size and source lists from the printer of storedPageSettings.
    ''' </summary>
    Private Sub ListPapers()
        ' Clearing and filling the lists can fire the selection handlers; canUpdateNow keeps their
        ' redraws from running on half-filled lists.
        canUpdateNow = False
        comboPaperSize.Items.Clear()
        For Each paper As PaperSize In storedPageSettings.PrinterSettings.PaperSizes
            comboPaperSize.Items.Add(paper)
        Next
        comboPaperSource.Items.Clear()
        For Each source As PaperSource In storedPageSettings.PrinterSettings.PaperSources
            comboPaperSource.Items.Add(source)
        Next
        ' A printer that lists no source (a CUPS printer without trays, under Mono) still feeds
        ' from the page settings' own source.
        If comboPaperSource.Items.Count = 0 Then
            comboPaperSource.Items.Add(storedPageSettings.PaperSource)
        End If
        canUpdateNow = True
    End Sub

    ''' <summary>
    ''' The photos to print: file names, their printing thumbnails and original sizes, as
    ''' parallel lists. The preview starts at page 1.
    ''' </summary>
    Public Sub SetImageFilenames(ByVal imageFilenameList As ArrayList, ByVal thumbnailList As ArrayList, ByVal imageOriginalSizeList As ArrayList)
        ' The three lists are kept as given and indexed together, so entry i of each must describe
        ' the same photo.
        orgImageFilename = imageFilenameList
        largeImageList = thumbnailList
        orgImageSizeList = imageOriginalSizeList
        ' The page goes back to 1 without a redraw, then one redraw shows the new photos.
        canUpdateNow = False
        nudPage.Value = 1
        canUpdateNow = True
        UpdatePreviewImage()
    End Sub

    Public Sub SetPrintingMode(ByVal mode As printMode)
        If mode = printMode.Thumbnails Then
            rabThumbnail.Checked = True
        Else
            rabFit.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Lets the user choose another printer or change its settings, then lists that printer's
    ''' papers.
    ''' </summary>
    Private Sub PrinterSetting()
        ' On OK, the chosen printer is copied into the stored settings. The paper lists and
        ' controls are then rebuilt for it, which also resets the margins.
        If dlgPrinter.ShowDialog(Me) = DialogResult.OK Then
            storedPageSettings.PrinterSettings = myDoc.PrinterSettings
            ListPapers()
            UpdateUI()
        End If
    End Sub

    ''' <summary>
    ''' Prints every page the preview shows, from the first, then shows again the page that was
    ''' on screen.
    ''' </summary>
    Private Sub Print()
        ' Printing moves nudPage through the pages, so the page on screen is put back afterwards.
        Dim shownPage As Decimal = nudPage.Value
        myDoc.DefaultPageSettings = storedPageSettings
        ' Printing starts at the first photo; myDoc.Print raises myDoc_PrintPage once per page
        ' until it reports no more pages.
        currentPrintFilenamePointer = 0
        myDoc.Print()
        nudPage.Value = shownPage
    End Sub

    ''' <summary>
    ''' Draws one page with the preview's drawing, on the printer's graphics at the paper's size.
    ''' currentPrintFilenamePointer is the first photo of the page: one photo a page when fitted,
    ''' a grid of currentColNum by currentRowNum thumbnails otherwise.
    ''' </summary>
    Private Sub myDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' In thumbnail mode the grid size comes from the last draw. Because the grid is counted in
        ' paper units, the print-time draw gives the same size.
        Dim photosPerPage As Integer = 1
        If rabThumbnail.Checked Then
            photosPerPage = currentColNum * currentRowNum
        End If

        canUpdateNow = False
        ' Turns the photo pointer into the page number that UpdatePreviewImage draws; with 24
        ' photos a page, pointer 24 gives page 2. canUpdateNow keeps nudPage's handler from
        ' redrawing the preview meanwhile.
        nudPage.Value = currentPrintFilenamePointer \ photosPerPage + 1
        canUpdateNow = True

        ' imG is borrowed for the page and restored in Finally, so a failed draw still leaves the
        ' preview drawing into its own bitmap.
        Dim previewGraphics As Graphics = imG
        imG = e.Graphics
        printingNow = True
        Try
            UpdatePreviewImage()
        Finally
            printingNow = False
            imG = previewGraphics
        End Try

        ' For 25 photos at 24 a page, the pointer goes 0, 24, 48, so two pages print.
        currentPrintFilenamePointer += photosPerPage
        e.HasMorePages = currentPrintFilenamePointer < largeImageList.Count
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


End Class
