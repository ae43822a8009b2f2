<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Godin = New System.Windows.Forms.NumericUpDown()
        Me.Mes = New System.Windows.Forms.ComboBox()
        Me.L1 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.Label()
        Me.L4 = New System.Windows.Forms.Label()
        Me.L5 = New System.Windows.Forms.Label()
        Me.L6 = New System.Windows.Forms.Label()
        Me.L7 = New System.Windows.Forms.Label()
        Me.L8 = New System.Windows.Forms.Label()
        Me.L9 = New System.Windows.Forms.Label()
        Me.L10 = New System.Windows.Forms.Label()
        Me.L11 = New System.Windows.Forms.Label()
        Me.L12 = New System.Windows.Forms.Label()
        Me.L13 = New System.Windows.Forms.Label()
        Me.L14 = New System.Windows.Forms.Label()
        Me.L15 = New System.Windows.Forms.Label()
        Me.L16 = New System.Windows.Forms.Label()
        Me.L17 = New System.Windows.Forms.Label()
        Me.L18 = New System.Windows.Forms.Label()
        Me.L19 = New System.Windows.Forms.Label()
        Me.L20 = New System.Windows.Forms.Label()
        Me.L21 = New System.Windows.Forms.Label()
        Me.L22 = New System.Windows.Forms.Label()
        Me.L23 = New System.Windows.Forms.Label()
        Me.L24 = New System.Windows.Forms.Label()
        Me.L25 = New System.Windows.Forms.Label()
        Me.L26 = New System.Windows.Forms.Label()
        Me.L27 = New System.Windows.Forms.Label()
        Me.L28 = New System.Windows.Forms.Label()
        Me.L29 = New System.Windows.Forms.Label()
        Me.L30 = New System.Windows.Forms.Label()
        Me.L31 = New System.Windows.Forms.Label()
        Me.L32 = New System.Windows.Forms.Label()
        Me.L33 = New System.Windows.Forms.Label()
        Me.L34 = New System.Windows.Forms.Label()
        Me.L35 = New System.Windows.Forms.Label()
        Me.L36 = New System.Windows.Forms.Label()
        Me.L37 = New System.Windows.Forms.Label()
        Me.L38 = New System.Windows.Forms.Label()
        Me.Den_Ot_Godina = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CityList1 = New System.Windows.Forms.ComboBox()
        Me.TimeZone1 = New System.Windows.Forms.Label()
        Me.CityList2 = New System.Windows.Forms.ComboBox()
        Me.TimeZone2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SetMonth = New System.Windows.Forms.NumericUpDown()
        Me.SetDay = New System.Windows.Forms.NumericUpDown()
        Me.SetHour = New System.Windows.Forms.NumericUpDown()
        Me.SetMin = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.saveslist = New System.Windows.Forms.ListBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Godin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Godin
        '
        Me.Godin.Location = New System.Drawing.Point(12, 12)
        Me.Godin.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.Godin.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.Godin.Name = "Godin"
        Me.Godin.Size = New System.Drawing.Size(70, 20)
        Me.Godin.TabIndex = 0
        '
        'Mes
        '
        Me.Mes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Mes.FormattingEnabled = True
        Me.Mes.Items.AddRange(New Object() {"Януари", "Февруари", "Март", "Април", "Май", "Юни", "Юли", "Август", "Септември", "Октомври", "Ноември", "Декември"})
        Me.Mes.Location = New System.Drawing.Point(90, 11)
        Me.Mes.Name = "Mes"
        Me.Mes.Size = New System.Drawing.Size(121, 21)
        Me.Mes.TabIndex = 1
        '
        'L1
        '
        Me.L1.Location = New System.Drawing.Point(12, 40)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(36, 24)
        Me.L1.TabIndex = 2
        Me.L1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L2
        '
        Me.L2.Location = New System.Drawing.Point(52, 40)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(36, 24)
        Me.L2.TabIndex = 3
        Me.L2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L3
        '
        Me.L3.Location = New System.Drawing.Point(92, 40)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(36, 24)
        Me.L3.TabIndex = 4
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L4
        '
        Me.L4.Location = New System.Drawing.Point(132, 40)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(36, 24)
        Me.L4.TabIndex = 5
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L5
        '
        Me.L5.Location = New System.Drawing.Point(172, 40)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(36, 24)
        Me.L5.TabIndex = 6
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L6
        '
        Me.L6.Location = New System.Drawing.Point(212, 40)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(36, 24)
        Me.L6.TabIndex = 7
        Me.L6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L7
        '
        Me.L7.Location = New System.Drawing.Point(252, 40)
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(36, 24)
        Me.L7.TabIndex = 8
        Me.L7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L8
        '
        Me.L8.Location = New System.Drawing.Point(12, 68)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(36, 24)
        Me.L8.TabIndex = 9
        Me.L8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L9
        '
        Me.L9.Location = New System.Drawing.Point(52, 68)
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(36, 24)
        Me.L9.TabIndex = 10
        Me.L9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L10
        '
        Me.L10.Location = New System.Drawing.Point(92, 68)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(36, 24)
        Me.L10.TabIndex = 11
        Me.L10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L11
        '
        Me.L11.Location = New System.Drawing.Point(132, 68)
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(36, 24)
        Me.L11.TabIndex = 12
        Me.L11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L12
        '
        Me.L12.Location = New System.Drawing.Point(172, 68)
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(36, 24)
        Me.L12.TabIndex = 13
        Me.L12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L13
        '
        Me.L13.Location = New System.Drawing.Point(212, 68)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(36, 24)
        Me.L13.TabIndex = 14
        Me.L13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L14
        '
        Me.L14.Location = New System.Drawing.Point(252, 68)
        Me.L14.Name = "L14"
        Me.L14.Size = New System.Drawing.Size(36, 24)
        Me.L14.TabIndex = 15
        Me.L14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L15
        '
        Me.L15.Location = New System.Drawing.Point(12, 96)
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(36, 24)
        Me.L15.TabIndex = 16
        Me.L15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L16
        '
        Me.L16.Location = New System.Drawing.Point(52, 96)
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(36, 24)
        Me.L16.TabIndex = 17
        Me.L16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L17
        '
        Me.L17.Location = New System.Drawing.Point(92, 96)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(36, 24)
        Me.L17.TabIndex = 18
        Me.L17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L18
        '
        Me.L18.Location = New System.Drawing.Point(132, 96)
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(36, 24)
        Me.L18.TabIndex = 19
        Me.L18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L19
        '
        Me.L19.Location = New System.Drawing.Point(172, 96)
        Me.L19.Name = "L19"
        Me.L19.Size = New System.Drawing.Size(36, 24)
        Me.L19.TabIndex = 20
        Me.L19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L20
        '
        Me.L20.Location = New System.Drawing.Point(212, 96)
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(36, 24)
        Me.L20.TabIndex = 21
        Me.L20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L21
        '
        Me.L21.Location = New System.Drawing.Point(252, 96)
        Me.L21.Name = "L21"
        Me.L21.Size = New System.Drawing.Size(36, 24)
        Me.L21.TabIndex = 22
        Me.L21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L22
        '
        Me.L22.Location = New System.Drawing.Point(12, 124)
        Me.L22.Name = "L22"
        Me.L22.Size = New System.Drawing.Size(36, 24)
        Me.L22.TabIndex = 23
        Me.L22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L23
        '
        Me.L23.Location = New System.Drawing.Point(52, 124)
        Me.L23.Name = "L23"
        Me.L23.Size = New System.Drawing.Size(36, 24)
        Me.L23.TabIndex = 24
        Me.L23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L24
        '
        Me.L24.Location = New System.Drawing.Point(92, 124)
        Me.L24.Name = "L24"
        Me.L24.Size = New System.Drawing.Size(36, 24)
        Me.L24.TabIndex = 25
        Me.L24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L25
        '
        Me.L25.Location = New System.Drawing.Point(132, 124)
        Me.L25.Name = "L25"
        Me.L25.Size = New System.Drawing.Size(36, 24)
        Me.L25.TabIndex = 26
        Me.L25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L26
        '
        Me.L26.Location = New System.Drawing.Point(172, 124)
        Me.L26.Name = "L26"
        Me.L26.Size = New System.Drawing.Size(36, 24)
        Me.L26.TabIndex = 27
        Me.L26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L27
        '
        Me.L27.Location = New System.Drawing.Point(212, 124)
        Me.L27.Name = "L27"
        Me.L27.Size = New System.Drawing.Size(36, 24)
        Me.L27.TabIndex = 28
        Me.L27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L28
        '
        Me.L28.Location = New System.Drawing.Point(252, 124)
        Me.L28.Name = "L28"
        Me.L28.Size = New System.Drawing.Size(36, 24)
        Me.L28.TabIndex = 29
        Me.L28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L29
        '
        Me.L29.Location = New System.Drawing.Point(12, 152)
        Me.L29.Name = "L29"
        Me.L29.Size = New System.Drawing.Size(36, 24)
        Me.L29.TabIndex = 30
        Me.L29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L30
        '
        Me.L30.Location = New System.Drawing.Point(52, 152)
        Me.L30.Name = "L30"
        Me.L30.Size = New System.Drawing.Size(36, 24)
        Me.L30.TabIndex = 31
        Me.L30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L31
        '
        Me.L31.Location = New System.Drawing.Point(92, 152)
        Me.L31.Name = "L31"
        Me.L31.Size = New System.Drawing.Size(36, 24)
        Me.L31.TabIndex = 32
        Me.L31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L32
        '
        Me.L32.Location = New System.Drawing.Point(132, 152)
        Me.L32.Name = "L32"
        Me.L32.Size = New System.Drawing.Size(36, 24)
        Me.L32.TabIndex = 33
        Me.L32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L33
        '
        Me.L33.Location = New System.Drawing.Point(172, 152)
        Me.L33.Name = "L33"
        Me.L33.Size = New System.Drawing.Size(36, 24)
        Me.L33.TabIndex = 34
        Me.L33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L34
        '
        Me.L34.Location = New System.Drawing.Point(212, 152)
        Me.L34.Name = "L34"
        Me.L34.Size = New System.Drawing.Size(36, 24)
        Me.L34.TabIndex = 35
        Me.L34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L35
        '
        Me.L35.Location = New System.Drawing.Point(252, 152)
        Me.L35.Name = "L35"
        Me.L35.Size = New System.Drawing.Size(36, 24)
        Me.L35.TabIndex = 36
        Me.L35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L36
        '
        Me.L36.Location = New System.Drawing.Point(12, 180)
        Me.L36.Name = "L36"
        Me.L36.Size = New System.Drawing.Size(36, 24)
        Me.L36.TabIndex = 37
        Me.L36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L37
        '
        Me.L37.Location = New System.Drawing.Point(52, 180)
        Me.L37.Name = "L37"
        Me.L37.Size = New System.Drawing.Size(36, 24)
        Me.L37.TabIndex = 38
        Me.L37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L38
        '
        Me.L38.Location = New System.Drawing.Point(92, 180)
        Me.L38.Name = "L38"
        Me.L38.Size = New System.Drawing.Size(36, 24)
        Me.L38.TabIndex = 39
        Me.L38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Den_Ot_Godina
        '
        Me.Den_Ot_Godina.AutoSize = True
        Me.Den_Ot_Godina.Location = New System.Drawing.Point(12, 212)
        Me.Den_Ot_Godina.Name = "Den_Ot_Godina"
        Me.Den_Ot_Godina.Size = New System.Drawing.Size(0, 13)
        Me.Den_Ot_Godina.TabIndex = 40
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 230)
        Me.ProgressBar1.Maximum = 366
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(276, 14)
        Me.ProgressBar1.TabIndex = 41
        '
        'CityList1
        '
        Me.CityList1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CityList1.FormattingEnabled = True
        Me.CityList1.Location = New System.Drawing.Point(12, 256)
        Me.CityList1.Name = "CityList1"
        Me.CityList1.Size = New System.Drawing.Size(190, 21)
        Me.CityList1.TabIndex = 42
        '
        'TimeZone1
        '
        Me.TimeZone1.AutoSize = True
        Me.TimeZone1.Location = New System.Drawing.Point(210, 260)
        Me.TimeZone1.Name = "TimeZone1"
        Me.TimeZone1.Size = New System.Drawing.Size(0, 13)
        Me.TimeZone1.TabIndex = 43
        '
        'CityList2
        '
        Me.CityList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CityList2.FormattingEnabled = True
        Me.CityList2.Location = New System.Drawing.Point(12, 284)
        Me.CityList2.Name = "CityList2"
        Me.CityList2.Size = New System.Drawing.Size(190, 21)
        Me.CityList2.TabIndex = 44
        '
        'TimeZone2
        '
        Me.TimeZone2.AutoSize = True
        Me.TimeZone2.Location = New System.Drawing.Point(210, 288)
        Me.TimeZone2.Name = "TimeZone2"
        Me.TimeZone2.Size = New System.Drawing.Size(0, 13)
        Me.TimeZone2.TabIndex = 45
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 312)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 13)
        Me.Label11.TabIndex = 46
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(300, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(260, 90)
        Me.TextBox1.TabIndex = 47
        '
        'SetMonth
        '
        Me.SetMonth.Location = New System.Drawing.Point(300, 108)
        Me.SetMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.SetMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SetMonth.Name = "SetMonth"
        Me.SetMonth.Size = New System.Drawing.Size(44, 20)
        Me.SetMonth.TabIndex = 48
        '
        'SetDay
        '
        Me.SetDay.Location = New System.Drawing.Point(350, 108)
        Me.SetDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.SetDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SetDay.Name = "SetDay"
        Me.SetDay.Size = New System.Drawing.Size(44, 20)
        Me.SetDay.TabIndex = 49
        '
        'SetHour
        '
        Me.SetHour.Location = New System.Drawing.Point(400, 108)
        Me.SetHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.SetHour.Name = "SetHour"
        Me.SetHour.Size = New System.Drawing.Size(44, 20)
        Me.SetHour.TabIndex = 50
        '
        'SetMin
        '
        Me.SetMin.Location = New System.Drawing.Point(450, 108)
        Me.SetMin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.SetMin.Name = "SetMin"
        Me.SetMin.Size = New System.Drawing.Size(44, 20)
        Me.SetMin.TabIndex = 51
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(500, 106)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 23)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Запази"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'saveslist
        '
        Me.saveslist.FormattingEnabled = True
        Me.saveslist.Location = New System.Drawing.Point(300, 136)
        Me.saveslist.Name = "saveslist"
        Me.saveslist.Size = New System.Drawing.Size(260, 95)
        Me.saveslist.TabIndex = 53
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(300, 238)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(260, 20)
        Me.TextBox3.TabIndex = 54
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(300, 284)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(180, 20)
        Me.TextBox2.TabIndex = 55
        Me.TextBox2.Text = "Времето изтече!"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(486, 282)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 23)
        Me.Button2.TabIndex = 56
        Me.Button2.Text = "Таймер"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 338)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(572, 22)
        Me.StatusStrip1.TabIndex = 57
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 360)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.saveslist)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.SetMin)
        Me.Controls.Add(Me.SetHour)
        Me.Controls.Add(Me.SetDay)
        Me.Controls.Add(Me.SetMonth)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TimeZone2)
        Me.Controls.Add(Me.CityList2)
        Me.Controls.Add(Me.TimeZone1)
        Me.Controls.Add(Me.CityList1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Den_Ot_Godina)
        Me.Controls.Add(Me.L38)
        Me.Controls.Add(Me.L37)
        Me.Controls.Add(Me.L36)
        Me.Controls.Add(Me.L35)
        Me.Controls.Add(Me.L34)
        Me.Controls.Add(Me.L33)
        Me.Controls.Add(Me.L32)
        Me.Controls.Add(Me.L31)
        Me.Controls.Add(Me.L30)
        Me.Controls.Add(Me.L29)
        Me.Controls.Add(Me.L28)
        Me.Controls.Add(Me.L27)
        Me.Controls.Add(Me.L26)
        Me.Controls.Add(Me.L25)
        Me.Controls.Add(Me.L24)
        Me.Controls.Add(Me.L23)
        Me.Controls.Add(Me.L22)
        Me.Controls.Add(Me.L21)
        Me.Controls.Add(Me.L20)
        Me.Controls.Add(Me.L19)
        Me.Controls.Add(Me.L18)
        Me.Controls.Add(Me.L17)
        Me.Controls.Add(Me.L16)
        Me.Controls.Add(Me.L15)
        Me.Controls.Add(Me.L14)
        Me.Controls.Add(Me.L13)
        Me.Controls.Add(Me.L12)
        Me.Controls.Add(Me.L11)
        Me.Controls.Add(Me.L10)
        Me.Controls.Add(Me.L9)
        Me.Controls.Add(Me.L8)
        Me.Controls.Add(Me.L7)
        Me.Controls.Add(Me.L6)
        Me.Controls.Add(Me.L5)
        Me.Controls.Add(Me.L4)
        Me.Controls.Add(Me.L3)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.Mes)
        Me.Controls.Add(Me.Godin)
        Me.Name = "Form1"
        Me.Text = "Календар"
        CType(Me.Godin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Godin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Mes As System.Windows.Forms.ComboBox
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents L3 As System.Windows.Forms.Label
    Friend WithEvents L4 As System.Windows.Forms.Label
    Friend WithEvents L5 As System.Windows.Forms.Label
    Friend WithEvents L6 As System.Windows.Forms.Label
    Friend WithEvents L7 As System.Windows.Forms.Label
    Friend WithEvents L8 As System.Windows.Forms.Label
    Friend WithEvents L9 As System.Windows.Forms.Label
    Friend WithEvents L10 As System.Windows.Forms.Label
    Friend WithEvents L11 As System.Windows.Forms.Label
    Friend WithEvents L12 As System.Windows.Forms.Label
    Friend WithEvents L13 As System.Windows.Forms.Label
    Friend WithEvents L14 As System.Windows.Forms.Label
    Friend WithEvents L15 As System.Windows.Forms.Label
    Friend WithEvents L16 As System.Windows.Forms.Label
    Friend WithEvents L17 As System.Windows.Forms.Label
    Friend WithEvents L18 As System.Windows.Forms.Label
    Friend WithEvents L19 As System.Windows.Forms.Label
    Friend WithEvents L20 As System.Windows.Forms.Label
    Friend WithEvents L21 As System.Windows.Forms.Label
    Friend WithEvents L22 As System.Windows.Forms.Label
    Friend WithEvents L23 As System.Windows.Forms.Label
    Friend WithEvents L24 As System.Windows.Forms.Label
    Friend WithEvents L25 As System.Windows.Forms.Label
    Friend WithEvents L26 As System.Windows.Forms.Label
    Friend WithEvents L27 As System.Windows.Forms.Label
    Friend WithEvents L28 As System.Windows.Forms.Label
    Friend WithEvents L29 As System.Windows.Forms.Label
    Friend WithEvents L30 As System.Windows.Forms.Label
    Friend WithEvents L31 As System.Windows.Forms.Label
    Friend WithEvents L32 As System.Windows.Forms.Label
    Friend WithEvents L33 As System.Windows.Forms.Label
    Friend WithEvents L34 As System.Windows.Forms.Label
    Friend WithEvents L35 As System.Windows.Forms.Label
    Friend WithEvents L36 As System.Windows.Forms.Label
    Friend WithEvents L37 As System.Windows.Forms.Label
    Friend WithEvents L38 As System.Windows.Forms.Label
    Friend WithEvents Den_Ot_Godina As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CityList1 As System.Windows.Forms.ComboBox
    Friend WithEvents TimeZone1 As System.Windows.Forms.Label
    Friend WithEvents CityList2 As System.Windows.Forms.ComboBox
    Friend WithEvents TimeZone2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SetMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents SetDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents SetHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents SetMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents saveslist As System.Windows.Forms.ListBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
