<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form17
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form17))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Option42 = New System.Windows.Forms.RadioButton()
        Me.Option41 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option11 = New System.Windows.Forms.RadioButton()
        Me.Option10 = New System.Windows.Forms.RadioButton()
        Me.Option9 = New System.Windows.Forms.RadioButton()
        Me.Option8 = New System.Windows.Forms.RadioButton()
        Me.Option7 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Combo3 = New System.Windows.Forms.ComboBox()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Option35 = New System.Windows.Forms.RadioButton()
        Me.Option34 = New System.Windows.Forms.RadioButton()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Frame13 = New System.Windows.Forms.GroupBox()
        Me.Option17 = New System.Windows.Forms.RadioButton()
        Me.Option16 = New System.Windows.Forms.RadioButton()
        Me.Option15 = New System.Windows.Forms.RadioButton()
        Me.Option12 = New System.Windows.Forms.RadioButton()
        Me.Option13 = New System.Windows.Forms.RadioButton()
        Me.Option14 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me.Frame21 = New System.Windows.Forms.GroupBox()
        Me.Option32 = New System.Windows.Forms.RadioButton()
        Me.Option31 = New System.Windows.Forms.RadioButton()
        Me.Frame15 = New System.Windows.Forms.GroupBox()
        Me.Option22 = New System.Windows.Forms.RadioButton()
        Me.Option21 = New System.Windows.Forms.RadioButton()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.frame14 = New System.Windows.Forms.GroupBox()
        Me.Option19 = New System.Windows.Forms.RadioButton()
        Me.Option18 = New System.Windows.Forms.RadioButton()
        Me.Frame2.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame13.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame12.SuspendLayout()
        Me.Frame21.SuspendLayout()
        Me.Frame15.SuspendLayout()
        Me.frame14.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.Location = New System.Drawing.Point(230, 539)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 56)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Start"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 30)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Version."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Option42
        '
        Me.Option42.AutoSize = True
        Me.Option42.Location = New System.Drawing.Point(17, 36)
        Me.Option42.Name = "Option42"
        Me.Option42.Size = New System.Drawing.Size(47, 24)
        Me.Option42.TabIndex = 4
        Me.Option42.TabStop = True
        Me.Option42.Text = "On"
        Me.Option42.UseVisualStyleBackColor = True
        '
        'Option41
        '
        Me.Option41.AutoSize = True
        Me.Option41.Location = New System.Drawing.Point(17, 87)
        Me.Option41.Name = "Option41"
        Me.Option41.Size = New System.Drawing.Size(47, 24)
        Me.Option41.TabIndex = 3
        Me.Option41.TabStop = True
        Me.Option41.Text = "Off"
        Me.Option41.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Option11)
        Me.Frame2.Controls.Add(Me.Option10)
        Me.Frame2.Controls.Add(Me.Option9)
        Me.Frame2.Controls.Add(Me.Option8)
        Me.Frame2.Controls.Add(Me.Option7)
        Me.Frame2.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame2.Location = New System.Drawing.Point(316, 96)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(95, 159)
        Me.Frame2.TabIndex = 41
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "VOS Level"
        '
        'Option11
        '
        Me.Option11.AutoSize = True
        Me.Option11.Location = New System.Drawing.Point(17, 124)
        Me.Option11.Name = "Option11"
        Me.Option11.Size = New System.Drawing.Size(45, 24)
        Me.Option11.TabIndex = 9
        Me.Option11.TabStop = True
        Me.Option11.Text = "- 2"
        Me.Option11.UseVisualStyleBackColor = True
        '
        'Option10
        '
        Me.Option10.AutoSize = True
        Me.Option10.Location = New System.Drawing.Point(17, 99)
        Me.Option10.Name = "Option10"
        Me.Option10.Size = New System.Drawing.Size(43, 24)
        Me.Option10.TabIndex = 8
        Me.Option10.TabStop = True
        Me.Option10.Text = "- 1"
        Me.Option10.UseVisualStyleBackColor = True
        '
        'Option9
        '
        Me.Option9.AutoSize = True
        Me.Option9.Location = New System.Drawing.Point(17, 74)
        Me.Option9.Name = "Option9"
        Me.Option9.Size = New System.Drawing.Size(43, 24)
        Me.Option9.TabIndex = 7
        Me.Option9.TabStop = True
        Me.Option9.Text = "  0"
        Me.Option9.UseVisualStyleBackColor = True
        '
        'Option8
        '
        Me.Option8.AutoSize = True
        Me.Option8.Location = New System.Drawing.Point(17, 49)
        Me.Option8.Name = "Option8"
        Me.Option8.Size = New System.Drawing.Size(47, 24)
        Me.Option8.TabIndex = 6
        Me.Option8.TabStop = True
        Me.Option8.Text = "+ 1"
        Me.Option8.UseVisualStyleBackColor = True
        '
        'Option7
        '
        Me.Option7.AutoSize = True
        Me.Option7.Location = New System.Drawing.Point(17, 24)
        Me.Option7.Name = "Option7"
        Me.Option7.Size = New System.Drawing.Size(49, 24)
        Me.Option7.TabIndex = 5
        Me.Option7.TabStop = True
        Me.Option7.Text = "+ 2"
        Me.Option7.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(132, 37)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 35)
        Me.TextBox1.TabIndex = 42
        '
        'Frame11
        '
        Me.Frame11.Controls.Add(Me.Label8)
        Me.Frame11.Controls.Add(Me.Label7)
        Me.Frame11.Controls.Add(Me.Label6)
        Me.Frame11.Controls.Add(Me.Label5)
        Me.Frame11.Controls.Add(Me.Label4)
        Me.Frame11.Controls.Add(Me.Label3)
        Me.Frame11.Controls.Add(Me.Combo3)
        Me.Frame11.Controls.Add(Me.Combo2)
        Me.Frame11.Controls.Add(Me.Combo1)
        Me.Frame11.Controls.Add(Me.Option42)
        Me.Frame11.Controls.Add(Me.Option41)
        Me.Frame11.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame11.Location = New System.Drawing.Point(16, 261)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(395, 155)
        Me.Frame11.TabIndex = 43
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "Schedule Recording"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(225, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 20)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "hour"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(296, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "minute"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(225, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "hour"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(141, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Duration :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(276, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = ":"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(130, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Start Time :"
        '
        'Combo3
        '
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Combo3.FormattingEnabled = True
        Me.Combo3.Location = New System.Drawing.Point(214, 88)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(56, 25)
        Me.Combo3.TabIndex = 7
        '
        'Combo2
        '
        Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Combo2.FormattingEnabled = True
        Me.Combo2.Location = New System.Drawing.Point(292, 37)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo2.Size = New System.Drawing.Size(56, 25)
        Me.Combo2.TabIndex = 6
        '
        'Combo1
        '
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Combo1.FormattingEnabled = True
        Me.Combo1.Location = New System.Drawing.Point(214, 37)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(56, 25)
        Me.Combo1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(176, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 53)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Option35
        '
        Me.Option35.AutoSize = True
        Me.Option35.Location = New System.Drawing.Point(17, 74)
        Me.Option35.Name = "Option35"
        Me.Option35.Size = New System.Drawing.Size(80, 24)
        Me.Option35.TabIndex = 6
        Me.Option35.TabStop = True
        Me.Option35.Text = "VOS On"
        Me.Option35.UseVisualStyleBackColor = True
        '
        'Option34
        '
        Me.Option34.AutoSize = True
        Me.Option34.Location = New System.Drawing.Point(17, 24)
        Me.Option34.Name = "Option34"
        Me.Option34.Size = New System.Drawing.Size(80, 24)
        Me.Option34.TabIndex = 5
        Me.Option34.TabStop = True
        Me.Option34.Text = "VOS Off"
        Me.Option34.UseVisualStyleBackColor = True
        '
        'Frame8
        '
        Me.Frame8.Controls.Add(Me.Option35)
        Me.Frame8.Controls.Add(Me.Option34)
        Me.Frame8.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame8.Location = New System.Drawing.Point(198, 96)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(112, 159)
        Me.Frame8.TabIndex = 39
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "VOS On/Off"
        '
        'Option5
        '
        Me.Option5.AutoSize = True
        Me.Option5.Location = New System.Drawing.Point(17, 124)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(42, 24)
        Me.Option5.TabIndex = 4
        Me.Option5.Text = "LP"
        Me.Option5.UseVisualStyleBackColor = True
        '
        'Option4
        '
        Me.Option4.AutoSize = True
        Me.Option4.Location = New System.Drawing.Point(17, 99)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(43, 24)
        Me.Option4.TabIndex = 3
        Me.Option4.Text = "SP"
        Me.Option4.UseVisualStyleBackColor = True
        '
        'Option3
        '
        Me.Option3.AutoSize = True
        Me.Option3.Location = New System.Drawing.Point(17, 74)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(50, 24)
        Me.Option3.TabIndex = 2
        Me.Option3.Text = "HQ"
        Me.Option3.UseVisualStyleBackColor = True
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.Location = New System.Drawing.Point(17, 49)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(59, 24)
        Me.Option2.TabIndex = 1
        Me.Option2.Text = "XHQ"
        Me.Option2.UseVisualStyleBackColor = True
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.Location = New System.Drawing.Point(17, 24)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(58, 24)
        Me.Option1.TabIndex = 0
        Me.Option1.Text = "PCM"
        Me.Option1.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Option5)
        Me.Frame1.Controls.Add(Me.Option4)
        Me.Frame1.Controls.Add(Me.Option3)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame1.Location = New System.Drawing.Point(16, 96)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(175, 159)
        Me.Frame1.TabIndex = 38
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Mode (Record Quality)"
        '
        'Frame10
        '
        Me.Frame10.Controls.Add(Me.Label1)
        Me.Frame10.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame10.Location = New System.Drawing.Point(16, 422)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(643, 97)
        Me.Frame10.TabIndex = 40
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Date & Time"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "TIME_SETUP-THEME_A.bmp")
        Me.ImageList1.Images.SetKeyName(1, "TIME_SETUP-THEME_B.bmp")
        Me.ImageList1.Images.SetKeyName(2, "TIME_SETUP-THEME_C.bmp")
        Me.ImageList1.Images.SetKeyName(3, "TIME_SETUP-THEME_A(ampm).bmp")
        Me.ImageList1.Images.SetKeyName(4, "TIME_SETUP-THEME_B(ampm).bmp")
        Me.ImageList1.Images.SetKeyName(5, "TIME_SETUP-THEME_C(ampm).bmp")
        '
        'Frame13
        '
        Me.Frame13.Controls.Add(Me.Option17)
        Me.Frame13.Controls.Add(Me.Option16)
        Me.Frame13.Controls.Add(Me.Option15)
        Me.Frame13.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame13.Location = New System.Drawing.Point(541, 96)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Size = New System.Drawing.Size(118, 159)
        Me.Frame13.TabIndex = 43
        Me.Frame13.TabStop = False
        Me.Frame13.Text = "MIC Sense"
        '
        'Option17
        '
        Me.Option17.AutoSize = True
        Me.Option17.Location = New System.Drawing.Point(14, 99)
        Me.Option17.Name = "Option17"
        Me.Option17.Size = New System.Drawing.Size(54, 24)
        Me.Option17.TabIndex = 7
        Me.Option17.TabStop = True
        Me.Option17.Text = "Low"
        Me.Option17.UseVisualStyleBackColor = True
        '
        'Option16
        '
        Me.Option16.AutoSize = True
        Me.Option16.Location = New System.Drawing.Point(14, 61)
        Me.Option16.Name = "Option16"
        Me.Option16.Size = New System.Drawing.Size(72, 24)
        Me.Option16.TabIndex = 6
        Me.Option16.TabStop = True
        Me.Option16.Text = "Middle"
        Me.Option16.UseVisualStyleBackColor = True
        '
        'Option15
        '
        Me.Option15.AutoSize = True
        Me.Option15.Location = New System.Drawing.Point(14, 24)
        Me.Option15.Name = "Option15"
        Me.Option15.Size = New System.Drawing.Size(58, 24)
        Me.Option15.TabIndex = 5
        Me.Option15.TabStop = True
        Me.Option15.Text = "High"
        Me.Option15.UseVisualStyleBackColor = True
        '
        'Option12
        '
        Me.Option12.AutoSize = True
        Me.Option12.Location = New System.Drawing.Point(27, 28)
        Me.Option12.Name = "Option12"
        Me.Option12.Size = New System.Drawing.Size(96, 24)
        Me.Option12.TabIndex = 5
        Me.Option12.TabStop = True
        Me.Option12.Text = "A - Theme"
        Me.Option12.UseVisualStyleBackColor = True
        '
        'Option13
        '
        Me.Option13.AutoSize = True
        Me.Option13.Location = New System.Drawing.Point(27, 53)
        Me.Option13.Name = "Option13"
        Me.Option13.Size = New System.Drawing.Size(95, 24)
        Me.Option13.TabIndex = 6
        Me.Option13.TabStop = True
        Me.Option13.Text = "B - Theme"
        Me.Option13.UseVisualStyleBackColor = True
        '
        'Option14
        '
        Me.Option14.AutoSize = True
        Me.Option14.Location = New System.Drawing.Point(27, 78)
        Me.Option14.Name = "Option14"
        Me.Option14.Size = New System.Drawing.Size(96, 24)
        Me.Option14.TabIndex = 7
        Me.Option14.TabStop = True
        Me.Option14.Text = "C - Theme"
        Me.Option14.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(161, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 128)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Frame12
        '
        Me.Frame12.Controls.Add(Me.Frame15)
        Me.Frame12.Controls.Add(Me.PictureBox1)
        Me.Frame12.Controls.Add(Me.Option14)
        Me.Frame12.Controls.Add(Me.Option13)
        Me.Frame12.Controls.Add(Me.Option12)
        Me.Frame12.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame12.Location = New System.Drawing.Point(417, 261)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Size = New System.Drawing.Size(242, 155)
        Me.Frame12.TabIndex = 42
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Theme"
        '
        'Frame21
        '
        Me.Frame21.Controls.Add(Me.Option32)
        Me.Frame21.Controls.Add(Me.Option31)
        Me.Frame21.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame21.Location = New System.Drawing.Point(417, 261)
        Me.Frame21.Name = "Frame21"
        Me.Frame21.Size = New System.Drawing.Size(242, 155)
        Me.Frame21.TabIndex = 14
        Me.Frame21.TabStop = False
        Me.Frame21.Text = "Loop REC On/Off"
        '
        'Option32
        '
        Me.Option32.AutoSize = True
        Me.Option32.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Option32.Location = New System.Drawing.Point(14, 89)
        Me.Option32.Name = "Option32"
        Me.Option32.Size = New System.Drawing.Size(225, 21)
        Me.Option32.TabIndex = 1
        Me.Option32.TabStop = True
        Me.Option32.Text = "Off (REC stop when memory full)"
        Me.Option32.UseVisualStyleBackColor = True
        '
        'Option31
        '
        Me.Option31.AutoSize = True
        Me.Option31.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Option31.Location = New System.Drawing.Point(14, 39)
        Me.Option31.Name = "Option31"
        Me.Option31.Size = New System.Drawing.Size(115, 21)
        Me.Option31.TabIndex = 0
        Me.Option31.TabStop = True
        Me.Option31.Text = "On (Loop REC)"
        Me.Option31.UseVisualStyleBackColor = True
        '
        'Frame15
        '
        Me.Frame15.Controls.Add(Me.Option22)
        Me.Frame15.Controls.Add(Me.Option21)
        Me.Frame15.Location = New System.Drawing.Point(12, 98)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.Size = New System.Drawing.Size(135, 51)
        Me.Frame15.TabIndex = 9
        Me.Frame15.TabStop = False
        '
        'Option22
        '
        Me.Option22.AutoSize = True
        Me.Option22.Location = New System.Drawing.Point(71, 20)
        Me.Option22.Name = "Option22"
        Me.Option22.Size = New System.Drawing.Size(51, 24)
        Me.Option22.TabIndex = 9
        Me.Option22.Text = "24h"
        Me.Option22.UseVisualStyleBackColor = True
        '
        'Option21
        '
        Me.Option21.AutoSize = True
        Me.Option21.Location = New System.Drawing.Point(15, 20)
        Me.Option21.Name = "Option21"
        Me.Option21.Size = New System.Drawing.Size(49, 24)
        Me.Option21.TabIndex = 8
        Me.Option21.Text = "12h"
        Me.Option21.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'frame14
        '
        Me.frame14.Controls.Add(Me.Option19)
        Me.frame14.Controls.Add(Me.Option18)
        Me.frame14.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.frame14.Location = New System.Drawing.Point(417, 96)
        Me.frame14.Name = "frame14"
        Me.frame14.Size = New System.Drawing.Size(118, 159)
        Me.frame14.TabIndex = 44
        Me.frame14.TabStop = False
        Me.frame14.Text = "REC Indicator"
        '
        'Option19
        '
        Me.Option19.AutoSize = True
        Me.Option19.Location = New System.Drawing.Point(14, 74)
        Me.Option19.Name = "Option19"
        Me.Option19.Size = New System.Drawing.Size(47, 24)
        Me.Option19.TabIndex = 6
        Me.Option19.TabStop = True
        Me.Option19.Text = "Off"
        Me.Option19.UseVisualStyleBackColor = True
        '
        'Option18
        '
        Me.Option18.AutoSize = True
        Me.Option18.Location = New System.Drawing.Point(14, 24)
        Me.Option18.Name = "Option18"
        Me.Option18.Size = New System.Drawing.Size(47, 24)
        Me.Option18.TabIndex = 5
        Me.Option18.TabStop = True
        Me.Option18.Text = "On"
        Me.Option18.UseVisualStyleBackColor = True
        '
        'Form17
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(674, 614)
        Me.Controls.Add(Me.frame14)
        Me.Controls.Add(Me.Frame13)
        Me.Controls.Add(Me.Frame21)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Frame11)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame10)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Name = "Form17"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "date_time.cfg Creator V3.6"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame13.ResumeLayout(False)
        Me.Frame13.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame12.ResumeLayout(False)
        Me.Frame12.PerformLayout()
        Me.Frame21.ResumeLayout(False)
        Me.Frame21.PerformLayout()
        Me.Frame15.ResumeLayout(False)
        Me.Frame15.PerformLayout()
        Me.frame14.ResumeLayout(False)
        Me.frame14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Option42 As System.Windows.Forms.RadioButton
    Friend WithEvents Option41 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Option11 As System.Windows.Forms.RadioButton
    Friend WithEvents Option10 As System.Windows.Forms.RadioButton
    Friend WithEvents Option9 As System.Windows.Forms.RadioButton
    Friend WithEvents Option8 As System.Windows.Forms.RadioButton
    Friend WithEvents Option7 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Option35 As System.Windows.Forms.RadioButton
    Friend WithEvents Option34 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Frame13 As System.Windows.Forms.GroupBox
    Friend WithEvents Option17 As System.Windows.Forms.RadioButton
    Friend WithEvents Option16 As System.Windows.Forms.RadioButton
    Friend WithEvents Option15 As System.Windows.Forms.RadioButton
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Combo3 As System.Windows.Forms.ComboBox
    Friend WithEvents Option12 As System.Windows.Forms.RadioButton
    Friend WithEvents Option13 As System.Windows.Forms.RadioButton
    Friend WithEvents Option14 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Frame12 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents frame14 As System.Windows.Forms.GroupBox
    Friend WithEvents Option19 As System.Windows.Forms.RadioButton
    Friend WithEvents Option18 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame15 As System.Windows.Forms.GroupBox
    Friend WithEvents Option22 As System.Windows.Forms.RadioButton
    Friend WithEvents Option21 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame21 As System.Windows.Forms.GroupBox
    Friend WithEvents Option32 As System.Windows.Forms.RadioButton
    Friend WithEvents Option31 As System.Windows.Forms.RadioButton
End Class
