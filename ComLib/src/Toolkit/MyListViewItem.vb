Imports ComLib.Common.ConstantDefinition

Namespace Toolkit

    ''' <summary>
    ''' File list row that carries per-file state. New items start locked, unmodified, of type
    ''' Not_Yet_Determine and format JPEG.
    ''' </summary>
    Public Class MyListViewItem
        Inherits ListViewItem
        ''' <summary>
        ''' Values are set explicitly and 3 is not used, so numbers that are stored or compared stay
        ''' fixed.
        ''' </summary>
        Public Enum FileTypeEnum
            Photo = 1
            CorruptedPhoto = 2
            MediaFile = 4
            Not_Yet_Determine = 5
            Unknown = 6
            PrintingImageFile = 7
            Directory = 8
        End Enum

        ''' <summary>
        ''' Stays False until a caller sets ThumbnailAvailable, since nothing in this class makes a
        ''' thumbnail.
        ''' </summary>
        Private thumbAvailable As Boolean = False
        Private isModified As Boolean = False
        ''' <summary>
        ''' Only the FileLocked setter changes this flag, so the class never unlocks a file by
        ''' itself.
        ''' </summary>
        Private isFileLocked As Boolean = True
        ''' <summary>
        ''' Nothing until ImageFilePath is set, so readers of that property must allow for Nothing.
        ''' </summary>
        Private filepath As String = Nothing
        ''' <summary>
        ''' Stays Not_Yet_Determine until WhatFileType is assigned, because the class does no
        ''' detection of its own.
        ''' </summary>
        Private fileType As FileTypeEnum = FileTypeEnum.Not_Yet_Determine
        ''' <summary>
        ''' JPEG is assumed whatever the file really holds, until WhatFileFormat is assigned.
        ''' </summary>
        Private fileFormat As FileFormatEnum = FileFormatEnum.JPEG
        ''' <summary>
        ''' Stored as given. Nothing in this class computes it.
        ''' </summary>
        Private thumbRect As Rectangle

        Public Property ThumbnailAvailable() As Boolean
            Get
                Return thumbAvailable
            End Get
            Set(ByVal Value As Boolean)
                thumbAvailable = Value
            End Set
        End Property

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

        ''' <summary>
        ''' The path is returned exactly as stored, with no normalising and no check that the file
        ''' exists.
        ''' </summary>
        Public Property ImageFilePath() As String
            Get
                Return filepath
            End Get
            Set(ByVal Value As String)
                filepath = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter does not validate the value, so any number cast to FileTypeEnum, including
        ''' the unused 3, is stored as given.
        ''' </summary>
        Public Property WhatFileType() As FileTypeEnum
            Get
                Return fileType
            End Get
            Set(ByVal Value As FileTypeEnum)
                fileType = Value
            End Set
        End Property

        Public Property WhatFileFormat() As FileFormatEnum
            Get
                Return fileFormat
            End Get
            Set(ByVal Value As FileFormatEnum)
                fileFormat = Value
            End Set
        End Property

        ''' <summary>
        ''' Rectangle is a structure, so the getter returns a copy, and callers must assign a whole
        ''' new Rectangle to change the stored one.
        ''' </summary>
        Public Property ThumbnailRect() As Rectangle
            Get
                Return Me.thumbRect
            End Get
            Set(ByVal Value As Rectangle)
                Me.thumbRect = Value
            End Set
        End Property
    End Class

End Namespace
