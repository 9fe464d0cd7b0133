<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Option42 = New System.Windows.Forms.RadioButton()
        Me.Option41 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option35 = New System.Windows.Forms.RadioButton()
        Me.Option34 = New System.Windows.Forms.RadioButton()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.Option16 = New System.Windows.Forms.RadioButton()
        Me.Option15 = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.Option14 = New System.Windows.Forms.RadioButton()
        Me.Option13 = New System.Windows.Forms.RadioButton()
        Me.Option12 = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Option11 = New System.Windows.Forms.RadioButton()
        Me.Option10 = New System.Windows.Forms.RadioButton()
        Me.Option9 = New System.Windows.Forms.RadioButton()
        Me.Option8 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option7 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Option21 = New System.Windows.Forms.RadioButton()
        Me.Option20 = New System.Windows.Forms.RadioButton()
        Me.Option19 = New System.Windows.Forms.RadioButton()
        Me.Option18 = New System.Windows.Forms.RadioButton()
        Me.Option17 = New System.Windows.Forms.RadioButton()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.Option25 = New System.Windows.Forms.RadioButton()
        Me.Option24 = New System.Windows.Forms.RadioButton()
        Me.Option23 = New System.Windows.Forms.RadioButton()
        Me.Option22 = New System.Windows.Forms.RadioButton()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.Option39 = New System.Windows.Forms.RadioButton()
        Me.Option38 = New System.Windows.Forms.RadioButton()
        Me.Option37 = New System.Windows.Forms.RadioButton()
        Me.Option36 = New System.Windows.Forms.RadioButton()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.Option33 = New System.Windows.Forms.RadioButton()
        Me.Option32 = New System.Windows.Forms.RadioButton()
        Me.Option31 = New System.Windows.Forms.RadioButton()
        Me.Option30 = New System.Windows.Forms.RadioButton()
        Me.Option29 = New System.Windows.Forms.RadioButton()
        Me.Option28 = New System.Windows.Forms.RadioButton()
        Me.Option27 = New System.Windows.Forms.RadioButton()
        Me.Option26 = New System.Windows.Forms.RadioButton()
        Me.Frame1.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Option42
        '
        Me.Option42.AutoSize = True
        Me.Option42.Location = New System.Drawing.Point(17, 74)
        Me.Option42.Name = "Option42"
        Me.Option42.Size = New System.Drawing.Size(45, 19)
        Me.Option42.TabIndex = 4
        Me.Option42.TabStop = True
        Me.Option42.Text = "On"
        Me.Option42.UseVisualStyleBackColor = True
        '
        'Option41
        '
        Me.Option41.AutoSize = True
        Me.Option41.Location = New System.Drawing.Point(17, 24)
        Me.Option41.Name = "Option41"
        Me.Option41.Size = New System.Drawing.Size(45, 19)
        Me.Option41.TabIndex = 3
        Me.Option41.TabStop = True
        Me.Option41.Text = "Off"
        Me.Option41.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Option5)
        Me.Frame1.Controls.Add(Me.Option4)
        Me.Frame1.Controls.Add(Me.Option3)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame1.Location = New System.Drawing.Point(16, 98)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(175, 159)
        Me.Frame1.TabIndex = 13
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Mode (Record Quality)"
        '
        'Option5
        '
        Me.Option5.AutoSize = True
        Me.Option5.Location = New System.Drawing.Point(17, 124)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(43, 19)
        Me.Option5.TabIndex = 4
        Me.Option5.Text = "LP"
        Me.Option5.UseVisualStyleBackColor = True
        '
        'Option4
        '
        Me.Option4.AutoSize = True
        Me.Option4.Location = New System.Drawing.Point(17, 99)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(45, 19)
        Me.Option4.TabIndex = 3
        Me.Option4.Text = "SP"
        Me.Option4.UseVisualStyleBackColor = True
        '
        'Option3
        '
        Me.Option3.AutoSize = True
        Me.Option3.Location = New System.Drawing.Point(17, 74)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(47, 19)
        Me.Option3.TabIndex = 2
        Me.Option3.Text = "HQ"
        Me.Option3.UseVisualStyleBackColor = True
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.Location = New System.Drawing.Point(17, 49)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(56, 19)
        Me.Option2.TabIndex = 1
        Me.Option2.Text = "XHQ"
        Me.Option2.UseVisualStyleBackColor = True
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.Location = New System.Drawing.Point(17, 24)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(57, 19)
        Me.Option1.TabIndex = 0
        Me.Option1.Text = "PCM"
        Me.Option1.UseVisualStyleBackColor = True
        '
        'Option35
        '
        Me.Option35.AutoSize = True
        Me.Option35.Location = New System.Drawing.Point(17, 74)
        Me.Option35.Name = "Option35"
        Me.Option35.Size = New System.Drawing.Size(80, 19)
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
        Me.Option34.Size = New System.Drawing.Size(80, 19)
        Me.Option34.TabIndex = 5
        Me.Option34.TabStop = True
        Me.Option34.Text = "VOS Off"
        Me.Option34.UseVisualStyleBackColor = True
        '
        'Frame8
        '
        Me.Frame8.Controls.Add(Me.Option35)
        Me.Frame8.Controls.Add(Me.Option34)
        Me.Frame8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame8.Location = New System.Drawing.Point(16, 263)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(124, 159)
        Me.Frame8.TabIndex = 14
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "VOS On/Off"
        '
        'Option16
        '
        Me.Option16.AutoSize = True
        Me.Option16.Location = New System.Drawing.Point(17, 49)
        Me.Option16.Name = "Option16"
        Me.Option16.Size = New System.Drawing.Size(45, 19)
        Me.Option16.TabIndex = 11
        Me.Option16.TabStop = True
        Me.Option16.Text = "Off"
        Me.Option16.UseVisualStyleBackColor = True
        '
        'Option15
        '
        Me.Option15.AutoSize = True
        Me.Option15.Location = New System.Drawing.Point(17, 24)
        Me.Option15.Name = "Option15"
        Me.Option15.Size = New System.Drawing.Size(45, 19)
        Me.Option15.TabIndex = 10
        Me.Option15.TabStop = True
        Me.Option15.Text = "On"
        Me.Option15.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Option16)
        Me.Frame4.Controls.Add(Me.Option15)
        Me.Frame4.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame4.Location = New System.Drawing.Point(458, 98)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(294, 93)
        Me.Frame4.TabIndex = 15
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Low Cut (Low Frequency Cut)"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 53)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frame10
        '
        Me.Frame10.Controls.Add(Me.Label1)
        Me.Frame10.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame10.Location = New System.Drawing.Point(460, 438)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(294, 97)
        Me.Frame10.TabIndex = 16
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Date & Time"
        '
        'Option14
        '
        Me.Option14.AutoSize = True
        Me.Option14.Location = New System.Drawing.Point(17, 74)
        Me.Option14.Name = "Option14"
        Me.Option14.Size = New System.Drawing.Size(52, 19)
        Me.Option14.TabIndex = 10
        Me.Option14.TabStop = True
        Me.Option14.Text = "Low"
        Me.Option14.UseVisualStyleBackColor = True
        '
        'Option13
        '
        Me.Option13.AutoSize = True
        Me.Option13.Location = New System.Drawing.Point(17, 49)
        Me.Option13.Name = "Option13"
        Me.Option13.Size = New System.Drawing.Size(67, 19)
        Me.Option13.TabIndex = 9
        Me.Option13.TabStop = True
        Me.Option13.Text = "Middle"
        Me.Option13.UseVisualStyleBackColor = True
        '
        'Option12
        '
        Me.Option12.AutoSize = True
        Me.Option12.Location = New System.Drawing.Point(17, 24)
        Me.Option12.Name = "Option12"
        Me.Option12.Size = New System.Drawing.Size(54, 19)
        Me.Option12.TabIndex = 8
        Me.Option12.TabStop = True
        Me.Option12.Text = "High"
        Me.Option12.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Option14)
        Me.Frame3.Controls.Add(Me.Option13)
        Me.Frame3.Controls.Add(Me.Option12)
        Me.Frame3.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame3.Location = New System.Drawing.Point(16, 425)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(280, 110)
        Me.Frame3.TabIndex = 17
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "MIC Level"
        '
        'Option11
        '
        Me.Option11.AutoSize = True
        Me.Option11.Location = New System.Drawing.Point(17, 124)
        Me.Option11.Name = "Option11"
        Me.Option11.Size = New System.Drawing.Size(46, 19)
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
        Me.Option10.Size = New System.Drawing.Size(46, 19)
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
        Me.Option9.Size = New System.Drawing.Size(43, 19)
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
        Me.Option8.Size = New System.Drawing.Size(46, 19)
        Me.Option8.TabIndex = 6
        Me.Option8.TabStop = True
        Me.Option8.Text = "+ 1"
        Me.Option8.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Option11)
        Me.Frame2.Controls.Add(Me.Option10)
        Me.Frame2.Controls.Add(Me.Option9)
        Me.Frame2.Controls.Add(Me.Option8)
        Me.Frame2.Controls.Add(Me.Option7)
        Me.Frame2.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame2.Location = New System.Drawing.Point(146, 263)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(150, 159)
        Me.Frame2.TabIndex = 18
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "VOS Level"
        '
        'Option7
        '
        Me.Option7.AutoSize = True
        Me.Option7.Location = New System.Drawing.Point(17, 24)
        Me.Option7.Name = "Option7"
        Me.Option7.Size = New System.Drawing.Size(46, 19)
        Me.Option7.TabIndex = 5
        Me.Option7.TabStop = True
        Me.Option7.Text = "+ 2"
        Me.Option7.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(106, 35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 32)
        Me.TextBox1.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(470, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(282, 53)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Options Setting V3.3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 21)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Version."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.Location = New System.Drawing.Point(278, 552)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 56)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Start"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frame11
        '
        Me.Frame11.Controls.Add(Me.Option42)
        Me.Frame11.Controls.Add(Me.Option41)
        Me.Frame11.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame11.Location = New System.Drawing.Point(197, 98)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(99, 159)
        Me.Frame11.TabIndex = 20
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "REC LED"
        '
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.Option21)
        Me.Frame5.Controls.Add(Me.Option20)
        Me.Frame5.Controls.Add(Me.Option19)
        Me.Frame5.Controls.Add(Me.Option18)
        Me.Frame5.Controls.Add(Me.Option17)
        Me.Frame5.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame5.Location = New System.Drawing.Point(302, 98)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(150, 159)
        Me.Frame5.TabIndex = 19
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "LCD"
        '
        'Option21
        '
        Me.Option21.AutoSize = True
        Me.Option21.Location = New System.Drawing.Point(17, 124)
        Me.Option21.Name = "Option21"
        Me.Option21.Size = New System.Drawing.Size(46, 19)
        Me.Option21.TabIndex = 9
        Me.Option21.TabStop = True
        Me.Option21.Text = "3 s"
        Me.Option21.UseVisualStyleBackColor = True
        '
        'Option20
        '
        Me.Option20.AutoSize = True
        Me.Option20.Location = New System.Drawing.Point(17, 99)
        Me.Option20.Name = "Option20"
        Me.Option20.Size = New System.Drawing.Size(54, 19)
        Me.Option20.TabIndex = 8
        Me.Option20.TabStop = True
        Me.Option20.Text = "10 s"
        Me.Option20.UseVisualStyleBackColor = True
        '
        'Option19
        '
        Me.Option19.AutoSize = True
        Me.Option19.Location = New System.Drawing.Point(17, 74)
        Me.Option19.Name = "Option19"
        Me.Option19.Size = New System.Drawing.Size(54, 19)
        Me.Option19.TabIndex = 7
        Me.Option19.TabStop = True
        Me.Option19.Text = "30 s"
        Me.Option19.UseVisualStyleBackColor = True
        '
        'Option18
        '
        Me.Option18.AutoSize = True
        Me.Option18.Location = New System.Drawing.Point(17, 49)
        Me.Option18.Name = "Option18"
        Me.Option18.Size = New System.Drawing.Size(54, 19)
        Me.Option18.TabIndex = 6
        Me.Option18.TabStop = True
        Me.Option18.Text = "60 s"
        Me.Option18.UseVisualStyleBackColor = True
        '
        'Option17
        '
        Me.Option17.AutoSize = True
        Me.Option17.Location = New System.Drawing.Point(17, 24)
        Me.Option17.Name = "Option17"
        Me.Option17.Size = New System.Drawing.Size(45, 19)
        Me.Option17.TabIndex = 5
        Me.Option17.TabStop = True
        Me.Option17.Text = "On"
        Me.Option17.UseVisualStyleBackColor = True
        '
        'Frame6
        '
        Me.Frame6.Controls.Add(Me.Option25)
        Me.Frame6.Controls.Add(Me.Option24)
        Me.Frame6.Controls.Add(Me.Option23)
        Me.Frame6.Controls.Add(Me.Option22)
        Me.Frame6.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame6.Location = New System.Drawing.Point(302, 263)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(150, 132)
        Me.Frame6.TabIndex = 19
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Repeat"
        '
        'Option25
        '
        Me.Option25.AutoSize = True
        Me.Option25.Location = New System.Drawing.Point(17, 99)
        Me.Option25.Name = "Option25"
        Me.Option25.Size = New System.Drawing.Size(40, 19)
        Me.Option25.TabIndex = 8
        Me.Option25.TabStop = True
        Me.Option25.Text = "All"
        Me.Option25.UseVisualStyleBackColor = True
        '
        'Option24
        '
        Me.Option24.AutoSize = True
        Me.Option24.Location = New System.Drawing.Point(17, 74)
        Me.Option24.Name = "Option24"
        Me.Option24.Size = New System.Drawing.Size(65, 19)
        Me.Option24.TabIndex = 7
        Me.Option24.TabStop = True
        Me.Option24.Text = "Folder"
        Me.Option24.UseVisualStyleBackColor = True
        '
        'Option23
        '
        Me.Option23.AutoSize = True
        Me.Option23.Location = New System.Drawing.Point(17, 49)
        Me.Option23.Name = "Option23"
        Me.Option23.Size = New System.Drawing.Size(33, 19)
        Me.Option23.TabIndex = 6
        Me.Option23.TabStop = True
        Me.Option23.Text = "1"
        Me.Option23.UseVisualStyleBackColor = True
        '
        'Option22
        '
        Me.Option22.AutoSize = True
        Me.Option22.Location = New System.Drawing.Point(17, 24)
        Me.Option22.Name = "Option22"
        Me.Option22.Size = New System.Drawing.Size(45, 19)
        Me.Option22.TabIndex = 5
        Me.Option22.TabStop = True
        Me.Option22.Text = "Off"
        Me.Option22.UseVisualStyleBackColor = True
        '
        'Frame9
        '
        Me.Frame9.Controls.Add(Me.Option39)
        Me.Frame9.Controls.Add(Me.Option38)
        Me.Frame9.Controls.Add(Me.Option37)
        Me.Frame9.Controls.Add(Me.Option36)
        Me.Frame9.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame9.Location = New System.Drawing.Point(302, 401)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Size = New System.Drawing.Size(150, 134)
        Me.Frame9.TabIndex = 21
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Folder"
        '
        'Option39
        '
        Me.Option39.AutoSize = True
        Me.Option39.Location = New System.Drawing.Point(17, 99)
        Me.Option39.Name = "Option39"
        Me.Option39.Size = New System.Drawing.Size(80, 19)
        Me.Option39.TabIndex = 8
        Me.Option39.TabStop = True
        Me.Option39.Text = "D Folder"
        Me.Option39.UseVisualStyleBackColor = True
        '
        'Option38
        '
        Me.Option38.AutoSize = True
        Me.Option38.Location = New System.Drawing.Point(17, 74)
        Me.Option38.Name = "Option38"
        Me.Option38.Size = New System.Drawing.Size(80, 19)
        Me.Option38.TabIndex = 7
        Me.Option38.TabStop = True
        Me.Option38.Text = "C Folder"
        Me.Option38.UseVisualStyleBackColor = True
        '
        'Option37
        '
        Me.Option37.AutoSize = True
        Me.Option37.Location = New System.Drawing.Point(17, 49)
        Me.Option37.Name = "Option37"
        Me.Option37.Size = New System.Drawing.Size(80, 19)
        Me.Option37.TabIndex = 6
        Me.Option37.TabStop = True
        Me.Option37.Text = "B Folder"
        Me.Option37.UseVisualStyleBackColor = True
        '
        'Option36
        '
        Me.Option36.AutoSize = True
        Me.Option36.Location = New System.Drawing.Point(17, 24)
        Me.Option36.Name = "Option36"
        Me.Option36.Size = New System.Drawing.Size(79, 19)
        Me.Option36.TabIndex = 5
        Me.Option36.TabStop = True
        Me.Option36.Text = "A Folder"
        Me.Option36.UseVisualStyleBackColor = True
        '
        'Frame7
        '
        Me.Frame7.Controls.Add(Me.Option33)
        Me.Frame7.Controls.Add(Me.Option32)
        Me.Frame7.Controls.Add(Me.Option31)
        Me.Frame7.Controls.Add(Me.Option30)
        Me.Frame7.Controls.Add(Me.Option29)
        Me.Frame7.Controls.Add(Me.Option28)
        Me.Frame7.Controls.Add(Me.Option27)
        Me.Frame7.Controls.Add(Me.Option26)
        Me.Frame7.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame7.Location = New System.Drawing.Point(458, 197)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(294, 235)
        Me.Frame7.TabIndex = 22
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "EQ"
        '
        'Option33
        '
        Me.Option33.AutoSize = True
        Me.Option33.Location = New System.Drawing.Point(17, 199)
        Me.Option33.Name = "Option33"
        Me.Option33.Size = New System.Drawing.Size(73, 19)
        Me.Option33.TabIndex = 12
        Me.Option33.TabStop = True
        Me.Option33.Text = "Classic"
        Me.Option33.UseVisualStyleBackColor = True
        '
        'Option32
        '
        Me.Option32.AutoSize = True
        Me.Option32.Location = New System.Drawing.Point(17, 174)
        Me.Option32.Name = "Option32"
        Me.Option32.Size = New System.Drawing.Size(79, 19)
        Me.Option32.TabIndex = 11
        Me.Option32.TabStop = True
        Me.Option32.Text = "R and B"
        Me.Option32.UseVisualStyleBackColor = True
        '
        'Option31
        '
        Me.Option31.AutoSize = True
        Me.Option31.Location = New System.Drawing.Point(17, 149)
        Me.Option31.Name = "Option31"
        Me.Option31.Size = New System.Drawing.Size(65, 19)
        Me.Option31.TabIndex = 10
        Me.Option31.TabStop = True
        Me.Option31.Text = "Ballad"
        Me.Option31.UseVisualStyleBackColor = True
        '
        'Option30
        '
        Me.Option30.AutoSize = True
        Me.Option30.Location = New System.Drawing.Point(17, 124)
        Me.Option30.Name = "Option30"
        Me.Option30.Size = New System.Drawing.Size(55, 19)
        Me.Option30.TabIndex = 9
        Me.Option30.TabStop = True
        Me.Option30.Text = "Jazz"
        Me.Option30.UseVisualStyleBackColor = True
        '
        'Option29
        '
        Me.Option29.AutoSize = True
        Me.Option29.Location = New System.Drawing.Point(17, 99)
        Me.Option29.Name = "Option29"
        Me.Option29.Size = New System.Drawing.Size(67, 19)
        Me.Option29.TabIndex = 8
        Me.Option29.TabStop = True
        Me.Option29.Text = "Dance"
        Me.Option29.UseVisualStyleBackColor = True
        '
        'Option28
        '
        Me.Option28.AutoSize = True
        Me.Option28.Location = New System.Drawing.Point(17, 74)
        Me.Option28.Name = "Option28"
        Me.Option28.Size = New System.Drawing.Size(68, 19)
        Me.Option28.TabIndex = 7
        Me.Option28.TabStop = True
        Me.Option28.Text = "House"
        Me.Option28.UseVisualStyleBackColor = True
        '
        'Option27
        '
        Me.Option27.AutoSize = True
        Me.Option27.Location = New System.Drawing.Point(17, 49)
        Me.Option27.Name = "Option27"
        Me.Option27.Size = New System.Drawing.Size(59, 19)
        Me.Option27.TabIndex = 6
        Me.Option27.TabStop = True
        Me.Option27.Text = "Rock"
        Me.Option27.UseVisualStyleBackColor = True
        '
        'Option26
        '
        Me.Option26.AutoSize = True
        Me.Option26.Location = New System.Drawing.Point(17, 24)
        Me.Option26.Name = "Option26"
        Me.Option26.Size = New System.Drawing.Size(48, 19)
        Me.Option26.TabIndex = 5
        Me.Option26.TabStop = True
        Me.Option26.Text = "Flat"
        Me.Option26.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(766, 622)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Frame11)
        Me.Name = "Form4"
        Me.Text = "date_time.cfg Creator V3.6"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Option42 As System.Windows.Forms.RadioButton
    Friend WithEvents Option41 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option35 As System.Windows.Forms.RadioButton
    Friend WithEvents Option34 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents Option16 As System.Windows.Forms.RadioButton
    Friend WithEvents Option15 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents Option14 As System.Windows.Forms.RadioButton
    Friend WithEvents Option13 As System.Windows.Forms.RadioButton
    Friend WithEvents Option12 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Option11 As System.Windows.Forms.RadioButton
    Friend WithEvents Option10 As System.Windows.Forms.RadioButton
    Friend WithEvents Option9 As System.Windows.Forms.RadioButton
    Friend WithEvents Option8 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Option7 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Option21 As System.Windows.Forms.RadioButton
    Friend WithEvents Option20 As System.Windows.Forms.RadioButton
    Friend WithEvents Option19 As System.Windows.Forms.RadioButton
    Friend WithEvents Option18 As System.Windows.Forms.RadioButton
    Friend WithEvents Option17 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents Option25 As System.Windows.Forms.RadioButton
    Friend WithEvents Option24 As System.Windows.Forms.RadioButton
    Friend WithEvents Option23 As System.Windows.Forms.RadioButton
    Friend WithEvents Option22 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents Option39 As System.Windows.Forms.RadioButton
    Friend WithEvents Option38 As System.Windows.Forms.RadioButton
    Friend WithEvents Option37 As System.Windows.Forms.RadioButton
    Friend WithEvents Option36 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents Option33 As System.Windows.Forms.RadioButton
    Friend WithEvents Option32 As System.Windows.Forms.RadioButton
    Friend WithEvents Option31 As System.Windows.Forms.RadioButton
    Friend WithEvents Option30 As System.Windows.Forms.RadioButton
    Friend WithEvents Option29 As System.Windows.Forms.RadioButton
    Friend WithEvents Option28 As System.Windows.Forms.RadioButton
    Friend WithEvents Option27 As System.Windows.Forms.RadioButton
    Friend WithEvents Option26 As System.Windows.Forms.RadioButton
End Class
