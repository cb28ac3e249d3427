Namespace Toolkit
	''' <summary>
	''' Album for photos.
	''' </summary>
	Public Class Album
		Public name As String       ' should be parentAlbum\\currentAlbum format
		Public title As String
		Public summary As String
        Public parent As String
        ''' <summary>
        ''' The integer 800 is stored as the string "800" by implicit conversion.
        ''' </summary>
        Public maxsize As String = 800
		Public childAlbumList As New ArrayList
		Public level As Integer = 0
	End Class

End Namespace
