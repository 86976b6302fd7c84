' Settings and launcher form for the numbered modules JK00 to JK10: it shows each module's install
' state, lets the user choose a download server, and hands install, update and uninstall requests
' to other programs. Load opens the per-user registry keys, reads the install folder and the
' language, and links the 11 rows of designer controls into index-aligned lists. It then starts a
' timer whose first tick selects the primary server and rebuilds every row from whether that
' module's DLL exists. Choosing a server fills the FTP address and credentials and probes the
' server for the installer; only a successful probe reveals Button_Install, which install clicks
' require. Install requests write into SOFTWARE\JK_Temp before opening Form2, uninstall marks go
' to SOFTWARE\JK_Uninstall, and autostart choices go to SOFTWARE\JK00.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Net
Imports Microsoft.Win32
Public Class Form1
    Private Declare Function GetSystemDefaultLCID Lib "kernel32" () As Integer    '获取应用程序运行时的语言标识符
    Public Declare Function GetTickCount Lib "kernel32" () As Long     '获取从Windows开始后的时间长度

    ''' <summary>
    ''' Busy-waits, pumping messages with Application.DoEvents, until the millisecond tick count
    ''' passes StartT + HowLong; because the test is a strict less-than, even Delay(0) keeps looping
    ''' until the clock has advanced, so pending UI updates get processed.
    ''' </summary>
    Private Sub Delay(ByVal HowLong As Long) '延时函数
        Dim StartT As Long
        StartT = My.Computer.Clock.TickCount
        Do
            Application.DoEvents()
        Loop Until StartT + HowLong < My.Computer.Clock.TickCount
    End Sub

    ''' <summary>
    ''' Highest module index, so rows 0 through 10 exist; each row needs CheckBoxN, LabelN, ButtonN,
    ''' Button_UN and Label_UN on the form, or Load fails when it attaches handlers to a control it
    ''' did not find.
    ''' </summary>
    Dim JK_Max As Integer = 10
    ''' <summary>
    ''' subkey starts at SOFTWARE\JK_Soft and is moved in Load to the module's own key, which
    ''' SX_Main and CheckBox_Changed use; Tempkey receives the values written before Form2 opens,
    ''' and Unkey receives the uninstall marks.
    ''' </summary>
    Dim key, subkey, Tempkey, JKVERkey, Unkey As RegistryKey
    Dim ZWPath As String
    Dim OS_Lang As String = "", Inet_CN As String = "", Inet_EN As String = "", Ftp_CN As String = "", Ftp_EN As String = ""
    Dim FtpRoot, FtpUser, FtpPassword As String
    Dim JK, ZWCAD_Ver As String
    ''' <summary>
    ''' NowVer first holds this module's build number for the title; Install_Click later overwrites
    ''' it with the selected module's installed version.
    ''' </summary>
    Dim NowVer, NewVer As Double
    ''' <summary>
    ''' Entry i of each of these lists belongs to row i; they are filled in the same loop, so other
    ''' methods can index them directly by module number.
    ''' </summary>
    Dim Arr_Che As New ArrayList    '声明多几个JK复选框数组
    Dim Arr_Lab As New ArrayList    '声明JK安装状态标签数组
    Dim Arr_But As New ArrayList    '声明JK安装更新按钮数组
    Dim Arr_But_U As New ArrayList    '声明JK卸载按钮数组
    Dim Arr_Lab_U As New ArrayList    '声明JK卸载状态标签数组

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JK = "JK00"
        ZWCAD_Ver = "2022"      '不同ZWCAD受列的新旧版本的操作接口所不同，需要对应指定
        NowVer = 20220308   '对应当前模块的版本号，需要经常手工修改

        Me.Text = "JK00-君控系统设置（Ver_" & NowVer & "）"    '窗体标题显示模块版本号
        Me.Show()           ' 即时显示本窗体

        '打开JK_Soft注册表家目录，之后才可打开具体的分目录
        key = Registry.CurrentUser
        Tempkey = key.CreateSubKey("SOFTWARE\JK_Temp")    '打开或新建一个注册表临时目录
        subkey = key.CreateSubKey("SOFTWARE\JK_Soft")   '打开或新建一个注册表分目录
        ' ZWPath is joined directly to file names, as in ZWPath & "JK03.dll", so the stored folder
        ' must end with a path separator.
        ZWPath = subkey.GetValue("FD_Jksoft")  '从注册表中读取软件主目录
        ' Checking either radio button raises its CheckedChanged and so ChangeLang; any Lang value
        ' other than "CN", including a missing one, selects English.
        If subkey.GetValue("Lang") = "CN" Then
            RadioButton_CN.Checked = True   '中文
        Else
            RadioButton_EN.Checked = True   '英文
        End If

        ' From here on subkey refers to SOFTWARE\JK00, not JK_Soft.
        subkey = key.CreateSubKey("SOFTWARE\" & JK)    '打开或新建一个注册表分目录
        Unkey = key.CreateSubKey("SOFTWARE\JK_Uninstall")   '打开或新建一个注册表卸载标识分目录
        ' Me控件名称集合
        Dim TheCheckBox As CheckBox
        Dim TheLabel, TheLabel_U As Label
        Dim TheButton, TheButton_U As Button

        ' For i = 3 this finds CheckBox3, Label3, Button3, Button_U3 and Label_U3; the shared
        ' handlers later recover i from the control's name.
        For i As Integer = 0 To JK_Max    '通过循环将新生成的控件并放于数组中
            TheCheckBox = CType(Me.Controls("CheckBox" & i), CheckBox)
            TheLabel = CType(Me.Controls("Label" & i), Label)
            TheButton = CType(Me.Controls("Button" & i), Button)
            TheButton_U = CType(Me.Controls("Button_U" & i), Button)
            TheLabel_U = CType(Me.Controls("Label_U" & i), Label)
            AddHandler TheCheckBox.CheckedChanged, AddressOf CheckBox_Changed
            AddHandler TheButton.Click, AddressOf Install_Click
            AddHandler TheButton_U.Click, AddressOf Uninstall_Click
            '设置循环启动计数器 i
            Arr_Che.Add(TheCheckBox)    '将Me控件名称赋值到Me控件数组
            Arr_Lab.Add(TheLabel)    '将Me控件名称赋值到Me控件数组
            Arr_But.Add(TheButton)    '将Me控件名称赋值到Me控件数组
            Arr_But_U.Add(TheButton_U)    '将Me控件名称赋值到Me控件数组
            Arr_Lab_U.Add(TheLabel_U)    '将Me控件名称赋值到Me控件数组
        Next

        ' Server selection and the row refresh are left to Timer1_Tick, which runs after Load has
        ' returned.
        Timer1.Enabled = True
    End Sub
    Sub SX_Main()
        Dim JKX As String
        For i As Integer = 0 To JK_Max    '设置循环启动计数器 i
            ' For example, i = 3 gives "JK03" and i = 10 gives "JK10".
            If i < 10 Then
                JKX = "JK0" & i
            Else
                JKX = "JK" & i
            End If
            '设置安装复选框状态
            If IO.File.Exists(ZWPath & JKX & ".dll") Then      '判断模块是否已安装
                ' Reads the autostart flag from SOFTWARE\JK00; a missing value converts to False.
                Arr_Che(i).Checked = subkey.GetValue(JKX)
                Arr_Che(i).Enabled = True
                Arr_Lab(i).Text = "已安装"
                Arr_Lab(i).BackColor = Color.Lime
                Arr_But(i).Text = "检查更新"
                Arr_But_U(i).Visible = True
            Else
                Arr_Che(i).Checked = False
                Arr_Che(i).Enabled = False
                Arr_Lab(i).Text = "未安装"
                Arr_Lab(i).BackColor = System.Drawing.SystemColors.Control
                Arr_But(i).Text = "安装"
                Arr_But_U(i).Visible = False
            End If
            '设置卸载复选框状态
            If Arr_But_U(i).Visible = True And Arr_But_U(i).Text = "撤消卸载" Then     '判断模块是否已标识卸载
                Arr_Lab_U(i).Visible = True
            Else
                Arr_Lab_U(i).Visible = False
            End If
        Next

        ' Turning the timer off here makes the tick-driven startup run only once.
        If Timer1.Enabled = True Then Timer1.Enabled = False

    End Sub
    Sub CheckBox_Changed(sender As Object, e As EventArgs)       'CheckBox选择改变时发生
        Dim JKX As String
        Dim ActCheckBox As CheckBox
        Dim JKNum As Short
        ' The index comes from the sender's name, so the startup refresh also writes under the box
        ' it changed. "CheckBox" is 8 characters, so "CheckBox10" yields 10.
        JKNum = Val(Mid(sender.Name, 9, Len(sender.Name) - 8)) '获取当前控件序号
        If JKNum < 10 Then
            JKX = "JK0" & JKNum
        Else
            JKX = "JK" & JKNum
        End If
        ActCheckBox = CType(sender, CheckBox)
        ' SetValue stores the Boolean as text, and SX_Main reads it back into Checked.
        subkey.SetValue(JKX, ActCheckBox.Checked)      ' 将JK是否需要自动启动的值写入注册表

    End Sub
    Sub Install_Click()
        '安装载入按钮
        Dim JKX As String
        Dim JKNum As Short
        ' The handler takes no arguments, so the row comes from the focused control, which is the
        ' clicked ButtonN; "Button" is 6 characters, so "Button10" yields 10 and "Button3" yields
        ' JK03.
        JKNum = Val(Mid(Me.ActiveControl.Name, 7, Len(Me.ActiveControl.Name) - 6)) '获取当前控件序号
        If JKNum < 10 Then
            JKX = "JK0" & JKNum
        Else
            JKX = "JK" & JKNum
        End If
        ' Button_Install becomes visible only after a successful server probe in
        ' Button_Inet_Click, so it doubles as the connected flag.
        If Button_Install.Visible = True Then
            Tempkey.SetValue("Install", JKX)      ' 将JK序号写入注册表
            ' SX_Main labels the button "安装" only when the DLL is absent, so version 0 is sent;
            ' otherwise the version comes from NOWVER in the module's own key, or 0 if that value
            ' is missing.
            If Me.ActiveControl.Text = "安装" Then
                NowVer = 0
            Else
                JKVERkey = key.CreateSubKey("SOFTWARE\" & JKX)    '打开或新建一个注册表分目录
                If JKVERkey.GetValue("NOWVER") = vbNullString Then      '有可能目录存在但无数值
                    NowVer = 0
                Else
                    NowVer = JKVERkey.GetValue("NOWVER")     '打开分目录中的数值--赋当前版本
                End If
                JKVERkey.Close()
            End If
            Tempkey.SetValue("NowVer", NowVer)      ' 将当前版本写入注册表
            '执行安装更新程序
            Dim ProList As String = ""
            ' Collects every top-level window title; if any contains JK_UPDATE, an update window
            ' is already open and no second Form2 is started.
            Dim currentList As Process() = Process.GetProcesses()
            For Each proc As Process In currentList
                If proc.MainWindowTitle.Length > 0 Then
                    ProList += proc.MainWindowTitle & ControlChars.CrLf
                End If
            Next
            If InStr(ProList, "JK_UPDATE") <= 0 Then
                ' Form2 gets no arguments; the Install, NowVer and Server values in JK_Temp are
                ' what this form leaves for it.
                Dim frm As New Form2()      '调用安装程序窗体
                frm.Show()
            Else        '更新已在进行，则不再启动更新程序
            End If
        Else
            MsgBox("请先选择服务器")
        End If

    End Sub
    Sub Uninstall_Click()
        '安装删除按钮
        Dim JKX As String
        Dim JKNum As Short
        ' "Button_U" is 8 characters, so "Button_U10" yields 10.
        JKNum = Val(Mid(Me.ActiveControl.Name, 9, Len(Me.ActiveControl.Name) - 8)) '获取当前控件序号
        If JKNum < 10 Then
            JKX = "JK0" & JKNum
        Else
            JKX = "JK" & JKNum
        End If
        ' Toggles the row between marked and unmarked and stores True or False under the module
        ' name; any caption other than "卸载" counts as marked and is reset.
        If Arr_But_U(JKNum).Text = "卸载" Then     '按钮设置
            Arr_But_U(JKNum).Text = "撤消卸载"
            Arr_But_U(JKNum).Backcolor = Color.Red
            Arr_Lab_U(JKNum).Visible = True
            Unkey.SetValue(JKX, True)
        Else
            Arr_But_U(JKNum).Text = "卸载"
            Arr_But_U(JKNum).Backcolor = System.Drawing.SystemColors.Control
            Arr_Lab_U(JKNum).Visible = False
            Unkey.SetValue(JKX, False)
        End If
        ' Row 0 acts as master: its new state is copied to each row 1 to JK_Max whose uninstall
        ' button is visible, that is, each installed module, and each copy is written to the
        ' registry; hidden rows keep their stored values.
        If JKNum = 0 Then     '如果点击的是第一个按钮，则一起按两下
            For i As Short = 1 To JK_Max        '设置循环启动计数器 i
                If i < 10 Then
                    JKX = "JK0" & i
                Else
                    JKX = "JK" & i
                End If
                If Arr_But_U(i).Visible = True Then
                    Arr_But_U(i).Text = Arr_But_U(0).Text
                    Arr_But_U(i).Backcolor = Arr_But_U(0).Backcolor
                    Arr_Lab_U(i).Visible = Arr_Lab_U(0).Visible
                    Unkey.SetValue(JKX, Arr_Lab_U(i).Visible)
                End If
            Next
        End If
    End Sub


    Private Sub RadioButton_CN_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_CN.CheckedChanged
        ChangeLang()        '中英文选项换切换
    End Sub
    Private Sub RadioButton_EN_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_EN.CheckedChanged
        ChangeLang()        '中英文选项换切换
    End Sub
    Sub ChangeLang()        '中英文选项换切换
        If RadioButton_CN.Checked = True Then       '中文
            ' 将字符串改为中文
            TextBox1.Text = "衡水君诚软件开发有限公司"
            GroupBox_Lang.Text = "语言"
            GroupBox_Server.Text = "请选择服务器"
            RadioButton1.Text = "主服务器"
            RadioButton2.Text = "副服务器"
            RadioButton3.Text = "临时服务器"

            Label_Url.Text = "地址："
            Label_User.Text = "用户："
            Label_PW.Text = "密码："
            Button_Inet.Text = "连接"

            ' The status labels are restored from the strings kept for the chosen language.
            Label_Inet.Text = Inet_CN
            Label_Ftp.Text = Ftp_CN
        Else    ' 将字符串改为英文
            TextBox1.Text = "Hengshui Lanmenex Software Development Co., Ltd"
            GroupBox_Lang.Text = "Language"
            GroupBox_Server.Text = "Please select a server"
            RadioButton1.Text = "Master Server"
            RadioButton2.Text = "Standby Server"
            RadioButton3.Text = "Staging Server"

            Label_Url.Text = "Address"
            Label_User.Text = "UserName"
            Label_PW.Text = "PassWord"
            Button_Inet.Text = "Connect"

            Label_Inet.Text = Inet_EN
            Label_Ftp.Text = Ftp_EN
        End If
    End Sub


    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged        '主服务器选择时发生事件
        ' Stores "1" as the server number, fills the address and credentials (their TextChanged
        ' handlers set FtpRoot, FtpUser and FtpPassword) and hides manual entry. Button_Inet is
        ' made visible before PerformClick, because PerformClick raises Click only for a button
        ' that can be selected.
        If RadioButton1.Checked = True Then
            Tempkey.SetValue("Server", "1")      '将服务器序号写入注册表
            TextBox_Url.Text = My.Settings.MasterServerUrl
            TextBox_User.Text = "ftpuser"
            TextBox_PW.Text = "YOUR_FTP_PASSWORD"
            Label_Url.Visible = False
            Label_User.Visible = False
            Label_PW.Visible = False
            TextBox_Url.Visible = False
            TextBox_User.Visible = False
            TextBox_PW.Visible = False
            Button_Inet.Visible = True
            Button_Inet.PerformClick()  '主服务器选择时按键按一下，加载下列菜单
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged       '副服务器选择时发生事件
        ' Same steps as the primary server, with "2" and the standby address.
        If RadioButton2.Checked = True Then
            Tempkey.SetValue("Server", "2")      '将服务器序号写入注册表
            TextBox_Url.Text = My.Settings.StandbyServerUrl
            TextBox_User.Text = "ftpuser"
            TextBox_PW.Text = "YOUR_FTP_PASSWORD"
            Label_Url.Visible = False
            Label_User.Visible = False
            Label_PW.Visible = False
            TextBox_Url.Visible = False
            TextBox_User.Visible = False
            TextBox_PW.Visible = False
            Button_Inet.Visible = True
            Button_Inet.PerformClick()  '副服务器选择时按键按一下，加载下列菜单
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged        '试服务器选择时发生事件
        ' The manual server shows empty entry fields and hides Button_Install, so installs stay
        ' blocked until Connect succeeds with the typed values; clearing the boxes also empties
        ' FtpUser and FtpPassword and reduces FtpRoot to the folder suffix.
        If RadioButton3.Checked = True Then
            Tempkey.SetValue("Server", "3")      '将服务器序号写入注册表
            Label_Url.Visible = True
            Label_User.Visible = True
            Label_PW.Visible = True
            TextBox_Url.Visible = True
            TextBox_User.Visible = True
            TextBox_PW.Visible = True

            TextBox_Url.Text = ""
            TextBox_User.Text = ""
            TextBox_PW.Text = ""
            Label_Inet.Text = ""      ' 显示连接标头
            Label_Ftp.Text = ""      ' 显示Ftp标头
            Button_Install.Visible = False

            Button_Inet.Visible = True
        Else
            ' Runs when another server is chosen, hiding manual entry and its Connect button.
            Button_Inet.Visible = False
            Label_Url.Visible = False
            Label_User.Visible = False
            Label_PW.Visible = False
            TextBox_Url.Visible = False
            TextBox_User.Visible = False
            TextBox_PW.Visible = False
        End If
    End Sub

    Private Sub TextBox_Url_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Url.TextChanged
            ' No slash is inserted: an address U becomes U & "JK_ZW2022/", so U must end with "/".
            FtpRoot = TextBox_Url.Text & "JK_ZW" & ZWCAD_Ver & "/"        ' Use edited inet root "ROOT"
    End Sub
    Private Sub TextBox_User_TextChanged(sender As Object, e As EventArgs) Handles TextBox_User.TextChanged
            FtpUser = TextBox_User.Text
    End Sub
    Private Sub TextBox_PW_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PW.TextChanged
            FtpPassword = TextBox_PW.Text
    End Sub
    ''' <summary>
    ''' Requests a detailed listing of FtpName and reports whether FileName appears anywhere in the
    ''' text; it is a substring test, so "JK_Install.exe.old" would also match.
    ''' </summary>
    Private Function FtpFileExists(ByVal FtpName As String, ByVal FileName As String, ByVal UserName As String, ByVal PassWord As String)  '判断服务器上是否存在某文件
        Try
            Dim FtpWe As FtpWebRequest = FtpWebRequest.Create(FtpName) '创建一个用于请求FTP的WebRequest
            FtpWe.Credentials = New NetworkCredential(UserName, PassWord)  '赋值FTP凭证
            FtpWe.Method = WebRequestMethods.Ftp.ListDirectoryDetails    '设置请求的方法为获取FTP目录
            Dim FtpWr As FtpWebResponse = FtpWe.GetResponse()    '创建一个用于接收响应的FtpWebResponse
            Dim FtpWst As Stream = FtpWr.GetResponseStream()   '创建一个用于获取量下载的回应流
            Dim Sr As StreamReader = New StreamReader(FtpWst)     '创建一个读取流的stream对象
            Dim FileList As String = Sr.ReadToEnd()    '读取所有FTP目录
            FtpWr.Close()
            If FileList.Contains(FileName) Then   '如果目录中包含有相应的文件，则返回True
                Return True
            Else
                Return False
            End If
        Catch ex As WebException       '无法连接服务器时按未找到处理
            Return False
        Catch ex As Exception When TypeOf ex Is UriFormatException Or TypeOf ex Is NotSupportedException Or TypeOf ex Is InvalidCastException    '地址不是FTP地址时也按未找到处理
            Return False
        End Try
    End Function
    Private Sub Button_Inet_Click(sender As Object, e As EventArgs) Handles Button_Inet.Click       '服务器选择是，连接Inet，加载安装和更新
        ' Hidden first, so a failed probe leaves installs blocked.
        Button_Install.Visible = False
        Delay(0)  ' 延时一下，也可保证控件生成
        ' With address U this probes U & "JK_ZW2022/APP/" for JK_Install.exe.
        If FtpFileExists(FtpRoot & "APP/", "JK_Install.exe", FtpUser, FtpPassword) Then        '可连接到互连网，则加载安装和更新
            Button_Install.Visible = True
        Else      ' 对于国企新内网需要导入主程序或更新，可加载提示
            If RadioButton_CN.Checked = True Then       '中文
                MsgBox("服务器上未找到安装程序，请与衡水君诚软件开发有限公司联系！")
            Else
                MsgBox("The installer is not found on the server. Please contact Hengshui Lanmenex Software Development Co... ")
            End If
        End If
    End Sub
    Private Sub Button_Install_Click(sender As Object, e As EventArgs) Handles Button_Install.Click
        MsgBox("请点击【安装】或【检查更新】或【开始卸载】")
    End Sub

    Private Sub Button_Uninstall_Click(sender As Object, e As EventArgs) Handles Button_Uninstall.Click
        '定义进程的相关属性，比如创建进程所用的文件，创建进程时所需的参数等等。
        Dim JK_Uninstall = New System.Diagnostics.ProcessStartInfo()
        ' Runs JK_Uninstall.exe from the install folder with the RunAs verb, which asks Windows
        ' for elevation, then closes this form; the marks in SOFTWARE\JK_Uninstall remain in the
        ' registry.
        JK_Uninstall.FileName = ZWPath & "JK_Uninstall.exe"
        '设置以管理员身份运行，否则是不能复制，删除修改** JK00.dll，程序将假死
        JK_Uninstall.Verb = "RunAs"
        JK_Uninstall.LoadUserProfile = True
        System.Diagnostics.Process.Start(JK_Uninstall) '创建一个新的进程
        Me.Close()      '本程序已完成任务，所以结束
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Checking RadioButton1 triggers server selection and the probe; if it were already
        ' checked, no CheckedChanged would fire and no probe would run.
        RadioButton1.Checked = True     '执行所有模块复选框数组循环

        SX_Main()   '可以考虑在本程序安装后一次装载，以提高加载速度

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

    End Sub
End Class
