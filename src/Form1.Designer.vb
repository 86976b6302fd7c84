<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox_PW = New System.Windows.Forms.TextBox()
        Me.TextBox_User = New System.Windows.Forms.TextBox()
        Me.TextBox_Url = New System.Windows.Forms.TextBox()
        Me.Label_PW = New System.Windows.Forms.Label()
        Me.Label_User = New System.Windows.Forms.Label()
        Me.Label_Url = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label_Ftp = New System.Windows.Forms.Label()
        Me.Button_Inet = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox_Server = New System.Windows.Forms.GroupBox()
        Me.Label_Inet = New System.Windows.Forms.Label()
        Me.RadioButton_CN = New System.Windows.Forms.RadioButton()
        Me.RadioButton_EN = New System.Windows.Forms.RadioButton()
        Me.GroupBox_Lang = New System.Windows.Forms.GroupBox()
        Me.Button0 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.Button_Install = New System.Windows.Forms.Button()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Button_U0 = New System.Windows.Forms.Button()
        Me.Button_U1 = New System.Windows.Forms.Button()
        Me.Button_U2 = New System.Windows.Forms.Button()
        Me.Label_U0 = New System.Windows.Forms.Label()
        Me.Label_U1 = New System.Windows.Forms.Label()
        Me.Label_U2 = New System.Windows.Forms.Label()
        Me.Label_U3 = New System.Windows.Forms.Label()
        Me.Button_U3 = New System.Windows.Forms.Button()
        Me.Label_U4 = New System.Windows.Forms.Label()
        Me.Button_U4 = New System.Windows.Forms.Button()
        Me.Label_U5 = New System.Windows.Forms.Label()
        Me.Button_U5 = New System.Windows.Forms.Button()
        Me.Label_U6 = New System.Windows.Forms.Label()
        Me.Button_U6 = New System.Windows.Forms.Button()
        Me.Label_U7 = New System.Windows.Forms.Label()
        Me.Button_U7 = New System.Windows.Forms.Button()
        Me.Label_U8 = New System.Windows.Forms.Label()
        Me.Button_U8 = New System.Windows.Forms.Button()
        Me.Label_U9 = New System.Windows.Forms.Label()
        Me.Button_U9 = New System.Windows.Forms.Button()
        Me.Label_U10 = New System.Windows.Forms.Label()
        Me.Button_U10 = New System.Windows.Forms.Button()
        Me.Button_Uninstall = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Server.SuspendLayout()
        Me.GroupBox_Lang.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(12, 348)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox8.TabIndex = 225
        Me.CheckBox8.Text = "JK08-君控ERP系统"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(12, 312)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox7.TabIndex = 224
        Me.CheckBox7.Text = "JK07-君控静态蒸发率检测上位机"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(12, 276)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox6.TabIndex = 223
        Me.CheckBox6.Text = "JK06-君控微滤机上位机"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(12, 240)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox5.TabIndex = 222
        Me.CheckBox5.Text = "JK05-君控脚轮水平行走试验上位机"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(12, 204)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox4.TabIndex = 221
        Me.CheckBox4.Text = "JK04-君控自动插焊控制系统"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 132)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox2.TabIndex = 219
        Me.CheckBox2.Text = "JK02-君控２轴数据处理系统"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox_PW
        '
        Me.TextBox_PW.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_PW.Location = New System.Drawing.Point(92, 185)
        Me.TextBox_PW.Name = "TextBox_PW"
        Me.TextBox_PW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PW.Size = New System.Drawing.Size(233, 26)
        Me.TextBox_PW.TabIndex = 163
        Me.TextBox_PW.Visible = False
        '
        'TextBox_User
        '
        Me.TextBox_User.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_User.Location = New System.Drawing.Point(92, 153)
        Me.TextBox_User.Name = "TextBox_User"
        Me.TextBox_User.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_User.Size = New System.Drawing.Size(233, 26)
        Me.TextBox_User.TabIndex = 162
        Me.TextBox_User.Visible = False
        '
        'TextBox_Url
        '
        Me.TextBox_Url.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Url.Location = New System.Drawing.Point(92, 121)
        Me.TextBox_Url.Name = "TextBox_Url"
        Me.TextBox_Url.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_Url.Size = New System.Drawing.Size(233, 26)
        Me.TextBox_Url.TabIndex = 161
        Me.TextBox_Url.Visible = False
        '
        'Label_PW
        '
        Me.Label_PW.AutoSize = True
        Me.Label_PW.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_PW.ForeColor = System.Drawing.Color.Black
        Me.Label_PW.Location = New System.Drawing.Point(4, 188)
        Me.Label_PW.Name = "Label_PW"
        Me.Label_PW.Size = New System.Drawing.Size(48, 16)
        Me.Label_PW.TabIndex = 160
        Me.Label_PW.Text = "密码:"
        Me.Label_PW.Visible = False
        '
        'Label_User
        '
        Me.Label_User.AutoSize = True
        Me.Label_User.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_User.ForeColor = System.Drawing.Color.Black
        Me.Label_User.Location = New System.Drawing.Point(4, 156)
        Me.Label_User.Name = "Label_User"
        Me.Label_User.Size = New System.Drawing.Size(64, 16)
        Me.Label_User.TabIndex = 159
        Me.Label_User.Text = "用户名:"
        Me.Label_User.Visible = False
        '
        'Label_Url
        '
        Me.Label_Url.AutoSize = True
        Me.Label_Url.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Url.ForeColor = System.Drawing.Color.Black
        Me.Label_Url.Location = New System.Drawing.Point(4, 124)
        Me.Label_Url.Name = "Label_Url"
        Me.Label_Url.Size = New System.Drawing.Size(48, 16)
        Me.Label_Url.TabIndex = 158
        Me.Label_Url.Text = "地址:"
        Me.Label_Url.Visible = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.White
        Me.RadioButton3.Location = New System.Drawing.Point(6, 86)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(122, 23)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "临时服务器"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 96)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox1.TabIndex = 218
        Me.CheckBox1.Text = "JK01-君控智能拆图批量打印系统"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.White
        Me.RadioButton2.Location = New System.Drawing.Point(6, 57)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(103, 23)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "副服务器"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.White
        Me.RadioButton1.Location = New System.Drawing.Point(6, 28)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(103, 23)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "主服务器"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'Label_Ftp
        '
        Me.Label_Ftp.AutoSize = True
        Me.Label_Ftp.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Ftp.Location = New System.Drawing.Point(176, 57)
        Me.Label_Ftp.Margin = New System.Windows.Forms.Padding(11, 0, 11, 0)
        Me.Label_Ftp.Name = "Label_Ftp"
        Me.Label_Ftp.Size = New System.Drawing.Size(56, 16)
        Me.Label_Ftp.TabIndex = 109
        Me.Label_Ftp.Text = "服务器"
        '
        'Button_Inet
        '
        Me.Button_Inet.BackColor = System.Drawing.Color.Lime
        Me.Button_Inet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Inet.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Inet.ForeColor = System.Drawing.Color.Black
        Me.Button_Inet.Location = New System.Drawing.Point(179, 82)
        Me.Button_Inet.Margin = New System.Windows.Forms.Padding(6)
        Me.Button_Inet.Name = "Button_Inet"
        Me.Button_Inet.Size = New System.Drawing.Size(146, 30)
        Me.Button_Inet.TabIndex = 110
        Me.Button_Inet.Text = "连接"
        Me.Button_Inet.UseVisualStyleBackColor = False
        Me.Button_Inet.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 169)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox3.TabIndex = 220
        Me.CheckBox3.Text = "JK03-君控隧道窖上位机"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(1047, 341)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(258, 41)
        Me.TextBox1.TabIndex = 223
        Me.TextBox1.Text = "衡水君诚软件开发有限公司"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1047, 77)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(258, 258)
        Me.PictureBox1.TabIndex = 221
        Me.PictureBox1.TabStop = False
        '
        'GroupBox_Server
        '
        Me.GroupBox_Server.Controls.Add(Me.TextBox_PW)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_User)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_Url)
        Me.GroupBox_Server.Controls.Add(Me.Label_PW)
        Me.GroupBox_Server.Controls.Add(Me.Label_User)
        Me.GroupBox_Server.Controls.Add(Me.Label_Url)
        Me.GroupBox_Server.Controls.Add(Me.RadioButton3)
        Me.GroupBox_Server.Controls.Add(Me.RadioButton2)
        Me.GroupBox_Server.Controls.Add(Me.RadioButton1)
        Me.GroupBox_Server.Controls.Add(Me.Label_Inet)
        Me.GroupBox_Server.Controls.Add(Me.Label_Ftp)
        Me.GroupBox_Server.Controls.Add(Me.Button_Inet)
        Me.GroupBox_Server.Location = New System.Drawing.Point(1006, 392)
        Me.GroupBox_Server.Name = "GroupBox_Server"
        Me.GroupBox_Server.Size = New System.Drawing.Size(336, 218)
        Me.GroupBox_Server.TabIndex = 222
        Me.GroupBox_Server.TabStop = False
        Me.GroupBox_Server.Text = "请选择服务器"
        '
        'Label_Inet
        '
        Me.Label_Inet.AutoSize = True
        Me.Label_Inet.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Inet.Location = New System.Drawing.Point(176, 32)
        Me.Label_Inet.Margin = New System.Windows.Forms.Padding(11, 0, 11, 0)
        Me.Label_Inet.Name = "Label_Inet"
        Me.Label_Inet.Size = New System.Drawing.Size(56, 16)
        Me.Label_Inet.TabIndex = 108
        Me.Label_Inet.Text = "互联网"
        '
        'RadioButton_CN
        '
        Me.RadioButton_CN.AutoSize = True
        Me.RadioButton_CN.BackColor = System.Drawing.Color.White
        Me.RadioButton_CN.Location = New System.Drawing.Point(77, 26)
        Me.RadioButton_CN.Name = "RadioButton_CN"
        Me.RadioButton_CN.Size = New System.Drawing.Size(65, 23)
        Me.RadioButton_CN.TabIndex = 164
        Me.RadioButton_CN.Text = "中文"
        Me.RadioButton_CN.UseVisualStyleBackColor = False
        '
        'RadioButton_EN
        '
        Me.RadioButton_EN.AutoSize = True
        Me.RadioButton_EN.BackColor = System.Drawing.Color.White
        Me.RadioButton_EN.Location = New System.Drawing.Point(207, 27)
        Me.RadioButton_EN.Name = "RadioButton_EN"
        Me.RadioButton_EN.Size = New System.Drawing.Size(97, 23)
        Me.RadioButton_EN.TabIndex = 209
        Me.RadioButton_EN.Text = "English"
        Me.RadioButton_EN.UseVisualStyleBackColor = False
        '
        'GroupBox_Lang
        '
        Me.GroupBox_Lang.Controls.Add(Me.RadioButton_CN)
        Me.GroupBox_Lang.Controls.Add(Me.RadioButton_EN)
        Me.GroupBox_Lang.Location = New System.Drawing.Point(1011, 12)
        Me.GroupBox_Lang.Name = "GroupBox_Lang"
        Me.GroupBox_Lang.Size = New System.Drawing.Size(323, 59)
        Me.GroupBox_Lang.TabIndex = 224
        Me.GroupBox_Lang.TabStop = False
        Me.GroupBox_Lang.Text = "语言"
        '
        'Button0
        '
        Me.Button0.Location = New System.Drawing.Point(462, 60)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(100, 30)
        Me.Button0.TabIndex = 248
        Me.Button0.Text = "安装"
        Me.Button0.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(368, 420)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 30)
        Me.Label10.TabIndex = 247
        Me.Label10.Text = "未安装"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(462, 420)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 30)
        Me.Button10.TabIndex = 246
        Me.Button10.Text = "安装"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(368, 384)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 30)
        Me.Label9.TabIndex = 245
        Me.Label9.Text = "未安装"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(462, 384)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 30)
        Me.Button9.TabIndex = 244
        Me.Button9.Text = "安装"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(368, 348)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 30)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "未安装"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(462, 348)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 30)
        Me.Button8.TabIndex = 242
        Me.Button8.Text = "安装"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(368, 312)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 30)
        Me.Label7.TabIndex = 241
        Me.Label7.Text = "未安装"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(462, 312)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 30)
        Me.Button7.TabIndex = 240
        Me.Button7.Text = "安装"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(368, 276)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 30)
        Me.Label6.TabIndex = 239
        Me.Label6.Text = "未安装"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(462, 276)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 30)
        Me.Button6.TabIndex = 238
        Me.Button6.Text = "安装"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(368, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 30)
        Me.Label5.TabIndex = 237
        Me.Label5.Text = "未安装"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(462, 240)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 30)
        Me.Button5.TabIndex = 236
        Me.Button5.Text = "安装"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(368, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 30)
        Me.Label4.TabIndex = 235
        Me.Label4.Text = "未安装"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(462, 204)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 30)
        Me.Button4.TabIndex = 234
        Me.Button4.Text = "安装"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(368, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 30)
        Me.Label3.TabIndex = 233
        Me.Label3.Text = "未安装"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(462, 168)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 30)
        Me.Button3.TabIndex = 232
        Me.Button3.Text = "安装"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(368, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 30)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "未安装"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(462, 132)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 30)
        Me.Button2.TabIndex = 230
        Me.Button2.Text = "安装"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(368, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 30)
        Me.Label1.TabIndex = 229
        Me.Label1.Text = "未安装"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(462, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 30)
        Me.Button1.TabIndex = 228
        Me.Button1.Text = "安装"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(12, 384)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox9.TabIndex = 227
        Me.CheckBox9.Text = "JK09-"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox0
        '
        Me.CheckBox0.Location = New System.Drawing.Point(12, 60)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox0.TabIndex = 226
        Me.CheckBox0.Text = "JK00-君控设置模块（本模块）"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'Button_Install
        '
        Me.Button_Install.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Install.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Install.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Install.ForeColor = System.Drawing.SystemColors.Control
        Me.Button_Install.Location = New System.Drawing.Point(1006, 628)
        Me.Button_Install.Name = "Button_Install"
        Me.Button_Install.Size = New System.Drawing.Size(325, 40)
        Me.Button_Install.TabIndex = 220
        Me.Button_Install.UseVisualStyleBackColor = False
        Me.Button_Install.Visible = False
        '
        'Label0
        '
        Me.Label0.Location = New System.Drawing.Point(368, 60)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(70, 30)
        Me.Label0.TabIndex = 249
        Me.Label0.Text = "未安装"
        Me.Label0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label
        '
        Me.Label.Location = New System.Drawing.Point(12, 9)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(300, 30)
        Me.Label.TabIndex = 250
        Me.Label.Text = "请勾选随ZWCAD自动启动的模块："
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(12, 420)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(350, 30)
        Me.CheckBox10.TabIndex = 251
        Me.CheckBox10.Text = "JK10-"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Button_U0
        '
        Me.Button_U0.Location = New System.Drawing.Point(568, 60)
        Me.Button_U0.Name = "Button_U0"
        Me.Button_U0.Size = New System.Drawing.Size(100, 30)
        Me.Button_U0.TabIndex = 253
        Me.Button_U0.Text = "卸载"
        Me.Button_U0.UseVisualStyleBackColor = True
        '
        'Button_U1
        '
        Me.Button_U1.Location = New System.Drawing.Point(568, 96)
        Me.Button_U1.Name = "Button_U1"
        Me.Button_U1.Size = New System.Drawing.Size(100, 30)
        Me.Button_U1.TabIndex = 254
        Me.Button_U1.Text = "卸载"
        Me.Button_U1.UseVisualStyleBackColor = True
        '
        'Button_U2
        '
        Me.Button_U2.Location = New System.Drawing.Point(568, 132)
        Me.Button_U2.Name = "Button_U2"
        Me.Button_U2.Size = New System.Drawing.Size(100, 30)
        Me.Button_U2.TabIndex = 255
        Me.Button_U2.Text = "卸载"
        Me.Button_U2.UseVisualStyleBackColor = True
        '
        'Label_U0
        '
        Me.Label_U0.BackColor = System.Drawing.Color.Red
        Me.Label_U0.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U0.ForeColor = System.Drawing.Color.White
        Me.Label_U0.Location = New System.Drawing.Point(674, 60)
        Me.Label_U0.Name = "Label_U0"
        Me.Label_U0.Size = New System.Drawing.Size(320, 30)
        Me.Label_U0.TabIndex = 256
        Me.Label_U0.Text = "请点击【开始卸载】按钮……"
        Me.Label_U0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_U1
        '
        Me.Label_U1.BackColor = System.Drawing.Color.Red
        Me.Label_U1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U1.ForeColor = System.Drawing.Color.White
        Me.Label_U1.Location = New System.Drawing.Point(674, 96)
        Me.Label_U1.Name = "Label_U1"
        Me.Label_U1.Size = New System.Drawing.Size(320, 30)
        Me.Label_U1.TabIndex = 257
        Me.Label_U1.Text = "请点击【开始卸载】按钮……"
        Me.Label_U1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_U2
        '
        Me.Label_U2.BackColor = System.Drawing.Color.Red
        Me.Label_U2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U2.ForeColor = System.Drawing.Color.White
        Me.Label_U2.Location = New System.Drawing.Point(674, 132)
        Me.Label_U2.Name = "Label_U2"
        Me.Label_U2.Size = New System.Drawing.Size(320, 30)
        Me.Label_U2.TabIndex = 258
        Me.Label_U2.Text = "请点击【开始卸载】按钮……"
        Me.Label_U2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_U3
        '
        Me.Label_U3.BackColor = System.Drawing.Color.Red
        Me.Label_U3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U3.ForeColor = System.Drawing.Color.White
        Me.Label_U3.Location = New System.Drawing.Point(674, 168)
        Me.Label_U3.Name = "Label_U3"
        Me.Label_U3.Size = New System.Drawing.Size(320, 30)
        Me.Label_U3.TabIndex = 260
        Me.Label_U3.Text = "请点击【开始卸载】按钮……"
        Me.Label_U3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U3
        '
        Me.Button_U3.Location = New System.Drawing.Point(568, 168)
        Me.Button_U3.Name = "Button_U3"
        Me.Button_U3.Size = New System.Drawing.Size(100, 30)
        Me.Button_U3.TabIndex = 259
        Me.Button_U3.Text = "卸载"
        Me.Button_U3.UseVisualStyleBackColor = True
        '
        'Label_U4
        '
        Me.Label_U4.BackColor = System.Drawing.Color.Red
        Me.Label_U4.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U4.ForeColor = System.Drawing.Color.White
        Me.Label_U4.Location = New System.Drawing.Point(674, 204)
        Me.Label_U4.Name = "Label_U4"
        Me.Label_U4.Size = New System.Drawing.Size(320, 30)
        Me.Label_U4.TabIndex = 262
        Me.Label_U4.Text = "请点击【开始卸载】按钮……"
        Me.Label_U4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U4
        '
        Me.Button_U4.Location = New System.Drawing.Point(568, 204)
        Me.Button_U4.Name = "Button_U4"
        Me.Button_U4.Size = New System.Drawing.Size(100, 30)
        Me.Button_U4.TabIndex = 261
        Me.Button_U4.Text = "卸载"
        Me.Button_U4.UseVisualStyleBackColor = True
        '
        'Label_U5
        '
        Me.Label_U5.BackColor = System.Drawing.Color.Red
        Me.Label_U5.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U5.ForeColor = System.Drawing.Color.White
        Me.Label_U5.Location = New System.Drawing.Point(674, 240)
        Me.Label_U5.Name = "Label_U5"
        Me.Label_U5.Size = New System.Drawing.Size(320, 30)
        Me.Label_U5.TabIndex = 264
        Me.Label_U5.Text = "请点击【开始卸载】按钮……"
        Me.Label_U5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U5
        '
        Me.Button_U5.Location = New System.Drawing.Point(568, 240)
        Me.Button_U5.Name = "Button_U5"
        Me.Button_U5.Size = New System.Drawing.Size(100, 30)
        Me.Button_U5.TabIndex = 263
        Me.Button_U5.Text = "卸载"
        Me.Button_U5.UseVisualStyleBackColor = True
        '
        'Label_U6
        '
        Me.Label_U6.BackColor = System.Drawing.Color.Red
        Me.Label_U6.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U6.ForeColor = System.Drawing.Color.White
        Me.Label_U6.Location = New System.Drawing.Point(674, 276)
        Me.Label_U6.Name = "Label_U6"
        Me.Label_U6.Size = New System.Drawing.Size(320, 30)
        Me.Label_U6.TabIndex = 266
        Me.Label_U6.Text = "请点击【开始卸载】按钮……"
        Me.Label_U6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U6
        '
        Me.Button_U6.Location = New System.Drawing.Point(568, 276)
        Me.Button_U6.Name = "Button_U6"
        Me.Button_U6.Size = New System.Drawing.Size(100, 30)
        Me.Button_U6.TabIndex = 265
        Me.Button_U6.Text = "卸载"
        Me.Button_U6.UseVisualStyleBackColor = True
        '
        'Label_U7
        '
        Me.Label_U7.BackColor = System.Drawing.Color.Red
        Me.Label_U7.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U7.ForeColor = System.Drawing.Color.White
        Me.Label_U7.Location = New System.Drawing.Point(674, 312)
        Me.Label_U7.Name = "Label_U7"
        Me.Label_U7.Size = New System.Drawing.Size(320, 30)
        Me.Label_U7.TabIndex = 268
        Me.Label_U7.Text = "请点击【开始卸载】按钮……"
        Me.Label_U7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U7
        '
        Me.Button_U7.Location = New System.Drawing.Point(568, 312)
        Me.Button_U7.Name = "Button_U7"
        Me.Button_U7.Size = New System.Drawing.Size(100, 30)
        Me.Button_U7.TabIndex = 267
        Me.Button_U7.Text = "卸载"
        Me.Button_U7.UseVisualStyleBackColor = True
        '
        'Label_U8
        '
        Me.Label_U8.BackColor = System.Drawing.Color.Red
        Me.Label_U8.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U8.ForeColor = System.Drawing.Color.White
        Me.Label_U8.Location = New System.Drawing.Point(674, 348)
        Me.Label_U8.Name = "Label_U8"
        Me.Label_U8.Size = New System.Drawing.Size(320, 30)
        Me.Label_U8.TabIndex = 270
        Me.Label_U8.Text = "请点击【开始卸载】按钮……"
        Me.Label_U8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U8
        '
        Me.Button_U8.Location = New System.Drawing.Point(568, 348)
        Me.Button_U8.Name = "Button_U8"
        Me.Button_U8.Size = New System.Drawing.Size(100, 30)
        Me.Button_U8.TabIndex = 269
        Me.Button_U8.Text = "卸载"
        Me.Button_U8.UseVisualStyleBackColor = True
        '
        'Label_U9
        '
        Me.Label_U9.BackColor = System.Drawing.Color.Red
        Me.Label_U9.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U9.ForeColor = System.Drawing.Color.White
        Me.Label_U9.Location = New System.Drawing.Point(674, 384)
        Me.Label_U9.Name = "Label_U9"
        Me.Label_U9.Size = New System.Drawing.Size(320, 30)
        Me.Label_U9.TabIndex = 272
        Me.Label_U9.Text = "请点击【开始卸载】按钮……"
        Me.Label_U9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U9
        '
        Me.Button_U9.Location = New System.Drawing.Point(568, 384)
        Me.Button_U9.Name = "Button_U9"
        Me.Button_U9.Size = New System.Drawing.Size(100, 30)
        Me.Button_U9.TabIndex = 271
        Me.Button_U9.Text = "卸载"
        Me.Button_U9.UseVisualStyleBackColor = True
        '
        'Label_U10
        '
        Me.Label_U10.BackColor = System.Drawing.Color.Red
        Me.Label_U10.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_U10.ForeColor = System.Drawing.Color.White
        Me.Label_U10.Location = New System.Drawing.Point(674, 420)
        Me.Label_U10.Name = "Label_U10"
        Me.Label_U10.Size = New System.Drawing.Size(320, 30)
        Me.Label_U10.TabIndex = 274
        Me.Label_U10.Text = "请点击【开始卸载】按钮……"
        Me.Label_U10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_U10
        '
        Me.Button_U10.Location = New System.Drawing.Point(568, 420)
        Me.Button_U10.Name = "Button_U10"
        Me.Button_U10.Size = New System.Drawing.Size(100, 30)
        Me.Button_U10.TabIndex = 273
        Me.Button_U10.Text = "卸载"
        Me.Button_U10.UseVisualStyleBackColor = True
        '
        'Button_Uninstall
        '
        Me.Button_Uninstall.Location = New System.Drawing.Point(568, 9)
        Me.Button_Uninstall.Name = "Button_Uninstall"
        Me.Button_Uninstall.Size = New System.Drawing.Size(426, 30)
        Me.Button_Uninstall.TabIndex = 275
        Me.Button_Uninstall.Text = "开始卸载"
        Me.Button_Uninstall.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 689)
        Me.Controls.Add(Me.Button_Uninstall)
        Me.Controls.Add(Me.Label_U10)
        Me.Controls.Add(Me.Button_U10)
        Me.Controls.Add(Me.Label_U9)
        Me.Controls.Add(Me.Button_U9)
        Me.Controls.Add(Me.Label_U8)
        Me.Controls.Add(Me.Button_U8)
        Me.Controls.Add(Me.Label_U7)
        Me.Controls.Add(Me.Button_U7)
        Me.Controls.Add(Me.Label_U6)
        Me.Controls.Add(Me.Button_U6)
        Me.Controls.Add(Me.Label_U5)
        Me.Controls.Add(Me.Button_U5)
        Me.Controls.Add(Me.Label_U4)
        Me.Controls.Add(Me.Button_U4)
        Me.Controls.Add(Me.Label_U3)
        Me.Controls.Add(Me.Button_U3)
        Me.Controls.Add(Me.Label_U2)
        Me.Controls.Add(Me.Label_U1)
        Me.Controls.Add(Me.Label_U0)
        Me.Controls.Add(Me.Button_U2)
        Me.Controls.Add(Me.Button_U1)
        Me.Controls.Add(Me.Button_U0)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.Label0)
        Me.Controls.Add(Me.Button0)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox_Server)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.GroupBox_Lang)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button_Install)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CheckBox0)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Server.ResumeLayout(False)
        Me.GroupBox_Server.PerformLayout()
        Me.GroupBox_Lang.ResumeLayout(False)
        Me.GroupBox_Lang.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents TextBox_PW As TextBox
    Friend WithEvents TextBox_User As TextBox
    Friend WithEvents TextBox_Url As TextBox
    Friend WithEvents Label_PW As Label
    Friend WithEvents Label_User As Label
    Friend WithEvents Label_Url As Label
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label_Ftp As Label
    Friend WithEvents Button_Inet As Button
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents GroupBox_Server As GroupBox
    Friend WithEvents Label_Inet As Label
    Friend WithEvents RadioButton_CN As RadioButton
    Friend WithEvents RadioButton_EN As RadioButton
    Friend WithEvents GroupBox_Lang As GroupBox
    Friend WithEvents CheckBox0 As CheckBox
    Friend WithEvents Button_Install As Button
    Friend WithEvents Button0 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Button10 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents Label0 As Label
    Friend WithEvents Label As Label
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents Button_U0 As Button
    Friend WithEvents Button_U1 As Button
    Friend WithEvents Button_U2 As Button
    Friend WithEvents Label_U0 As Label
    Friend WithEvents Label_U1 As Label
    Friend WithEvents Label_U2 As Label
    Friend WithEvents Label_U3 As Label
    Friend WithEvents Button_U3 As Button
    Friend WithEvents Label_U4 As Label
    Friend WithEvents Button_U4 As Button
    Friend WithEvents Label_U5 As Label
    Friend WithEvents Button_U5 As Button
    Friend WithEvents Label_U6 As Label
    Friend WithEvents Button_U6 As Button
    Friend WithEvents Label_U7 As Label
    Friend WithEvents Button_U7 As Button
    Friend WithEvents Label_U8 As Label
    Friend WithEvents Button_U8 As Button
    Friend WithEvents Label_U9 As Label
    Friend WithEvents Button_U9 As Button
    Friend WithEvents Label_U10 As Label
    Friend WithEvents Button_U10 As Button
    Friend WithEvents Button_Uninstall As Button
    Friend WithEvents Timer1 As Timer
End Class
