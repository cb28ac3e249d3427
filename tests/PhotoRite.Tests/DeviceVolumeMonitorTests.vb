Imports System.IO
Imports Calrenix.PhotoRite.Toolkit.DeviceMonitorManager

''' <summary>A Fact that is skipped when this machine does not let the test mount a tmpfs.</summary>
Public Class TmpfsFactAttribute
    Inherits FactAttribute

    ''' <summary>
    ''' The constructor runs when the test is discovered, so the probe mount happens on every run. A
    ''' failed mount marks the test as skipped rather than failed.
    ''' </summary>
    Public Sub New()
        Dim probe As String = DeviceVolumeMonitorTests.NewMountPoint()
        If Not DeviceVolumeMonitorTests.Mount(probe) Then Skip = "this machine does not let the test mount a tmpfs"
        ' Unmount runs whether or not the mount worked, and it also deletes the probe folder.
        DeviceVolumeMonitorTests.Unmount(probe)
    End Sub

End Class

Public Class DeviceVolumeMonitorTests

    Public Shared Function NewMountPoint() As String
        ' Each mount point is a new, empty folder in the temp directory, so no two runs share one.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "photorite-card-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' The source name starts with "/" as a card's device does; Mono lists only such mounts.
    Public Shared Function Mount(ByVal dir As String) As Boolean
        Return Run("mount", "-t tmpfs /photorite-test-card " & dir)
    End Function

    Public Shared Sub Unmount(ByVal dir As String)
        ' The umount result is ignored. Directory.Delete then throws if the folder is still
        ' mounted or not empty.
        Run("umount", dir)
        Directory.Delete(dir)
    End Sub

    Private Shared Function Run(ByVal command As String, ByVal args As String) As Boolean
        Try
            ' A command that cannot be started, for example because it does not exist, gives
            ' False, the same as a nonzero exit code.
            Dim p As Process = Process.Start(New ProcessStartInfo(command, args) With {.UseShellExecute = False, .RedirectStandardError = True})
            p.WaitForExit()
            Return p.ExitCode = 0
        Catch
            Return False
        End Try
    End Function

    Private Shared Sub Pump(ByVal milliseconds As Integer, ByVal done As Func(Of Boolean))
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        ' DoEvents lets queued window messages and timer ticks reach the monitor while the test
        ' waits. The loop ends at the deadline or as soon as done returns True.
        While Date.Now < until AndAlso Not done()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <TmpfsFact>
    Public Sub RaisesOnceForAVolumeMountedWhileWatching()
        Dim raised As New List(Of String)
        Dim monitor As New DeviceVolumeMonitor(IntPtr.Zero)
        AddHandler monitor.OnVolumeInserted, Sub(root As String) raised.Add(root)
        ' The volumes already there raise nothing.
        Pump(1500, Function() False)
        Assert.Empty(raised)

        Dim card As String = NewMountPoint()
        Assert.True(Mount(card))
        Try
            Pump(5000, Function() raised.Count > 0)
            ' After the first event, another 1.5 s of pumping gives any duplicate time to arrive.
            ' The assertion then checks for exactly one event carrying the mount point's path.
            Pump(1500, Function() False)
            Assert.Equal(New String() {card}, raised.ToArray())
        Finally
            ' Unmounting in Finally keeps a failed assertion from leaving the tmpfs mounted.
            Unmount(card)
        End Try
    End Sub

End Class
