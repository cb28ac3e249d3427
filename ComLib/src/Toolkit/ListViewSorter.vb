' Compares ListView items by one column, and each column index has a fixed meaning: 0 is text, 1
' is a size with a three-character suffix, 2 is a "WxH" dimension compared by pixel count, 3 is a
' date, and 4 is an integer. InitList must be set before EnableSorter or SortColumn is used, since
' both read _List. Once the list's ListViewItemSorter is this object, the ListView calls Compare
' while sorting.
Namespace Toolkit

    Public Class ListViewSorter : Implements System.Collections.IComparer
        Public Sub New()

        End Sub

        Dim _List As ListView
        Public WriteOnly Property InitList() As ListView
            Set(ByVal Value As ListView)
                _List = Value
            End Set
        End Property

        Public WriteOnly Property EnableSorter() As Boolean
            Set(ByVal Value As Boolean)
                If Value Then
                    _List.ListViewItemSorter = Me
                Else
                    _List.ListViewItemSorter = Nothing
                End If
            End Set
        End Property

        Dim _SortOrder As Boolean = True
        Dim _SortColumn As Integer = 0

        Public Property SortColumn() As Integer
            Get
                Return Me._SortColumn
            End Get
            Set(ByVal Value As Integer)
                ' The column must exist in the list: 0 up to Columns.Count - 1.
                If Value < 0 Then
                    Throw New ArgumentOutOfRangeException()
                ElseIf Value >= _List.Columns.Count Then
                    Throw New ArgumentOutOfRangeException()
                Else
                    Me._SortColumn = Value
                End If
            End Set
        End Property

        Public Property SortByAsc() As Boolean
            Get
                Return Me._SortOrder
            End Get
            Set(ByVal Value As Boolean)
                Me._SortOrder = Value
            End Set
        End Property
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Variable to hold the results of the comparison
            Dim CompareResult As Integer
            ' Cast the objects to be compared to ListViewItem objects
            Dim ListViewX As ListViewItem
            If TypeOf x Is ListViewItem Then
                ListViewX = CType(x, ListViewItem)
            Else
                Throw New Exception
            End If
            Dim ListViewY As ListViewItem
            If TypeOf y Is ListViewItem Then
                ListViewY = CType(y, ListViewItem)
            Else
                Throw New Exception
            End If
            ' Compare the two items
            Dim obj1, obj2 As Object

            ' Concatenating with "" turns a Nothing text into an empty string. Lowercasing makes
            ' the name comparison and the "x" search below ignore case.
            Dim xText As String = LCase("" & ListViewX.SubItems(_SortColumn).Text)
            Dim yText As String = LCase("" & ListViewY.SubItems(_SortColumn).Text)

            If _SortColumn = 0 Then ' filename column
                obj1 = LCase(xText)
                obj2 = LCase(yText)
            End If
            If _SortColumn = 1 Then ' Filesize column. Base on KB
                ' Drops the last three characters, e.g. "123 kb" becomes 123. Text shorter than
                ' three characters cannot be parsed this way.
                obj1 = CInt(Left(xText, xText.Length - 3))
                obj2 = CInt(Left(yText, yText.Length - 3))
            End If

            If _SortColumn = 2 Then ' Image dimension
                ' Example: "640x480" has "x" at position 4, so the value is 640*480 = 307200. Text
                ' without an "x" counts as 0.
                Dim xfirstPos As Integer = InStr(1, xText, "x", CompareMethod.Binary)
                Dim yfirstPos As Integer = InStr(1, yText, "x", CompareMethod.Binary)
                If xfirstPos = 0 Then
                    obj1 = 0
                Else
                    obj1 = CInt(Left(xText, xfirstPos - 1)) * CInt(Right(xText, xText.Length - xfirstPos))
                End If
                If yfirstPos = 0 Then
                    obj2 = 0
                Else
                    obj2 = CInt(Left(yText, yfirstPos - 1)) * CInt(Right(yText, yText.Length - yfirstPos))
                End If
            End If

            If _SortColumn = 3 Then ' last modified column
                ' CDate parses using the current culture's date format.
                obj1 = CDate(xText)
                obj2 = CDate(yText)
            End If

            If _SortColumn = 4 Then ' rating value
                obj1 = CInt(xText)
                obj2 = CInt(yText)
            End If

            ' Descending order swaps the sign of the result; equal values give 0 either way.
            If _SortOrder Then
                If obj1 < obj2 Then
                    CompareResult = -1
                ElseIf obj1 > obj2 Then
                    CompareResult = 1
                Else
                    CompareResult = 0
                End If
            Else
                If obj1 > obj2 Then
                    CompareResult = -1
                ElseIf obj1 < obj2 Then
                    CompareResult = 1
                Else
                    CompareResult = 0
                End If
            End If

            Return CompareResult
        End Function

    End Class

End Namespace
