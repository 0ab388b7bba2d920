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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabColor10 = New System.Windows.Forms.Label()
        Me.LabColor9 = New System.Windows.Forms.Label()
        Me.LabColor8 = New System.Windows.Forms.Label()
        Me.LabColor7 = New System.Windows.Forms.Label()
        Me.LabColor6 = New System.Windows.Forms.Label()
        Me.LabColor5 = New System.Windows.Forms.Label()
        Me.LabColor4 = New System.Windows.Forms.Label()
        Me.LabColor3 = New System.Windows.Forms.Label()
        Me.LabColor2 = New System.Windows.Forms.Label()
        Me.LabColor1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabColordi10 = New System.Windows.Forms.Label()
        Me.LabColordi9 = New System.Windows.Forms.Label()
        Me.LabColordi8 = New System.Windows.Forms.Label()
        Me.LabColordi7 = New System.Windows.Forms.Label()
        Me.LabColordi6 = New System.Windows.Forms.Label()
        Me.LabColordi5 = New System.Windows.Forms.Label()
        Me.LabColordi4 = New System.Windows.Forms.Label()
        Me.LabColordi3 = New System.Windows.Forms.Label()
        Me.LabColordi2 = New System.Windows.Forms.Label()
        Me.LabColordi1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ColoDialog = New System.Windows.Forms.ColorDialog()
        Me.ColoDialogdi = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.Label1.Location = New System.Drawing.Point(22, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "烟花类型:"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.RadioButton1.Location = New System.Drawing.Point(109, 39)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(92, 25)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "烟花火箭"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "烟花火箭: 获得后可以直接放")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.RadioButton2.Location = New System.Drawing.Point(209, 39)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(92, 25)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "烟火之星"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "烟火之星: 获得后需要火药与纸合成为烟花火箭")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.Label2.Location = New System.Drawing.Point(22, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "爆炸形态:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"小型球状", "大型球状", "星形", "爬行者状", "爆裂状"})
        Me.ComboBox1.Location = New System.Drawing.Point(109, 79)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(172, 25)
        Me.ComboBox1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "选择烟花爆炸时的形状")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.LabColor10)
        Me.Panel1.Controls.Add(Me.LabColor9)
        Me.Panel1.Controls.Add(Me.LabColor8)
        Me.Panel1.Controls.Add(Me.LabColor7)
        Me.Panel1.Controls.Add(Me.LabColor6)
        Me.Panel1.Controls.Add(Me.LabColor5)
        Me.Panel1.Controls.Add(Me.LabColor4)
        Me.Panel1.Controls.Add(Me.LabColor3)
        Me.Panel1.Controls.Add(Me.LabColor2)
        Me.Panel1.Controls.Add(Me.LabColor1)
        Me.Panel1.Location = New System.Drawing.Point(413, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(172, 34)
        Me.Panel1.TabIndex = 5
        '
        'LabColor10
        '
        Me.LabColor10.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor10.Location = New System.Drawing.Point(155, 2)
        Me.LabColor10.Name = "LabColor10"
        Me.LabColor10.Size = New System.Drawing.Size(15, 30)
        Me.LabColor10.TabIndex = 9
        '
        'LabColor9
        '
        Me.LabColor9.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor9.Location = New System.Drawing.Point(138, 2)
        Me.LabColor9.Name = "LabColor9"
        Me.LabColor9.Size = New System.Drawing.Size(15, 30)
        Me.LabColor9.TabIndex = 8
        '
        'LabColor8
        '
        Me.LabColor8.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor8.Location = New System.Drawing.Point(121, 2)
        Me.LabColor8.Name = "LabColor8"
        Me.LabColor8.Size = New System.Drawing.Size(15, 30)
        Me.LabColor8.TabIndex = 7
        '
        'LabColor7
        '
        Me.LabColor7.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor7.Location = New System.Drawing.Point(104, 2)
        Me.LabColor7.Name = "LabColor7"
        Me.LabColor7.Size = New System.Drawing.Size(15, 30)
        Me.LabColor7.TabIndex = 6
        '
        'LabColor6
        '
        Me.LabColor6.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor6.Location = New System.Drawing.Point(87, 2)
        Me.LabColor6.Name = "LabColor6"
        Me.LabColor6.Size = New System.Drawing.Size(15, 30)
        Me.LabColor6.TabIndex = 5
        '
        'LabColor5
        '
        Me.LabColor5.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor5.Location = New System.Drawing.Point(70, 2)
        Me.LabColor5.Name = "LabColor5"
        Me.LabColor5.Size = New System.Drawing.Size(15, 30)
        Me.LabColor5.TabIndex = 4
        '
        'LabColor4
        '
        Me.LabColor4.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor4.Location = New System.Drawing.Point(53, 2)
        Me.LabColor4.Name = "LabColor4"
        Me.LabColor4.Size = New System.Drawing.Size(15, 30)
        Me.LabColor4.TabIndex = 3
        '
        'LabColor3
        '
        Me.LabColor3.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor3.Location = New System.Drawing.Point(36, 2)
        Me.LabColor3.Name = "LabColor3"
        Me.LabColor3.Size = New System.Drawing.Size(15, 30)
        Me.LabColor3.TabIndex = 2
        '
        'LabColor2
        '
        Me.LabColor2.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor2.Location = New System.Drawing.Point(19, 2)
        Me.LabColor2.Name = "LabColor2"
        Me.LabColor2.Size = New System.Drawing.Size(15, 30)
        Me.LabColor2.TabIndex = 1
        '
        'LabColor1
        '
        Me.LabColor1.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColor1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColor1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.LabColor1.ForeColor = System.Drawing.Color.Black
        Me.LabColor1.Location = New System.Drawing.Point(2, 2)
        Me.LabColor1.Name = "LabColor1"
        Me.LabColor1.Size = New System.Drawing.Size(15, 30)
        Me.LabColor1.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.Label12.Location = New System.Drawing.Point(326, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 24)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "爆炸颜色:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.Label3.Location = New System.Drawing.Point(326, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 24)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "掉落颜色:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.LabColordi10)
        Me.Panel2.Controls.Add(Me.LabColordi9)
        Me.Panel2.Controls.Add(Me.LabColordi8)
        Me.Panel2.Controls.Add(Me.LabColordi7)
        Me.Panel2.Controls.Add(Me.LabColordi6)
        Me.Panel2.Controls.Add(Me.LabColordi5)
        Me.Panel2.Controls.Add(Me.LabColordi4)
        Me.Panel2.Controls.Add(Me.LabColordi3)
        Me.Panel2.Controls.Add(Me.LabColordi2)
        Me.Panel2.Controls.Add(Me.LabColordi1)
        Me.Panel2.Location = New System.Drawing.Point(413, 113)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(172, 34)
        Me.Panel2.TabIndex = 9
        '
        'LabColordi10
        '
        Me.LabColordi10.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi10.Location = New System.Drawing.Point(155, 2)
        Me.LabColordi10.Name = "LabColordi10"
        Me.LabColordi10.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi10.TabIndex = 9
        '
        'LabColordi9
        '
        Me.LabColordi9.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi9.Location = New System.Drawing.Point(138, 2)
        Me.LabColordi9.Name = "LabColordi9"
        Me.LabColordi9.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi9.TabIndex = 8
        '
        'LabColordi8
        '
        Me.LabColordi8.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi8.Location = New System.Drawing.Point(121, 2)
        Me.LabColordi8.Name = "LabColordi8"
        Me.LabColordi8.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi8.TabIndex = 7
        '
        'LabColordi7
        '
        Me.LabColordi7.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi7.Location = New System.Drawing.Point(104, 2)
        Me.LabColordi7.Name = "LabColordi7"
        Me.LabColordi7.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi7.TabIndex = 6
        '
        'LabColordi6
        '
        Me.LabColordi6.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi6.Location = New System.Drawing.Point(87, 2)
        Me.LabColordi6.Name = "LabColordi6"
        Me.LabColordi6.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi6.TabIndex = 5
        '
        'LabColordi5
        '
        Me.LabColordi5.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi5.Location = New System.Drawing.Point(70, 2)
        Me.LabColordi5.Name = "LabColordi5"
        Me.LabColordi5.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi5.TabIndex = 4
        '
        'LabColordi4
        '
        Me.LabColordi4.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi4.Location = New System.Drawing.Point(53, 2)
        Me.LabColordi4.Name = "LabColordi4"
        Me.LabColordi4.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi4.TabIndex = 3
        '
        'LabColordi3
        '
        Me.LabColordi3.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi3.Location = New System.Drawing.Point(36, 2)
        Me.LabColordi3.Name = "LabColordi3"
        Me.LabColordi3.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi3.TabIndex = 2
        '
        'LabColordi2
        '
        Me.LabColordi2.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi2.Location = New System.Drawing.Point(19, 2)
        Me.LabColordi2.Name = "LabColordi2"
        Me.LabColordi2.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi2.TabIndex = 1
        '
        'LabColordi1
        '
        Me.LabColordi1.BackColor = System.Drawing.Color.Gainsboro
        Me.LabColordi1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabColordi1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.LabColordi1.ForeColor = System.Drawing.Color.Black
        Me.LabColordi1.Location = New System.Drawing.Point(2, 2)
        Me.LabColordi1.Name = "LabColordi1"
        Me.LabColordi1.Size = New System.Drawing.Size(15, 30)
        Me.LabColordi1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.CheckBox1.Location = New System.Drawing.Point(39, 158)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(93, 25)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "闪烁效果"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "烟花爆炸后的粒子闪烁效果")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.CheckBox2.Location = New System.Drawing.Point(186, 158)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(93, 25)
        Me.CheckBox2.TabIndex = 12
        Me.CheckBox2.Text = "拖拽痕迹"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "烟花爆炸后的粒子拖影")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.Label15.Location = New System.Drawing.Point(22, 119)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(148, 24)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "飞行时间(0.1~4):"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Location = New System.Drawing.Point(170, 118)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(84, 29)
        Me.NumericUpDown1.TabIndex = 16
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "烟花发射后的飞行时间, 范围: 1.5~2.0(秒)为最佳时间")
        Me.NumericUpDown1.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.Label5.Location = New System.Drawing.Point(253, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 24)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "秒"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 11.0!)
        Me.Button1.Location = New System.Drawing.Point(498, 217)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 30)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "获取"
        Me.ToolTip1.SetToolTip(Me.Button1, "获取已做好的烟花指令, 复制后在游戏中按 T 然后 Ctrl+V 回车")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("微软雅黑", 11.0!)
        Me.TextBox1.Location = New System.Drawing.Point(26, 218)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(466, 118)
        Me.TextBox1.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.TextBox1, "您自定义烟花的指令, 按 ""获取"" 后点击 ""复制"" 到游戏中按 T 然后 Ctrl+V 回车获得烟花")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("微软雅黑", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(1, 188)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(98, 27)
        Me.Label22.TabIndex = 49
        Me.Label22.Text = "输出指令:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("微软雅黑", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(305, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 30)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "颜色选择:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 30)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "效果设置:"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 11.0!)
        Me.Button2.Location = New System.Drawing.Point(498, 262)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 30)
        Me.Button2.TabIndex = 50
        Me.Button2.Text = "复制"
        Me.ToolTip1.SetToolTip(Me.Button2, "复制已获取的代码, 在游戏中按 T 然后 Ctrl+V 回车")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("微软雅黑", 11.0!)
        Me.Button3.Location = New System.Drawing.Point(498, 307)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 30)
        Me.Button3.TabIndex = 51
        Me.Button3.Text = "关于"
        Me.ToolTip1.SetToolTip(Me.Button3, "关于开发者信息")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.NumericUpDown2.Location = New System.Drawing.Point(414, 190)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(57, 25)
        Me.NumericUpDown2.TabIndex = 53
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown2.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.NumericUpDown2, "用指令获得的烟花个数(64个为一组)")
        Me.NumericUpDown2.Value = New Decimal(New Integer() {64, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("微软雅黑", 11.0!)
        Me.Label7.Location = New System.Drawing.Point(261, 193)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(151, 20)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "获得数量(64个=1组):"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 11.0!)
        Me.Label8.Location = New System.Drawing.Point(470, 193)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 20)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "个"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("微软雅黑", 9.5!)
        Me.Button4.Location = New System.Drawing.Point(413, 68)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(102, 27)
        Me.Button4.TabIndex = 55
        Me.Button4.Text = "复位所有颜色"
        Me.ToolTip1.SetToolTip(Me.Button4, "重新选择爆炸颜色")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("微软雅黑", 9.5!)
        Me.Button5.Location = New System.Drawing.Point(413, 148)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(102, 27)
        Me.Button5.TabIndex = 56
        Me.Button5.Text = "复位所有颜色"
        Me.ToolTip1.SetToolTip(Me.Button5, "重新选择掉落颜色")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.CheckBox3.Location = New System.Drawing.Point(521, 69)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(70, 24)
        Me.CheckBox3.TabIndex = 57
        Me.CheckBox3.Text = "仅纯色"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "打开 ""爆炸颜色"" 的调色板时仅显示纯色")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.CheckBox4.Location = New System.Drawing.Point(521, 149)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(70, 24)
        Me.CheckBox4.TabIndex = 58
        Me.CheckBox4.Text = "仅纯色"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "打开 ""掉落颜色"" 的调色板时仅显示纯色")
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'ColoDialog
        '
        Me.ColoDialog.FullOpen = True
        '
        'ColoDialogdi
        '
        Me.ColoDialogdi.FullOpen = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(187, 186)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 59
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "打开并加载预设文件")
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(225, 185)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 60
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "保存预设文件")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 350)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label11)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "我的世界烟花工厂"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LabColor5 As Label
    Friend WithEvents LabColor4 As Label
    Friend WithEvents LabColor3 As Label
    Friend WithEvents LabColor2 As Label
    Friend WithEvents LabColor1 As Label
    Friend WithEvents LabColor10 As Label
    Friend WithEvents LabColor9 As Label
    Friend WithEvents LabColor8 As Label
    Friend WithEvents LabColor7 As Label
    Friend WithEvents LabColor6 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LabColordi10 As Label
    Friend WithEvents LabColordi9 As Label
    Friend WithEvents LabColordi8 As Label
    Friend WithEvents LabColordi7 As Label
    Friend WithEvents LabColordi6 As Label
    Friend WithEvents LabColordi5 As Label
    Friend WithEvents LabColordi4 As Label
    Friend WithEvents LabColordi3 As Label
    Friend WithEvents LabColordi2 As Label
    Friend WithEvents LabColordi1 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Private WithEvents ColoDialogdi As ColorDialog
    Friend WithEvents ColoDialog As ColorDialog
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
End Class
