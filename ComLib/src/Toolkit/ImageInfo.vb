' Tracks one open image file: its path, its flags, its list view item, and a 1-based Collection of
' ImageData snapshots used as edit history. SetHistory appends a snapshot after a given position.
' It first discards every later entry, can copy histograms from the entry at that position, can
' replace the last entry when the same algorithm repeats, and trims the collection to a size cap
' while always keeping entry 1. GetHistory, HistoryCount and the IsAlready checks read the
' history, and DisposeAllImageData releases all of it.
Imports ComLib.Common.ConstantDefinition
Namespace Toolkit

    Public Class ImageInfo
        Private imageHistoryCollection As New Collection
        Private isModified As Boolean = False
        ''' <summary>
        ''' Starts as True, unlike the other flags.
        ''' </summary>
        Private isFileLocked As Boolean = True
        Private isMediaFile As Boolean = False
        Private filepath As String = Nothing
        Private listviewItem As MyListViewItem = Nothing

        Public Property FileLocked() As Boolean
            Get
                Return isFileLocked
            End Get
            Set(ByVal Value As Boolean)
                isFileLocked = Value
            End Set
        End Property

        Public Property FileModified() As Boolean
            Get
                Return isModified
            End Get
            Set(ByVal Value As Boolean)
                isModified = Value
            End Set
        End Property

        Public Property MediaFile() As Boolean
            Get
                Return isMediaFile
            End Get
            Set(ByVal Value As Boolean)
                isMediaFile = Value
            End Set
        End Property

        Public Property CurrentListViewItem() As MyListViewItem
            Get
                Return listviewItem
            End Get
            Set(ByVal Value As MyListViewItem)
                listviewItem = Value
            End Set
        End Property


        Public Sub DisposeAllImageData()
            Dim i As Integer
            ' Walking backward means each Remove leaves the remaining lower indices unchanged.
            For i = imageHistoryCollection.Count To 1 Step -1
                imageHistoryCollection.Item(i).DisposeData()
                imageHistoryCollection.Remove(i)
            Next
            listviewItem = Nothing
            ' The path is reset to an empty string, not Nothing. The modified and locked flags
            ' keep their values.
            filepath = ""
            isMediaFile = False
        End Sub

        Public Property ImageFilePath() As String
            Get
                Return filepath
            End Get
            Set(ByVal Value As String)
                filepath = Value
            End Set
        End Property

        ''' <summary>
        ''' Scans entries 1 to idx. idx must not exceed HistoryCount, because the Collection throws
        ''' on an index past its end.
        ''' </summary>
        Public Function IsAlreadyAutoFixed(ByVal idx As Integer) As Boolean
            If idx <= 0 Then Return False
            Dim i As Integer
            For i = 1 To idx
                If DirectCast(imageHistoryCollection.Item(i), ImageData).AlgorithmNameEnum = ImageAlgorithmNameEnum.AutoFix Then
                    Return True
                End If
            Next

            Return False
        End Function

        Public Function IsAlreadyRotated(ByVal idx As Integer) As Boolean
            If idx <= 0 Then Return False
            Dim i As Integer
            For i = 1 To idx
                If DirectCast(imageHistoryCollection.Item(i), ImageData).AlgorithmNameEnum = ImageAlgorithmNameEnum.Rotation Then
                    Return True
                End If
            Next

            Return False
        End Function

        ''' <summary>
        ''' Valid indices run from 1 to HistoryCount; anything else gives Nothing.
        ''' </summary>
        Public Function GetHistory(ByVal i As Integer) As ImageData
            If i <= 0 Or i > imageHistoryCollection.Count Then
                Return Nothing
            End If
            Return imageHistoryCollection.Item(i)
        End Function

        Public ReadOnly Property HistoryCount() As Integer
            Get
                Return imageHistoryCollection.Count
            End Get
        End Property

        ''' <summary>
        ''' Worked example: with 5 entries and idx 3, entries 4 and 5 are disposed. Each pass
        ''' removes index idx+1 because later entries shift down. useLastHistogram needs idx to
        ''' point at an existing entry.
        ''' </summary>
        Public Function SetHistory(ByRef c As ImageData, ByVal idx As Integer, ByVal useLastHistogram As Boolean)
            Dim totalItems As Integer = imageHistoryCollection.Count

            If idx + 1 <= totalItems Then
                ' Remove the forward version cached information
                Dim i As Integer
                For i = idx + 1 To totalItems
                    DirectCast(imageHistoryCollection.Item(idx + 1), ImageData).DisposeData()
                    imageHistoryCollection.Remove(idx + 1)
                Next
            End If

            If useLastHistogram Then
                c.RedHistogramData = DirectCast(GetHistory(idx).RedHistogramData.Clone, Integer())
                c.GreenHistogramData = DirectCast(GetHistory(idx).GreenHistogramData.Clone, Integer())
                c.BlueHistogramData = DirectCast(GetHistory(idx).BlueHistogramData.Clone, Integer())
                c.GrayHistogramData = DirectCast(GetHistory(idx).GrayHistogramData.Clone, Integer())
                c.RGBHistogramData = DirectCast(GetHistory(idx).RGBHistogramData.Clone, Integer())
            End If

            ' Replace the latest action with the same action again. Must be the latest item
            Dim needAdd2List As Boolean
            Dim previousHistoryItem As ImageData


            ' The replace case only applies when idx was the last entry before trimming. Example:
            ' history [normal, brightness], idx 2, and another brightness entry for which
            ' OverwriteSameAlgorithmHistory allows replacement: entry 2 is disposed and replaced,
            ' so the count stays 2.
            If idx >= 1 And idx <= totalItems Then
                previousHistoryItem = DirectCast(imageHistoryCollection.Item(idx), ImageData)
                If idx = totalItems And previousHistoryItem.AlgorithmNameEnum = c.AlgorithmNameEnum And ComLib.Common.ConstantDefinition.OverwriteSameAlgorithmHistory(c.AlgorithmNameEnum) Then
                    previousHistoryItem.DisposeData()
                    imageHistoryCollection.Remove(idx)
                    needAdd2List = False
                Else
                    needAdd2List = True
                End If
            Else
                needAdd2List = True
            End If

            imageHistoryCollection.Add(c)

            ' At most one entry is dropped per call: entry 2, so entry 1 is always kept.
            If imageHistoryCollection.Count > ComLib.Common.ConstantDefinition.maxStoreHistoryItems Then
                DirectCast(imageHistoryCollection.Item(2), ImageData).DisposeData()
                imageHistoryCollection.Remove(2)
            End If

            ' False means an existing entry was replaced rather than the history growing.
            Return needAdd2List
        End Function

    End Class


End Namespace
