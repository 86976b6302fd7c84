''' <summary>
''' Tests Form2, the updater window, which reads the module name and current version that Form1
''' stores under SOFTWARE\JK_Temp and compares them with the latest version on the server. Depending
''' on the result, it offers a download, reports that the module is up to date, or disables or hides
''' its button. ShowForm2 writes those two values itself, so most tests open Form2 without Form1.
''' The last tests follow the form's buttons to their end: an installer or uninstaller process
''' starts, and the test waits for the log file it writes.
''' </summary>
Public Class Form2Tests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ' Opens Form2 for the module and version that Form1 leaves under JK_Temp.
    Private Function ShowForm2(moduleName As String, nowVer As Double) As JK00.Form2
        ' Both values are written before the form is created, so the form finds them when it
        ' opens.
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK_Temp").SetValue("Install", moduleName)
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK_Temp").SetValue("NowVer", nowVer)
        Dim form As New JK00.Form2()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub OpenUpdater_StoresTheModuleAndItsVersionThenOpensForm2()
        Prepare("JK01")
        ' Form1 copies the module's NOWVER value into JK_Temp as NowVer; a module without it, such
        ' as JK02 below, gets version 0.
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK01").SetValue("NOWVER", "20220101")
        Dim form = ShowForm1()
        Click(form.Button1)
        Assert.Equal({"JK01", "20220101"}, {Value("JK_Temp", "Install"), Value("JK_Temp", "NowVer")})
        Dim updater = Application.OpenForms.OfType(Of JK00.Form2)().Single()
        Assert.Equal("JK01——当前版本：Ver_20220101，最新版本：Ver_20230115", updater.Text)
        updater.Close()

        Click(form.Button2)
        Assert.Equal({"JK02", "0"}, {Value("JK_Temp", "Install"), Value("JK_Temp", "NowVer")})
        ' The first updater was closed, so exactly one Form2 must be open now.
        Assert.Single(Application.OpenForms.OfType(Of JK00.Form2)())
    End Sub

    <Fact>
    Public Sub VersionCheck_NewerVersionWithItsModuleFileOffersTheDownload()
        Prepare()
        Dim form = ShowForm2("JK01", 0)
        Assert.Equal("JK01——当前版本：Ver_0，最新版本：Ver_20230115", form.Text)
        ' Version 0 is older than 20230115, so the form offers the download and shows the version
        ' file's text, which starts with the version number.
        Assert.StartsWith("20230115" & vbCrLf & "JK01 Ver_20230115" & vbCrLf & "1. 修正图层设置", form.TextBox_Info.Text)
        Assert.Equal("下载最新JK01_Ver_20230115", form.Button_Install.Text)
        Assert.True(form.Button_Install.Visible And form.Button_Install.Enabled)
        Assert.Equal(Color.Lime, form.Button_Install.BackColor)
        ' The version check must leave no file matching *JK01.txt in HOME.
        Assert.Empty(Directory.GetFiles(Environment.GetEnvironmentVariable("HOME"), "*JK01.txt"))

        ' A server that answers each message some 30 ms late.
        Global.JK00.My.MySettings.Default("MasterServerUrl") = SlowServer()
        ' Each reply arrives 30 ms late through the relay, and the form must still read the latest
        ' version.
        form = ShowForm2("JK01", 0)
        Assert.Equal("JK01——当前版本：Ver_0，最新版本：Ver_20230115", form.Text)
    End Sub

    <Fact>
    Public Sub VersionCheck_NoModuleFileNotNewerOrNoVersionFileOffersNothing()
        Prepare()
        Dim form = ShowForm2("JK02", 0)
        Assert.Equal("服务器不存在本模块程序", form.Button_Install.Text)
        Assert.False(form.Button_Install.Enabled)

        form = ShowForm2("JK00", 20220308)
        Assert.Equal("JK00——当前版本 Ver_20220308 已是最新版本", form.Text)
        Assert.Equal("JK00当前版本已是最新版本", form.Button_Install.Text)
        Assert.False(form.Button_Install.Enabled)

        ' JK03 has no version file on the server, so the form shows a message and hides Install.
        Assert.Equal("样例服务器上未查询到最新版本信息！", MessageOf(Sub() form = ShowForm2("JK03", 0)))
        Assert.False(form.Button_Install.Visible)
        ' No folder on the server for JK04.
        Assert.Equal("样例服务器上未查询到最新版本信息！", MessageOf(Sub() form = ShowForm2("JK04", 0)))
        Assert.False(form.Button_Install.Visible)
    End Sub

    <Fact>
    Public Sub Update_StoresTheChoiceDownloadsAndStartsTheInstaller()
        Prepare()
        ' Removing the old log means the wait below can only succeed on a log written by this run.
        File.Delete("/temp/JK_Install.log")
        Dim form = ShowForm2("JK01", 0)
        Click(form.RadioButton_EN)
        ChooseStaging(form, "<FTP_USER>", "<FTP_PASSWORD>")
        Click(form.Button_Inet)
        Click(form.Button_Install)
        Assert.True(form.IsDisposed)
        ' Clicking Install disposes the form after it stores the new version, the language and the
        ' staging address and account under JK_Temp.
        Assert.Equal({"20230115", "EN", Server, "<FTP_USER>", "<FTP_PASSWORD>"}, {"NewVer", "Lang", "3_Url", "3_User", "3_PW"}.Select(Function(name) Value("JK_Temp", name)))
        ' The installer runs as a separate process, so the test runs the message loop for up to
        ' five seconds until its log appears.
        WaitFor(Function() File.Exists("/temp/JK_Install.log"))
        Assert.True(File.Exists("/temp/JK_Install.log"))
    End Sub

    <Fact>
    Public Sub Form2_SwitchesLanguageAndServers()
        Prepare()
        Dim form = ShowForm2("JK01", 0)
        Click(form.RadioButton_EN)
        Assert.Equal({"Sample Studio", "Standby Server", "Connect", "Update"}, {form.TextBox1.Text, form.RadioButton2.Text, form.Button_Inet.Text, form.Button_Install.Text})
        Click(form.RadioButton2)
        Assert.Equal("2", Value("JK_Temp", "Server"))
        Assert.True(form.Button_Install.Visible)
        Click(form.RadioButton3)
        Assert.Equal("3", Value("JK_Temp", "Server"))
        Assert.False(form.Button_Install.Visible)
        Assert.True(form.TextBox_Url.Visible)
        ' A wrong password, then an empty address.
        ChooseStaging(form, "<FTP_USER>", "wrong")
        Assert.Equal("The installer is not found on the server. Please contact Sample Studio... ", MessageOf(Sub() Click(form.Button_Inet)))
        form.TextBox_Url.Text = ""
        Assert.Equal("The installer is not found on the server. Please contact Sample Studio... ", MessageOf(Sub() Click(form.Button_Inet)))
        Assert.False(form.Button_Install.Visible)
    End Sub

    <Fact>
    Public Sub StartUninstall_RunsTheUninstallerFromTheModuleFolderAndCloses()
        Prepare("JK01")
        ' The uninstaller must be in the module folder that FD_Jksoft points to, since it is
        ' started from there.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JK_Uninstall.exe"), ModuleFolder & "JK_Uninstall.exe")
        Dim form = ShowForm1()
        Click(form.Button_Uninstall)
        Assert.True(form.IsDisposed)
        WaitFor(Function() File.Exists(ModuleFolder & "JK_Uninstall.log"))
        Assert.True(File.Exists(ModuleFolder & "JK_Uninstall.log"))
    End Sub
End Class
