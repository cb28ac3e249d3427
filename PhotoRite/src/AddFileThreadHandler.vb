''' <summary>
''' The add-file work of the main window, given the files to add.
''' </summary>
Public Delegate Sub AddFileDelegate(ByVal orgFilenames As String())

''' <summary>
''' Runs the add-file work (AFD) on a background thread, so the window stays live while many
''' photos load. The work itself sets IsAddingFileNow while it runs.
''' </summary>
Public Class AddFileThreadHandler

    Private addingNow As Boolean
    Private worker As Threading.Thread
    Private addFileWork As AddFileDelegate

    Public Property IsAddingFileNow() As Boolean
        Get
            Return addingNow
        End Get
        Set(ByVal Value As Boolean)
            addingNow = Value
        End Set
    End Property

    Public WriteOnly Property AFD() As AddFileDelegate
        Set(ByVal Value As AddFileDelegate)
            addFileWork = Value
        End Set
    End Property

    Public Sub StartAddFile(ByVal filenames As String())
        worker = New Threading.Thread(Sub() addFileWork(filenames))
        worker.IsBackground = True
        worker.Start()
    End Sub

    ''' <summary>
    ''' Ends the work at once; the window is closing.
    ''' </summary>
    Public Sub StopAddFileNow()
        addingNow = False
        If worker IsNot Nothing AndAlso worker.IsAlive Then worker.Abort()
    End Sub

End Class
