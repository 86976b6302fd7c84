''' <summary>
''' Tests Form1 end to end by driving it as a user would through the Ui helpers. Each test calls
''' Prepare to reset the JK registry keys and the module folder, and opens the form with ShowForm1,
''' which returns after the form's first timer tick. It then clicks or ticks controls and checks
''' captions, colours and the values the form wrote to the registry. MessageOf reads and closes any
''' message box the form opens. Dispose closes every form after each test, and tests run one at a
''' time because they share HKCU and the module folder.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so no window outlives
    ''' its test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub Start_ShowsTitleAndTakesLanguageFromRegistry()
        Prepare()
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK_Soft").SetValue("Lang", "CN")
        Dim form = ShowForm1()
        Assert.Equal("JK00-君控系统设置（Ver_20220308）", form.Text)
        Assert.True(form.RadioButton_CN.Checked)
        Assert.Equal("请选择服务器", form.GroupBox_Server.Text)
        form.Close()

        ' Only the exact value CN is expected to select Chinese; lower-case cn leaves English
        ' selected.
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK_Soft").SetValue("Lang", "cn")
        form = ShowForm1()
        Assert.True(form.RadioButton_EN.Checked)
        Assert.Equal("Please select a server", form.GroupBox_Server.Text)
    End Sub

    <Fact>
    Public Sub ModuleRows_ShowWhichModulesAreInstalled()
        ' Only JK01 and JK10 get dll files, and only JK10 also gets the autostart flag under
        ' SOFTWARE\JK00.
        Prepare("JK01", "JK10")
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK00").SetValue("JK10", True)
        Dim form = ShowForm1()
        ' A row with a dll is enabled and marked installed, but it is ticked only when it has the
        ' flag; JK02 has no dll, so its box is disabled, its button offers to install and its
        ' uninstall button is hidden.
        Assert.Equal({False, True, False}, {form.CheckBox1.Checked, form.CheckBox10.Checked, form.CheckBox2.Checked})
        Assert.Equal({True, True, False}, {form.CheckBox1.Enabled, form.CheckBox10.Enabled, form.CheckBox2.Enabled})
        Assert.Equal({"已安装", "已安装", "未安装"}, {form.Label1.Text, form.Label10.Text, form.Label2.Text})
        Assert.Equal(Color.Lime, form.Label1.BackColor)
        Assert.Equal({"检查更新", "安装"}, {form.Button1.Text, form.Button2.Text})
        Assert.Equal({True, False}, {form.Button_U1.Visible, form.Button_U2.Visible})
    End Sub

    <Fact>
    Public Sub Autostart_TickingAnInstalledModuleStoresTheFlag()
        Prepare("JK03")
        Dim form = ShowForm1()
        ' Selecting first gives the box the focus before its state changes, as a user's click
        ' would.
        form.CheckBox3.Select()
        form.CheckBox3.Checked = True
        ' The flag is read back as the string True, not as a Boolean.
        Assert.Equal("True", Value("JK00", "JK03"))
        form.CheckBox3.Checked = False
        Assert.Equal("False", Value("JK00", "JK03"))
        form.Close()

        ' The startup refresh ticks JK00 while the JK01 box holds the focus.
        Prepare("JK00", "JK01")
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK00").SetValue("JK00", True)
        Registry.CurrentUser.CreateSubKey("SOFTWARE\JK00").SetValue("JK01", True)
        form = ShowForm1()
        ' Both boxes must come up ticked, and the startup refresh must leave both stored flags
        ' True.
        Assert.True(form.CheckBox0.Checked And form.CheckBox1.Checked)
        Assert.Equal({"True", "True"}, {Value("JK00", "JK00"), Value("JK00", "JK01")})
    End Sub

    <Fact>
    Public Sub UninstallMarks_ToggleAndRowZeroCopiesToVisibleRows()
        Prepare("JK00", "JK01", "JK10")
        Dim form = ShowForm1()
        ' Each click toggles the mark: the first turns the button red, shows the label and stores
        ' True under JK_Uninstall, and the second undoes all three.
        Click(form.Button_U10)
        Assert.Equal("撤消卸载", form.Button_U10.Text)
        Assert.Equal(Color.Red, form.Button_U10.BackColor)
        Assert.True(form.Label_U10.Visible)
        Assert.Equal("True", Value("JK_Uninstall", "JK10"))
        Click(form.Button_U10)
        Assert.Equal("卸载", form.Button_U10.Text)
        Assert.False(form.Label_U10.Visible)
        Assert.Equal("False", Value("JK_Uninstall", "JK10"))

        ' Row zero copies its mark to each visible row; JK02 has no dll and no visible row, so its
        ' value is never written and reads as Nothing.
        Click(form.Button_U0)
        Assert.Equal({"撤消卸载", "撤消卸载", "撤消卸载"}, {form.Button_U0.Text, form.Button_U1.Text, form.Button_U10.Text})
        Assert.Equal({"True", "True", Nothing}, {Value("JK_Uninstall", "JK01"), Value("JK_Uninstall", "JK10"), Value("JK_Uninstall", "JK02")})
        Assert.True(form.Label_U1.Visible)
    End Sub

    <Fact>
    Public Sub Language_SwitchesCaptions()
        Prepare()
        Dim form = ShowForm1()
        Click(form.RadioButton_CN)
        Assert.Equal({"语言", "主服务器", "临时服务器", "连接", "衡水君诚软件开发有限公司"}, {form.GroupBox_Lang.Text, form.RadioButton1.Text, form.RadioButton3.Text, form.Button_Inet.Text, form.TextBox1.Text})
        Click(form.RadioButton_EN)
        Assert.Equal({"Language", "Master Server", "Staging Server", "Connect", "Hengshui Lanmenex Software Development Co., Ltd"}, {form.GroupBox_Lang.Text, form.RadioButton1.Text, form.RadioButton3.Text, form.Button_Inet.Text, form.TextBox1.Text})
    End Sub

    <Fact>
    Public Sub ServerCheck_EachServerShowsTheInstallButtonOnceTheInstallerIsFound()
        Prepare()
        Dim form = ShowForm1()
        ' On opening, the form stores server 1 and shows Install once it finds the installer
        ' there.
        Assert.Equal("1", Value("JK_Temp", "Server"))
        Assert.True(form.Button_Install.Visible)

        Click(form.RadioButton2)
        Assert.Equal("2", Value("JK_Temp", "Server"))
        Assert.True(form.Button_Install.Visible)

        Click(form.RadioButton3)
        Assert.Equal("3", Value("JK_Temp", "Server"))
        ' The staging server starts with empty fields and hides Install until Connect succeeds.
        Assert.Equal({"", "", ""}, {form.TextBox_Url.Text, form.TextBox_User.Text, form.TextBox_PW.Text})
        Assert.True(form.TextBox_Url.Visible)
        Assert.False(form.Button_Install.Visible)
        ChooseStaging(form, "ftpuser", "YOUR_FTP_PASSWORD")
        Click(form.Button_Inet)
        Assert.True(form.Button_Install.Visible)
    End Sub

    <Fact>
    Public Sub ServerCheck_FailureShowsMessageInChosenLanguage()
        Prepare()
        Dim form = ShowForm1()
        ChooseStaging(form, "ftpuser", "wrong")
        ' A wrong password gives the not-found message in English, the form's default language,
        ' and leaves Install hidden.
        Assert.Equal("The installer is not found on the server. Please contact Hengshui Lanmenex Software Development Co... ", MessageOf(Sub() Click(form.Button_Inet)))
        Assert.False(form.Button_Install.Visible)
        Click(form.RadioButton_CN)
        Assert.Equal("服务器上未找到安装程序，请与衡水君诚软件开发有限公司联系！", MessageOf(Sub() Click(form.Button_Inet)))
        ' An empty address, one of another scheme and one without its scheme.
        For Each address In {"", "http://127.0.0.1:2121/", "localhost:2121/"}
            form.TextBox_Url.Text = address
            Assert.Equal("服务器上未找到安装程序，请与衡水君诚软件开发有限公司联系！", MessageOf(Sub() Click(form.Button_Inet)))
        Next
    End Sub

    <Fact>
    Public Sub Buttons_AskForAServerFirstAndExplainTheInstallButton()
        Prepare()
        Dim form = ShowForm1()
        Assert.Equal("请点击【安装】或【检查更新】或【开始卸载】", MessageOf(Sub() Click(form.Button_Install)))
        Click(form.RadioButton3)
        ' With staging chosen but not yet connected, Button5 asks for a server and stores no
        ' module under JK_Temp.
        Assert.Equal("请先选择服务器", MessageOf(Sub() Click(form.Button5)))
        Assert.Null(Value("JK_Temp", "Install"))
    End Sub
End Class
