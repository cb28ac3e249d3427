''' <summary>
''' What the tests share: made photos, waiting with the message loop running, and answering the
''' dialogs and message boxes a job opens.
''' </summary>
Friend Module TestSupport

    ''' <summary>
    ''' The binding of the program's and the library's own members, which the tests reach by name.
    ''' </summary>
    Public Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Public Function NewFolder() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "PhotoRiteTest", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' A JPEG filled with one colour, with a black mark in its top-left quarter.
    ''' </summary>
    Public Function MakePhoto(ByVal folder As String, ByVal name As String, ByVal width As Integer, ByVal height As Integer, ByVal fill As Color) As String
        Dim file As String = IO.Path.Combine(folder, name)
        Using bmp As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(fill)
                g.FillRectangle(Brushes.Black, 0, 0, width \ 4, height \ 4)
            End Using
            bmp.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Runs the message loop until the condition holds; False when it never did.
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        While Date.Now < limit
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return False
    End Function

    ''' <summary>
    ''' The window's adding of files in the background has ended: its thread is gone, so a next
    ''' open is not refused as still adding and no late call reaches a closed window.
    ''' </summary>
    Public Function AddingDone(ByVal form As PhotoRiteMainForm) As Boolean
        Dim handler As Object = GetType(PhotoRiteMainForm).GetField("AFTH", Hidden).GetValue(form)
        Dim worker As Threading.Thread = CType(handler.GetType().GetField("worker", Hidden).GetValue(handler), Threading.Thread)
        Return worker Is Nothing OrElse Not worker.IsAlive
    End Function

    ''' <summary>
    ''' Once a window whose type is named typeName opens (a MessageBox's is "MessageBoxForm", a
    ''' file or folder dialog's "DialogForm"), act runs on it once; act answers it.
    ''' </summary>
    Public Sub WhenShown(ByVal typeName As String, ByVal act As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType().Name = typeName AndAlso f.Visible Then
                        timer.Stop()
                        timer.Dispose()
                        act(f)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next folder dialog with folder and OK; dialog Nothing is the one shown.
    ''' </summary>
    Public Sub ChooseFolder(ByVal dialog As FolderBrowserDialog, ByVal folder As String)
        WhenShown("DialogForm", Sub(f)
                                    If dialog Is Nothing Then dialog = f.GetType().GetField("owner", Hidden).GetValue(f)
                                    dialog.SelectedPath = folder
                                    f.DialogResult = DialogResult.OK
                                End Sub)
    End Sub

    ''' <summary>
    ''' A JPEG of random colours, whose size on disk follows the JPEG quality it was saved at.
    ''' </summary>
    Public Function MakeNoisyPhoto(ByVal folder As String, ByVal name As String) As String
        Dim file As String = IO.Path.Combine(folder, name)
        Dim rnd As New Random(7)
        Using bmp As New Bitmap(200, 150)
            For y As Integer = 0 To 149
                For x As Integer = 0 To 199
                    bmp.SetPixel(x, y, Color.FromArgb(rnd.Next(256), rnd.Next(256), rnd.Next(256)))
                Next
            Next
            bmp.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Answers the next open or save dialog with the files, as if typed in and confirmed, or with
    ''' Cancel when there are none. It first gives the dialog's thumbnail thread up to 20 s to end
    ''' (closing the dialog while it draws them can lock Mono's dialog up).
    ''' </summary>
    Public Sub ChooseFiles(ByVal ParamArray files As String())
        WhenShown("DialogForm", Sub(f)
                                    Dim view As Object = GetType(FileDialog).GetField("mwfFileView", Hidden).GetValue(f.GetType().GetField("owner", Hidden).GetValue(f))
                                    Dim thumbnails As Reflection.FieldInfo = view.GetType().GetField("creator_thread", Hidden)
                                    WaitFor(Function() thumbnails.GetValue(view) Is Nothing OrElse Not CType(thumbnails.GetValue(view), Threading.Thread).IsAlive)
                                    For Each c As Control In f.Controls
                                        If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then
                                            c.Text = If(files.Length = 1, files(0), """" & String.Join(""" """, files) & """")
                                        End If
                                    Next
                                    PressButton(f, If(files.Length = 0, {"Cancel"}, {"Open", "Save"}))
                                End Sub)
    End Sub

    ''' <summary>
    ''' Answers the next message box with answer.
    ''' </summary>
    Public Sub AnswerMessageBox(ByVal answer As DialogResult)
        WhenShown("MessageBoxForm", Sub(f) f.BeginInvoke(New MethodInvoker(Sub() f.DialogResult = answer)))
    End Sub

    Public Sub PressButton(ByVal f As Form, ByVal ParamArray texts As String())
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso Array.IndexOf(texts, c.Text) >= 0 Then
                CType(c, Button).PerformClick()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads a picture without keeping its file open.
    ''' </summary>
    Public Function Load(ByVal file As String) As Bitmap
        Return New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file)))
    End Function

    Public Function IsColour(ByVal c As Color, ByVal wanted As Color) As Boolean
        Return Math.Abs(CInt(c.R) - wanted.R) < 60 And Math.Abs(CInt(c.G) - wanted.G) < 60 And Math.Abs(CInt(c.B) - wanted.B) < 60
    End Function

End Module

''' <summary>
''' A fresh main window, shown, for each test of a class that inherits this, and a folder of its own.
''' </summary>
Public MustInherit Class MainWindowFixture
    Implements IDisposable

    Protected ReadOnly dir As String = NewFolder()
    Friend ReadOnly form As New PhotoRiteMainForm

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WaitFor(Function() AddingDone(form))
        form.Dispose()
    End Sub

End Class
