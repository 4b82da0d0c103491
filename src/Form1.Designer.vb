<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.Button39 = New System.Windows.Forms.Button
        Me.Button40 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.Button42 = New System.Windows.Forms.Button
        Me.Button43 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button45 = New System.Windows.Forms.Button
        Me.Button46 = New System.Windows.Forms.Button
        Me.Button47 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(517, 87)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(91, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "选择文件"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "请选择待处理文本文件"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(12, 89)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(482, 21)
        Me.TextBox3.TabIndex = 6
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.ForeColor = System.Drawing.Color.OrangeRed
        Me.TextBox4.Location = New System.Drawing.Point(13, 266)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(603, 14)
        Me.TextBox4.TabIndex = 11
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.LightPink
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Chartreuse
        Me.ProgressBar1.Location = New System.Drawing.Point(93, 286)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(386, 12)
        Me.ProgressBar1.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "文件处理进度："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label5.Location = New System.Drawing.Point(485, 286)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "已处理行数/文件总行数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Magenta
        Me.Label6.Location = New System.Drawing.Point(179, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 25)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "人机速记编码翻译软件"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(517, 257)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(91, 23)
        Me.Button5.TabIndex = 17
        Me.Button5.Text = "退出程序"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(13, 129)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(91, 43)
        Me.Button4.TabIndex = 26
        Me.Button4.Text = "人机速记编码" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  翻译执行 "
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("楷体_GB2312", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 14)
        Me.Label1.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("楷体_GB2312", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 14)
        Me.Label2.TabIndex = 28
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(117, 129)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 43)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "显示/隐藏" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "处理过程"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(517, 129)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 43)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "最小化"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Magenta
        Me.Label7.Location = New System.Drawing.Point(194, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 17)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "http://www.shorthand.example 2010.01"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(419, 129)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 43)
        Me.Button6.TabIndex = 33
        Me.Button6.Text = "暂停"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(319, 129)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 43)
        Me.Button7.TabIndex = 34
        Me.Button7.Text = "编码"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button8.Location = New System.Drawing.Point(0, 304)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(10, 10)
        Me.Button8.TabIndex = 35
        Me.Button8.Text = "*"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button9.Location = New System.Drawing.Point(16, 304)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(10, 10)
        Me.Button9.TabIndex = 36
        Me.Button9.Text = "*"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button10.Location = New System.Drawing.Point(32, 304)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(10, 10)
        Me.Button10.TabIndex = 37
        Me.Button10.Text = "*"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button11.Location = New System.Drawing.Point(48, 304)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(10, 10)
        Me.Button11.TabIndex = 38
        Me.Button11.Text = "*"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button12.Location = New System.Drawing.Point(112, 304)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(10, 10)
        Me.Button12.TabIndex = 42
        Me.Button12.Text = "*"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button13.Location = New System.Drawing.Point(96, 304)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(10, 10)
        Me.Button13.TabIndex = 41
        Me.Button13.Text = "*"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button14.Location = New System.Drawing.Point(80, 304)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(10, 10)
        Me.Button14.TabIndex = 40
        Me.Button14.Text = "*"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button15.Location = New System.Drawing.Point(64, 304)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(10, 10)
        Me.Button15.TabIndex = 39
        Me.Button15.Text = "*"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button16.Location = New System.Drawing.Point(174, 304)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(10, 10)
        Me.Button16.TabIndex = 46
        Me.Button16.Text = "*"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button17.Location = New System.Drawing.Point(158, 304)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(10, 10)
        Me.Button17.TabIndex = 45
        Me.Button17.Text = "*"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button18.Location = New System.Drawing.Point(142, 304)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(10, 10)
        Me.Button18.TabIndex = 44
        Me.Button18.Text = "*"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button19.Location = New System.Drawing.Point(126, 304)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(10, 10)
        Me.Button19.TabIndex = 43
        Me.Button19.Text = "*"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button20.Location = New System.Drawing.Point(238, 304)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(10, 10)
        Me.Button20.TabIndex = 50
        Me.Button20.Text = "*"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button21.Location = New System.Drawing.Point(222, 304)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(10, 10)
        Me.Button21.TabIndex = 49
        Me.Button21.Text = "*"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button22.Location = New System.Drawing.Point(206, 304)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(10, 10)
        Me.Button22.TabIndex = 48
        Me.Button22.Text = "*"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button23.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button23.Location = New System.Drawing.Point(190, 304)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(10, 10)
        Me.Button23.TabIndex = 47
        Me.Button23.Text = "*"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button24.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button24.Location = New System.Drawing.Point(301, 304)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(10, 10)
        Me.Button24.TabIndex = 54
        Me.Button24.Text = "*"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button25.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button25.Location = New System.Drawing.Point(285, 304)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(10, 10)
        Me.Button25.TabIndex = 53
        Me.Button25.Text = "*"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button26.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button26.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button26.Location = New System.Drawing.Point(269, 304)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(10, 10)
        Me.Button26.TabIndex = 52
        Me.Button26.Text = "*"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button27.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button27.Location = New System.Drawing.Point(253, 304)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(10, 10)
        Me.Button27.TabIndex = 51
        Me.Button27.Text = "*"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button28.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button28.Location = New System.Drawing.Point(364, 304)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(10, 10)
        Me.Button28.TabIndex = 58
        Me.Button28.Text = "*"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button29.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button29.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button29.Location = New System.Drawing.Point(348, 304)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(10, 10)
        Me.Button29.TabIndex = 57
        Me.Button29.Text = "*"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button30.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button30.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button30.Location = New System.Drawing.Point(332, 304)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(10, 10)
        Me.Button30.TabIndex = 56
        Me.Button30.Text = "*"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button31.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button31.Location = New System.Drawing.Point(316, 304)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(10, 10)
        Me.Button31.TabIndex = 55
        Me.Button31.Text = "*"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button32.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button32.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button32.Location = New System.Drawing.Point(428, 304)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(10, 10)
        Me.Button32.TabIndex = 62
        Me.Button32.Text = "*"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button33.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button33.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button33.Location = New System.Drawing.Point(412, 304)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(10, 10)
        Me.Button33.TabIndex = 61
        Me.Button33.Text = "*"
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button34.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button34.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button34.Location = New System.Drawing.Point(396, 304)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(10, 10)
        Me.Button34.TabIndex = 60
        Me.Button34.Text = "*"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button35.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button35.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button35.Location = New System.Drawing.Point(380, 304)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(10, 10)
        Me.Button35.TabIndex = 59
        Me.Button35.Text = "*"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button36.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button36.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button36.Location = New System.Drawing.Point(491, 304)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(10, 10)
        Me.Button36.TabIndex = 66
        Me.Button36.Text = "*"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button37.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button37.Location = New System.Drawing.Point(475, 304)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(10, 10)
        Me.Button37.TabIndex = 65
        Me.Button37.Text = "*"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button38.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button38.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button38.Location = New System.Drawing.Point(459, 304)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(10, 10)
        Me.Button38.TabIndex = 64
        Me.Button38.Text = "*"
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button39.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button39.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button39.Location = New System.Drawing.Point(443, 304)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(10, 10)
        Me.Button39.TabIndex = 63
        Me.Button39.Text = "*"
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button40.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button40.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button40.Location = New System.Drawing.Point(555, 304)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(10, 10)
        Me.Button40.TabIndex = 70
        Me.Button40.Text = "*"
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button41.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button41.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button41.Location = New System.Drawing.Point(539, 304)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(10, 10)
        Me.Button41.TabIndex = 69
        Me.Button41.Text = "*"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button42.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button42.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button42.Location = New System.Drawing.Point(523, 304)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(10, 10)
        Me.Button42.TabIndex = 68
        Me.Button42.Text = "*"
        Me.Button42.UseVisualStyleBackColor = False
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button43.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button43.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button43.Location = New System.Drawing.Point(507, 304)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(10, 10)
        Me.Button43.TabIndex = 67
        Me.Button43.Text = "*"
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button44.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button44.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button44.Location = New System.Drawing.Point(620, 304)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(10, 10)
        Me.Button44.TabIndex = 74
        Me.Button44.Text = "*"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button45.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button45.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button45.Location = New System.Drawing.Point(604, 304)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(10, 10)
        Me.Button45.TabIndex = 73
        Me.Button45.Text = "*"
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button46.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button46.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button46.Location = New System.Drawing.Point(588, 304)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(10, 10)
        Me.Button46.TabIndex = 72
        Me.Button46.Text = "*"
        Me.Button46.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button47.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button47.ForeColor = System.Drawing.Color.LawnGreen
        Me.Button47.Location = New System.Drawing.Point(572, 304)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(10, 10)
        Me.Button47.TabIndex = 71
        Me.Button47.Text = "*"
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(630, 313)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "人机速记编码翻译软件"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button

End Class
