Imports System.IO

Namespace Global.Calrenix.PhotoRite.Toolkit.DeviceMonitorManager

    ''' <summary>
    ''' Watches the machine's volumes and raises OnVolumeInserted with the root of each volume that
    ''' comes ready while it watches (a memory card, a USB drive, a disc). Volumes ready when it
    ''' starts raise nothing; one that goes and comes back raises again. The volumes are looked at
    ''' once a second by a Windows Forms timer, so the event comes on the thread that made the
    ''' monitor, from that thread's message loop; the window handle it is given is not needed.
    ''' </summary>
    Public Class DeviceVolumeMonitor

        Public Event OnVolumeInserted(ByVal volumeRoot As String)

        Private WithEvents pollTimer As New System.Windows.Forms.Timer
        Private knownVolumes As List(Of String)

        Public Sub New(ByVal hwnd As IntPtr)
            knownVolumes = ReadyVolumes()
            pollTimer.Interval = 1000
            pollTimer.Start()
        End Sub

        Private Shared Function ReadyVolumes() As List(Of String)
            Dim roots As New List(Of String)
            For Each volume As DriveInfo In DriveInfo.GetDrives()
                If volume.IsReady Then roots.Add(volume.RootDirectory.FullName)
            Next
            Return roots
        End Function

        Private Sub pollTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles pollTimer.Tick
            ' The list is renewed before any handler runs, because a handler may show a dialog
            ' whose message loop brings the next tick.
            Dim previous As List(Of String) = knownVolumes
            knownVolumes = ReadyVolumes()
            For Each root As String In knownVolumes
                If Not previous.Contains(root) Then RaiseEvent OnVolumeInserted(root)
            Next
        End Sub

    End Class

End Namespace
