Imports Microsoft.Win32
Imports System.IO
Imports System.Net
Imports System.Text
''' <summary>
''' Update-checker form. On load it reads the installed module name and current version from the
''' user's registry key and downloads a version text file from the FTP folder of the chosen server.
''' If the server's version is higher and its .dll is present, it enables the install button. The
''' server radio buttons fill the URL, user and password boxes, and their TextChanged handlers copy
''' them into FtpRoot, FtpUser and FtpPassword, so every FTP call depends on a server having been
''' selected first.
''' </summary>
Public Class Form2
    Dim key As RegistryKey
    Dim subkey As RegistryKey
    ''' <summary>
    ''' Opened in Load as HKCU\SOFTWARE\JK_Temp. Install and NowVer are read from it, and Server,
    ''' Lang, NewVer and the "3_" entries are written back to it.
    ''' </summary>
    Dim Tempkey As RegistryKey
    Dim OS_Lang As String = ""
    Dim Inet_CN As String = ""
    Dim Inet_EN As String = ""
    Dim Ftp_CN As String = ""
    Dim Ftp_EN As String = ""
    Dim DesktopPath As String
    Dim FtpRoot As String
    Dim FtpUser As String
    Dim FtpPassword As String
    ''' <summary>
    ''' Read from the Install registry value and used both as the FTP subfolder name and as the base
    ''' name of the .txt and .dll files.
    ''' </summary>
    Dim JKX As String
    Dim ZWCAD_Ver As String
    Private Declare Function GetSystemDefaultLCID Lib "kernel32" () As Integer
    Public Declare Function GetTickCount Lib "kernel32" () As Long
    ''' <summary>
    ''' Both versions are Doubles parsed with Val, so "1.10" and "1.1" compare equal and 2 counts as
    ''' newer than 1.9.
    ''' </summary>
    Dim NowVer As Double
    Dim NewVer As Double
    ''' <summary>
    ''' Spins until more than HowLong milliseconds have passed, calling DoEvents so pending repaints
    ''' (such as a just-hidden button) appear before a blocking FTP call. Other event handlers can
    ''' also run during the wait.
    ''' </summary>
    Private Sub Delay(ByVal HowLong As Long)
        Dim StartT As Long
        StartT = My.Computer.Clock.TickCount
        Do
            Application.DoEvents()
        Loop Until StartT + HowLong < My.Computer.Clock.TickCount
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ZWCAD_Ver = "2022"
        key = Registry.CurrentUser
        ' CreateSubKey opens the key writable, creating it if absent, so the SetValue calls in the
        ' handlers below can succeed.
        Tempkey = key.CreateSubKey("SOFTWARE\JK_Temp")
        JKX = Tempkey.GetValue("Install")
        NowVer = Val(Tempkey.GetValue("NowVer"))
        DesktopPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If Microsoft.VisualBasic.Right(DesktopPath, 1) <> "\" Then DesktopPath = DesktopPath + "\"
        ' Checking CN raises CheckedChanged, so ChangeLang sets the Chinese captions before the
        ' version text below overwrites the window and button text.
        RadioButton_CN.Checked = True
        ' A WinForms radio button checks itself when it gains focus. This runs
        ' RadioButton1_CheckedChanged, which fills the server boxes and sets FtpRoot and the
        ' credentials before the lookup below.
        Me.ActiveControl = RadioButton1
        Call Delay(100)
        If FtpFileExists(FtpRoot + JKX + "/", JKX + ".txt", FtpUser, FtpPassword) Then
            Me.Text = "JK_UPDATE_正在从样例服务器查询最新版本信息……"
            ' Saves a copy on the desktop with the progress dialog shown, a 5000 ms connection
            ' timeout and overwrite enabled.
            My.Computer.Network.DownloadFile(FtpRoot + JKX + "/" + JKX + ".txt", DesktopPath + JKX + ".txt", FtpUser, FtpPassword, True, 5000, True)

            ' The first line holds the version. Val reads only its leading number, so "1.25 notes"
            ' gives 1.25.
            Dim sr As StreamReader = New StreamReader(DesktopPath + JKX + ".txt", Encoding.GetEncoding("UTF-8"))
            TextBox_Info.Text = sr.ReadLine() & vbCrLf
            NewVer = Val(TextBox_Info.Text)
            ' The remaining lines are appended as release notes until Peek reports the end of the
            ' stream.
            While sr.Peek() > 0
                TextBox_Info.Text = TextBox_Info.Text + sr.ReadLine() & vbCrLf
            End While
            TextBox_Info.SelectionStart = 0
            '读取完立即关闭流
            sr.Close()
            sr = Nothing
            TextBox_Info.SelectionStart = 0
            ' The stream is closed just above, which releases the file handle so this delete can
            ' succeed.
            File.Delete(DesktopPath + JKX + ".txt")

            ' The download is only offered when the .dll is also listed. Otherwise the button
            ' stays disabled with a not-found message.
            If NewVer > NowVer Then
                Me.Text = JKX & "——当前版本：" & "Ver_" & NowVer & "，最新版本：" & "Ver_" & NewVer
                If FtpFileExists(FtpRoot + JKX + "/", JKX + ".dll", FtpUser, FtpPassword) Then
                    Button_Install.Text = "下载最新" + JKX + "_Ver_" & NewVer
                    Button_Install.Enabled = True
                    Button_Install.BackColor = Color.Lime
                Else
                    Me.Text = "服务器不存在本模块程序"
                    Button_Install.Text = "服务器不存在本模块程序"
                    Button_Install.Enabled = False
                    Button_Install.BackColor = Color.LightGray
                End If

            Else
                Me.Text = JKX & "——当前版本 " & "Ver_" & NowVer & " 已是最新版本"
                Button_Install.Text = JKX + "当前版本已是最新版本"
                Button_Install.Enabled = False
                Button_Install.BackColor = Color.LightGray
            End If
        Else
            Button_Install.Visible = False
            Me.Text = "JK_UPDATE_样例服务器上未查询到最新版本信息！"
            MsgBox("样例服务器上未查询到最新版本信息！")
        End If


    End Sub
    ''' <summary>
    ''' Switching language raises CheckedChanged on both buttons, so ChangeLang runs twice. It reads
    ''' only the current state, so both runs give the same captions.
    ''' </summary>
    Private Sub RadioButton_CN_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_CN.CheckedChanged
        ChangeLang()
    End Sub
    Private Sub RadioButton_EN_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_EN.CheckedChanged
        ChangeLang()
    End Sub
    ''' <summary>
    ''' This resets Button_Install.Text to a generic caption, replacing the version text Load put
    ''' there whenever the language is changed later.
    ''' </summary>
    Sub ChangeLang()
        If RadioButton_CN.Checked = True Then
            TextBox1.Text = "样例工作室"
            GroupBox_Lang.Text = "语言"
            GroupBox_Server.Text = "请选择服务器"
            RadioButton1.Text = "主服务器"
            RadioButton2.Text = "副服务器"
            RadioButton3.Text = "临时服务器"
            Label_Url.Text = "地址："
            Label_User.Text = "用户："
            Label_PW.Text = "密码："
            Button_Install.Text = "更新"
            Button_Inet.Text = "连接"
            Label_Inet.Text = Inet_CN
            Label_Ftp.Text = Ftp_CN
        Else
            TextBox1.Text = "Sample Studio"
            GroupBox_Lang.Text = "Language"
            GroupBox_Server.Text = "Please select a server"
            RadioButton1.Text = "Master Server"
            RadioButton2.Text = "Standby Server"
            RadioButton3.Text = "Staging Server"
            Label_Url.Text = "Address"
            Label_User.Text = "UserName"
            Label_PW.Text = "PassWord"
            Button_Install.Text = "Update"
            Button_Inet.Text = "Connect"
            Label_Inet.Text = Inet_EN
            Label_Ftp.Text = Ftp_EN
        End If
    End Sub
    Private Sub TextBox_Url_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Url.TextChanged
        FtpRoot = TextBox_Url.Text + "JK_ZW" + ZWCAD_Ver + "/"
    End Sub
    Private Sub TextBox_User_TextChanged(sender As Object, e As EventArgs) Handles TextBox_User.TextChanged
        FtpUser = TextBox_User.Text
    End Sub
    Private Sub TextBox_PW_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PW.TextChanged
        FtpPassword = TextBox_PW.Text
    End Sub
    ''' <summary>
    ''' Lists the directory in detail and does a plain substring search for FileName. Network or FTP
    ''' errors, a malformed URI, an unsupported scheme, or a non-FTP request from WebRequest.Create
    ''' all make it return False instead of throwing.
    ''' </summary>
    Private Function FtpFileExists(FtpName As String, FileName As String, UserName As String, PassWord As String)
        Try
            Dim req As FtpWebRequest = WebRequest.Create(FtpName)
            req.Credentials = New NetworkCredential(UserName, PassWord)
            req.Method = WebRequestMethods.Ftp.ListDirectoryDetails
            Using res As FtpWebResponse = req.GetResponse()
                Dim stream As Stream = res.GetResponseStream()
                Dim sr As StreamReader = New StreamReader(stream)
                If sr.ReadToEnd.Contains(FileName) Then
                    Return True
                Else
                    Return False
                End If
            End Using
        Catch ex As WebException
            Return False
        Catch ex As Exception When TypeOf ex Is UriFormatException Or TypeOf ex Is NotSupportedException Or TypeOf ex Is InvalidCastException
            Return False
        End Try
    End Function
    Private Sub Button_Inet_Click(sender As Object, e As EventArgs) Handles Button_Inet.Click
        ' The button is hidden first and the delay lets that repaint, so it only reappears once
        ' the installer has been found under APP/.
        Button_Install.Visible = False
        Call Delay(100)
        If FtpFileExists(FtpRoot + "APP/", "JK_Install.exe", FtpUser, FtpPassword) Then
            Button_Install.Visible = True
        Else
            If RadioButton_CN.Checked = True Then
                MsgBox("服务器上未找到安装程序，请与样例工作室联系！")
            Else
                MsgBox("The installer is not found on the server. Please contact Sample Studio... ")
            End If

        End If

    End Sub
    Private Sub Button_Install_Click(sender As Object, e As EventArgs) Handles Button_Install.Click
        Button_Install.Visible = False
        Call Delay(100)
        If FtpFileExists(FtpRoot + "APP/", "JK_Install.exe", FtpUser, FtpPassword) Then
            ' Shows a warning while a process named "360tray" is running.
            If System.Diagnostics.Process.GetProcessesByName("360tray").Length > 0 Then
                If RadioButton_CN.Checked = True Then
                    MsgBox("360安全软件正在运行，请先关闭360安全软件后再继续安装。")
                Else
                    MsgBox("360 security SOFTWARE is running. Please close 360 security SOFTWARE before continuing installation.")
                End If
            End If
            ' The process is checked again after the message box closes, so if it is ended before
            ' OK is pressed, installation goes ahead. Otherwise the button comes back for another
            ' try.
            If System.Diagnostics.Process.GetProcessesByName("360tray").Length > 0 Then
                Button_Install.Visible = True
            Else
                ' The target version, language and, for the custom server only, its address and
                ' credentials are stored in the registry before the installer is fetched.
                Tempkey.SetValue("NewVer", NewVer)
                If RadioButton_CN.Checked = True Then
                    Tempkey.SetValue("Lang", "CN")
                Else
                    Tempkey.SetValue("Lang", "EN")
                End If
                If RadioButton3.Checked Then
                    Tempkey.SetValue("3_Url", TextBox_Url.Text)
                    Tempkey.SetValue("3_User", FtpUser)
                    Tempkey.SetValue("3_PW", FtpPassword)
                End If
                ' Overwrites any earlier copy at the fixed path, with no progress dialog and a
                ' 5000 ms timeout.
                My.Computer.Network.DownloadFile(FtpRoot + "APP/JK_Install.exe", "C:\temp\JK_Install.exe", FtpUser, FtpPassword, False, 5000, True)
                Call Delay(100)
                Dim tempStartInfo As ProcessStartInfo = New ProcessStartInfo
                tempStartInfo.FileName = "C:\temp\JK_Install.exe"
                ' The RunAs verb asks for elevation through the UAC prompt. Declining it makes
                ' Process.Start raise an exception, which is not caught here.
                tempStartInfo.Verb = "RunAs"
                tempStartInfo.LoadUserProfile = True
                System.Diagnostics.Process.Start(tempStartInfo)
                Call Delay(100)
                ' The form closes once the installer has been started.
                Me.Close()
            End If
        Else
            If RadioButton_CN.Checked = True Then
                MsgBox("服务器上未找到安装程序，请与样例工作室联系！")
            Else
                MsgBox("The installer is not found on the server. Please contact Sample Studio... ")
            End If
            Button_Install.Visible = False
        End If
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            Tempkey.SetValue("Server", "1")
            ' Setting these boxes raises their TextChanged handlers, which update FtpRoot, FtpUser
            ' and FtpPassword before the PerformClick below checks for the installer.
            TextBox_Url.Text = My.Settings.MasterServerUrl
            TextBox_User.Text = "<FTP_USER>"
            TextBox_PW.Text = "<FTP_PASSWORD>"
            Label_Url.Visible = False
            Label_User.Visible = False
            Label_PW.Visible = False
            TextBox_Url.Visible = False
            TextBox_User.Visible = False
            TextBox_PW.Visible = False
            Button_Inet.Visible = True
            ' Makes Connect visible and then triggers it, so choosing a preset server checks for
            ' the installer immediately.
            Button_Inet.PerformClick()
        End If
    End Sub
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            Tempkey.SetValue("Server", "2")
            ' Same flow as the master server, but reading the standby URL from settings.
            TextBox_Url.Text = My.Settings.StandbyServerUrl
            TextBox_User.Text = "<FTP_USER>"
            TextBox_PW.Text = "<FTP_PASSWORD>"
            Label_Url.Visible = False
            Label_User.Visible = False
            Label_PW.Visible = False
            TextBox_Url.Visible = False
            TextBox_User.Visible = False
            TextBox_PW.Visible = False
            Button_Inet.Visible = True
            Button_Inet.PerformClick()
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        ' A custom server shows and empties the entry boxes and hides Install. The user must type
        ' the address and credentials and press Connect.
        If RadioButton3.Checked = True Then
            Tempkey.SetValue("Server", "3")
            Label_Url.Visible = True
            Label_User.Visible = True
            Label_PW.Visible = True
            TextBox_Url.Visible = True
            TextBox_User.Visible = True
            TextBox_PW.Visible = True
            TextBox_Url.Text = ""
            TextBox_User.Text = ""
            TextBox_PW.Text = ""
            Label_Inet.Text = ""
            Label_Ftp.Text = ""
            Button_Install.Visible = False
            Button_Inet.Visible = True
        Else
            ' Runs when another server is chosen. It hides the manual entry boxes and the Connect
            ' button.
            Button_Inet.Visible = False
            Label_Url.Visible = False
            Label_User.Visible = False
            Label_PW.Visible = False
            TextBox_Url.Visible = False
            TextBox_User.Visible = False
            TextBox_PW.Visible = False
        End If
    End Sub
End Class
