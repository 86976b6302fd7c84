<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox_Server = New System.Windows.Forms.GroupBox()
        Me.TextBox_PW = New System.Windows.Forms.TextBox()
        Me.TextBox_User = New System.Windows.Forms.TextBox()
        Me.TextBox_Url = New System.Windows.Forms.TextBox()
        Me.Label_PW = New System.Windows.Forms.Label()
        Me.Label_User = New System.Windows.Forms.Label()
        Me.Label_Url = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label_Inet = New System.Windows.Forms.Label()
        Me.Label_Ftp = New System.Windows.Forms.Label()
        Me.Button_Inet = New System.Windows.Forms.Button()
        Me.GroupBox_Lang = New System.Windows.Forms.GroupBox()
        Me.RadioButton_CN = New System.Windows.Forms.RadioButton()
        Me.RadioButton_EN = New System.Windows.Forms.RadioButton()
        Me.Button_Install = New System.Windows.Forms.Button()
        Me.TextBox_Info = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Server.SuspendLayout()
        Me.GroupBox_Lang.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(1043, 341)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(258, 41)
        Me.TextBox1.TabIndex = 228
        Me.TextBox1.Text = "样例工作室"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1043, 77)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(258, 258)
        Me.PictureBox1.TabIndex = 226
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
        Me.GroupBox_Server.Location = New System.Drawing.Point(996, 404)
        Me.GroupBox_Server.Name = "GroupBox_Server"
        Me.GroupBox_Server.Size = New System.Drawing.Size(342, 218)
        Me.GroupBox_Server.TabIndex = 227
        Me.GroupBox_Server.TabStop = False
        Me.GroupBox_Server.Text = "请选择服务器"
        '
        'TextBox_PW
        '
        Me.TextBox_PW.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_PW.Location = New System.Drawing.Point(92, 185)
        Me.TextBox_PW.Name = "TextBox_PW"
        Me.TextBox_PW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PW.Size = New System.Drawing.Size(233, 26)
        Me.TextBox_PW.TabIndex = 163
        '
        'TextBox_User
        '
        Me.TextBox_User.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_User.Location = New System.Drawing.Point(92, 153)
        Me.TextBox_User.Name = "TextBox_User"
        Me.TextBox_User.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_User.Size = New System.Drawing.Size(233, 26)
        Me.TextBox_User.TabIndex = 162
        '
        'TextBox_Url
        '
        Me.TextBox_Url.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_Url.Location = New System.Drawing.Point(92, 121)
        Me.TextBox_Url.Name = "TextBox_Url"
        Me.TextBox_Url.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_Url.Size = New System.Drawing.Size(233, 26)
        Me.TextBox_Url.TabIndex = 161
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
        'GroupBox_Lang
        '
        Me.GroupBox_Lang.Controls.Add(Me.RadioButton_CN)
        Me.GroupBox_Lang.Controls.Add(Me.RadioButton_EN)
        Me.GroupBox_Lang.Location = New System.Drawing.Point(996, 12)
        Me.GroupBox_Lang.Name = "GroupBox_Lang"
        Me.GroupBox_Lang.Size = New System.Drawing.Size(342, 59)
        Me.GroupBox_Lang.TabIndex = 229
        Me.GroupBox_Lang.TabStop = False
        Me.GroupBox_Lang.Text = "语言"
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
        'Button_Install
        '
        Me.Button_Install.BackColor = System.Drawing.Color.Lime
        Me.Button_Install.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Install.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Install.Location = New System.Drawing.Point(996, 628)
        Me.Button_Install.Name = "Button_Install"
        Me.Button_Install.Size = New System.Drawing.Size(342, 49)
        Me.Button_Install.TabIndex = 225
        Me.Button_Install.Text = "更新本模块"
        Me.Button_Install.UseVisualStyleBackColor = False
        Me.Button_Install.Visible = False
        '
        'TextBox_Info
        '
        Me.TextBox_Info.Location = New System.Drawing.Point(12, 12)
        Me.TextBox_Info.Multiline = True
        Me.TextBox_Info.Name = "TextBox_Info"
        Me.TextBox_Info.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Info.Size = New System.Drawing.Size(978, 665)
        Me.TextBox_Info.TabIndex = 230
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 689)
        Me.Controls.Add(Me.TextBox_Info)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox_Server)
        Me.Controls.Add(Me.GroupBox_Lang)
        Me.Controls.Add(Me.Button_Install)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Server.ResumeLayout(False)
        Me.GroupBox_Server.PerformLayout()
        Me.GroupBox_Lang.ResumeLayout(False)
        Me.GroupBox_Lang.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents GroupBox_Server As Windows.Forms.GroupBox
    Friend WithEvents TextBox_PW As Windows.Forms.TextBox
    Friend WithEvents TextBox_User As Windows.Forms.TextBox
    Friend WithEvents TextBox_Url As Windows.Forms.TextBox
    Friend WithEvents Label_PW As Windows.Forms.Label
    Friend WithEvents Label_User As Windows.Forms.Label
    Friend WithEvents Label_Url As Windows.Forms.Label
    Friend WithEvents RadioButton3 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As Windows.Forms.RadioButton
    Friend WithEvents Label_Inet As Windows.Forms.Label
    Friend WithEvents Label_Ftp As Windows.Forms.Label
    Friend WithEvents Button_Inet As Windows.Forms.Button
    Friend WithEvents GroupBox_Lang As Windows.Forms.GroupBox
    Friend WithEvents RadioButton_CN As Windows.Forms.RadioButton
    Friend WithEvents RadioButton_EN As Windows.Forms.RadioButton
    Friend WithEvents Button_Install As Windows.Forms.Button
    Friend WithEvents TextBox_Info As Windows.Forms.TextBox
End Class
