Imports System.IO

''' <summary>
''' Builds new names for the photos handed in: the prefix, then the number (zero-padded to DigitNum
''' digits, counting from StartValue in the chosen order) or else the old name, then the suffix,
''' keeping each extension. OK hands the old paths and the new names, in that order, to the rename
''' callback, which does the renaming.
''' </summary>
Public Class FileRenamingDialog

    ''' <summary>
    ''' The two lists run in parallel: orgList holds full paths, and newList holds only the new file
    ''' names with extension and no folder.
    ''' </summary>
    Public Delegate Sub RenameCallback(ByVal orgList As ArrayList, ByVal newList As ArrayList)

    ''' <summary>
    ''' Nothing until SetRenameCallbackFunction is called; OK then builds the names but hands them
    ''' to nobody.
    ''' </summary>
    Private renameCallbackFunction As RenameCallback

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Name order is chosen so the list has a usable index before the caller restores saved
        ' settings.
        Ordering = 0
    End Sub

    Public Sub SetRenameCallbackFunction(ByVal callback As RenameCallback)
        renameCallbackFunction = callback
    End Sub

    Public Property NeedPrefix() As Boolean
        Get
            Return chkPrefix.Checked
        End Get
        Set(ByVal value As Boolean)
            chkPrefix.Checked = value
        End Set
    End Property

    Public Property NeedSuffix() As Boolean
        Get
            Return chkSuffix.Checked
        End Get
        Set(ByVal value As Boolean)
            chkSuffix.Checked = value
        End Set
    End Property

    Public Property Prefix() As String
        Get
            Return txtPrefix.Text
        End Get
        Set(ByVal value As String)
            txtPrefix.Text = value
        End Set
    End Property

    Public Property Suffix() As String
        Get
            Return txtSuffix.Text
        End Get
        Set(ByVal value As String)
            txtSuffix.Text = value
        End Set
    End Property

    Public Property NeedNumbering() As Boolean
        Get
            Return chkNumbering.Checked
        End Get
        Set(ByVal value As Boolean)
            chkNumbering.Checked = value
        End Set
    End Property

    Public Property DigitNum() As Integer
        Get
            Return CInt(nudDigits.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudDigits, value)
        End Set
    End Property

    Public Property StartValue() As Integer
        Get
            Return CInt(nudStart.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudStart, value)
        End Set
    End Property

    ''' <summary>
    ''' 0 numbers the photos by file name, 1 by the time they were last written, 2 as handed in.
    ''' </summary>
    Public Property Ordering() As Integer
        Get
            Return cobOrdering.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobOrdering, value)
        End Set
    End Property

    Protected Overrides Function CanStart() As Boolean
        ' At least one part must be on, otherwise every new name would equal the old one.
        Return NeedPrefix Or NeedSuffix Or NeedNumbering
    End Function

    Private Function OrderedFilenames() As ArrayList
        ' The file list is copied to a String array so it can be sorted in step with a parallel
        ' array of keys.
        Dim names() As String = CType(photoFilenames.ToArray(GetType(String)), String())
        Dim keys(names.Length - 1) As Object
        For i As Integer = 0 To names.Length - 1
            ' Ordering 0 keys on the lower-cased file name alone, so case and folder do not count;
            ' otherwise the key is the last write time.
            If Ordering = 0 Then keys(i) = Path.GetFileName(names(i)).ToLower Else keys(i) = File.GetLastWriteTime(names(i))
        Next
        ' Array.Sort reorders names along with keys. It is not stable, so photos with equal keys
        ' may come out in either order. Ordering 2 leaves the list as handed in.
        If Ordering < 2 Then Array.Sort(keys, names)
        Return New ArrayList(names)
    End Function

    Private Function NewNames(ByVal orgList As ArrayList) As ArrayList
        Dim newList As New ArrayList
        For i As Integer = 0 To orgList.Count - 1
            Dim name As String = Path.GetFileNameWithoutExtension(CStr(orgList(i)))
            ' Numbering replaces the old name: with StartValue 7 and DigitNum 3, the third photo
            ' gets 9, padded to "009". PadLeft never cuts, so 1234 keeps four digits.
            If NeedNumbering Then name = CStr(StartValue + i).PadLeft(DigitNum, "0"c)
            If NeedPrefix Then name = Prefix & name
            If NeedSuffix Then name &= Suffix
            ' Example: prefix "trip_", suffix "_a" and numbering from 1 in 3 digits turn the first
            ' photo IMG_5.JPG into trip_001_a.JPG, with the extension kept as written.
            newList.Add(name & Path.GetExtension(CStr(orgList(i))))
        Next
        Return newList
    End Function

    Private Sub Option_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles chkPrefix.CheckedChanged, chkSuffix.CheckedChanged, chkNumbering.CheckedChanged, txtPrefix.TextChanged, txtSuffix.TextChanged, nudDigits.ValueChanged, nudStart.ValueChanged, cobOrdering.SelectedIndexChanged, MyBase.Shown
        UpdateOKButton()
        ' The OK button is kept current at all times, but the list is built only once the dialog
        ' is on screen; Shown builds it the first time.
        If Not Visible Then Return
        Dim orgList As ArrayList = OrderedFilenames()
        Dim newList As ArrayList = NewNames(orgList)
        ' Redrawing is held off while the rows are cleared and added, so the list repaints once.
        lsvNames.BeginUpdate()
        lsvNames.Items.Clear()
        For i As Integer = 0 To orgList.Count - 1
            lsvNames.Items.Add(Path.GetFileName(CStr(orgList(i)))).SubItems.Add(CStr(newList(i)))
        Next
        lsvNames.EndUpdate()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' The order is worked out again here, rereading write times, so it matches the list shown
        ' unless files changed meanwhile.
        Dim orgList As ArrayList = OrderedFilenames()
        If renameCallbackFunction IsNot Nothing Then renameCallbackFunction.Invoke(orgList, NewNames(orgList))
    End Sub

End Class
