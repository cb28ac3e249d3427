Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Global.PhotoRiteMain.SingleInstance

    ''' <summary>
    ''' The window of the one running PhotoRite. A second start hands its command line to it.
    ''' </summary>
    Public Interface ISingleInstanceForm
        Delegate Sub _WndProc(ByRef m As Message, ByRef handled As Boolean)
        Event WndProc2 As _WndProc
        ReadOnly Property Handle() As IntPtr
        Sub HandleCommand(ByVal strCmd As String)
        Sub HandleCommand(ByVal strArgs As String())
        Sub SaveAction(ByVal saveAs As Boolean)
    End Interface

    ''' <summary>
    ''' Keeps one PhotoRite running. The first instance listens on a loopback port written to a file
    ''' in the temporary folder; a later start sends its command line there, Base64 encoded by
    ''' SerialHelper, and ends.
    ''' </summary>
    Public Class SingleInstanceApplication

        Private Shared ReadOnly portFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "PhotoRite.instance")
        Private Shared listener As TcpListener

        ''' <summary>
        ''' Hands args to a running instance, as full paths taken from this start's own folder.
        ''' Returns False when none answers.
        ''' </summary>
        Public Shared Function SendToRunningInstance(ByVal args As String()) As Boolean
            Try
                args = Array.ConvertAll(args, AddressOf IO.Path.GetFullPath)
                Dim port As Integer = CInt(IO.File.ReadAllText(portFile))
                Using client As New TcpClient()
                    client.Connect(IPAddress.Loopback, port)
                    Using writer As New IO.StreamWriter(client.GetStream())
                        writer.Write(PhotoRiteMain.SerialHelper.SerializeToBase64String(args))
                    End Using
                End Using
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Makes form the running instance: each command line received is passed to its
        ''' HandleCommand on the form's own thread.
        ''' </summary>
        Public Shared Sub Listen(ByVal form As ISingleInstanceForm)
            listener = New TcpListener(IPAddress.Loopback, 0)
            listener.Start()
            IO.File.WriteAllText(portFile, CStr(CType(listener.LocalEndpoint, IPEndPoint).Port))
            Dim worker As New Threading.Thread(
                Sub()
                    Try
                        Do
                            Using client As TcpClient = listener.AcceptTcpClient()
                                Dim cmd As String = New IO.StreamReader(client.GetStream()).ReadToEnd()
                                CType(form, Control).BeginInvoke(New Action(Of String)(AddressOf form.HandleCommand), cmd)
                            End Using
                        Loop
                    Catch
                        ' The listener was stopped.
                    End Try
                End Sub)
            worker.IsBackground = True
            worker.Start()
        End Sub

        Public Shared Sub StopListening()
            If listener Is Nothing Then Exit Sub
            listener.Stop()
            listener = Nothing
            Try
                IO.File.Delete(portFile)
            Catch
            End Try
        End Sub

    End Class

End Namespace

Namespace Global.PhotoRiteMain

    ''' <summary>
    ''' The Base64 form of a command line passed between instances.
    ''' </summary>
    Public Class SerialHelper

        Public Shared Function SerializeToBase64String(ByVal args As String()) As String
            Using ms As New IO.MemoryStream()
                Dim bf As New BinaryFormatter()
                bf.Serialize(ms, args)
                Return Convert.ToBase64String(ms.ToArray())
            End Using
        End Function

        Public Shared Function DeserializeFromBase64String(ByVal text As String) As String()
            Using ms As New IO.MemoryStream(Convert.FromBase64String(text))
                Dim bf As New BinaryFormatter()
                Return CType(bf.Deserialize(ms), String())
            End Using
        End Function

    End Class

End Namespace
