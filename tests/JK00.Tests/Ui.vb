<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the forms as a user does: shows them, lets the message loop run, and answers the message
' boxes they open. The tests run with a private HOME, so HKCU is Mono's registry under it.
Module Ui
    Public ReadOnly ModuleFolder As String = Path.Combine(Path.GetTempPath(), "JK00.Tests.modules") & "/"

    Public Const Server As String = "ftp://127.0.0.1:2121/"

    ' Points both server settings at the FTP stand-in, clears the keys the forms use, lays out a
    ' module folder holding the given modules' dll files and points FD_Jksoft at it.
    Public Sub Prepare(ParamArray modules As String())
        Global.JK00.My.MySettings.Default("MasterServerUrl") = Server
        Global.JK00.My.MySettings.Default("StandbyServerUrl") = Server
        For Each name In Registry.CurrentUser.CreateSubKey("SOFTWARE").GetSubKeyNames()
            If name.StartsWith("JK", StringComparison.OrdinalIgnoreCase) Then Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\" & name)
        Next
        If Directory.Exists(ModuleFolder) Then Directory.Delete(ModuleFolder, True)
        Directory.CreateDirectory(ModuleFolder)
        For Each name In modules
            File.WriteAllText(ModuleFolder & name & ".dll", "")
        Next
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK_Soft").SetValue("FD_Jksoft", ModuleFolder)
    End Sub

    Public Function Value(key As String, name As String) As Object
        Return Registry.CurrentUser.CreateSubKey("SOFTWARE\" & key).GetValue(name)
    End Function

    ' Opens Form1 and lets its first timer tick run.
    Public Function ShowForm1() As JK00.Form1
        Dim form As New JK00.Form1()
        form.Show()
        WaitFor(Function() Not form.Timer1.Enabled)
        Return form
    End Function

    ' Focuses the control, as a click does, and clicks it.
    Public Sub Click(control As Object)
        control.Select()
        control.PerformClick()
        Application.DoEvents()
    End Sub

    ' Selects the staging server and types its address and the account.
    Public Sub ChooseStaging(form As Form, user As String, password As String)
        Dim control = Function(name As String) form.Controls.Find(name, True)(0)
        Click(control("RadioButton3"))
        control("TextBox_Url").Text = Server
        control("TextBox_User").Text = user
        control("TextBox_PW").Text = password
    End Sub

    ' Runs the message loop until the condition holds or five seconds pass.
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim start = Environment.TickCount
        Do Until condition() OrElse Environment.TickCount - start > 5000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Starts a relay to the FTP stand-in that passes on each piece of a message 30 ms late, as a
    ' distant server does, and returns its address.
    Public Function SlowServer() As String
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim relay = Sub(source As Net.Sockets.TcpClient, target As Net.Sockets.TcpClient)
                        Dim buffer(65535) As Byte
                        Dim count As Integer
                        Try
                            Do
                                count = source.GetStream().Read(buffer, 0, buffer.Length)
                                Threading.Thread.Sleep(30)
                                target.GetStream().Write(buffer, 0, count)
                            Loop While count > 0
                        Catch ex As Exception When TypeOf ex Is IOException Or TypeOf ex Is ObjectDisposedException
                        End Try
                        source.Close()
                        target.Close()
                    End Sub
        Dim accept As New Threading.Thread(
            Sub()
                Do
                    Dim client = listener.AcceptTcpClient()
                    Dim server As New Net.Sockets.TcpClient("127.0.0.1", 2121)
                    Call New Threading.Thread(Sub() relay(client, server)) With {.IsBackground = True}.Start()
                    Call New Threading.Thread(Sub() relay(server, client)) With {.IsBackground = True}.Start()
                Loop
            End Sub) With {.IsBackground = True}
        accept.Start()
        Return "ftp://127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port & "/"
    End Function

    ' Runs the action, closes the message box that it opens and returns the box's text.
    Public Function MessageOf(action As Action) As String
        Dim text As String = Nothing
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                    box.Close()
                Next
            End Sub
        closer.Start()
        action()
        closer.Dispose()
        Return text
    End Function

    Public Sub CloseAll()
        For Each form In Application.OpenForms.OfType(Of Form)().ToList()
            form.Close()
        Next
        Application.DoEvents()
    End Sub
End Module
