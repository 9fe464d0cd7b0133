<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form18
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
        Me.Option35 = New System.Windows.Forms.RadioButton()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame13 = New System.Windows.Forms.GroupBox()
        Me.Option17 = New System.Windows.Forms.RadioButton()
        Me.Option16 = New System.Windows.Forms.RadioButton()
        Me.Option15 = New System.Windows.Forms.RadioButton()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.Option34 = New System.Windows.Forms.RadioButton()
        Me.Option13 = New System.Windows.Forms.RadioButton()
        Me.Option12 = New System.Windows.Forms.RadioButton()
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.frame14 = New System.Windows.Forms.GroupBox()
        Me.Option19 = New System.Windows.Forms.RadioButton()
        Me.Option18 = New System.Windows.Forms.RadioButton()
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Frame21 = New System.Windows.Forms.GroupBox()
        Me.Option32 = New System.Windows.Forms.RadioButton()
        Me.Option31 = New System.Windows.Forms.RadioButton()
        Me.Frame1.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame13.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.frame14.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame21.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Frame1.Location = New System.Drawing.Point(16, 87)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(175, 159)
        Me.Frame1.TabIndex = 47
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Mode (Record Quality)"
        '
        'Frame10
        '
        Me.Frame10.Controls.Add(Me.Label1)
        Me.Frame10.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.Location = New System.Drawing.Point(16, 495)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(643, 97)
        Me.Frame10.TabIndex = 49
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Date & Time"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(176, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 53)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frame13
        '
        Me.Frame13.Controls.Add(Me.Option17)
        Me.Frame13.Controls.Add(Me.Option16)
        Me.Frame13.Controls.Add(Me.Option15)
        Me.Frame13.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame13.Location = New System.Drawing.Point(541, 87)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Size = New System.Drawing.Size(118, 159)
        Me.Frame13.TabIndex = 53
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
        'Frame8
        '
        Me.Frame8.Controls.Add(Me.Option35)
        Me.Frame8.Controls.Add(Me.Option34)
        Me.Frame8.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.Location = New System.Drawing.Point(198, 87)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(112, 159)
        Me.Frame8.TabIndex = 48
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "VOS On/Off"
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
        'Option13
        '
        Me.Option13.AutoSize = True
        Me.Option13.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Option13.ForeColor = System.Drawing.Color.Black
        Me.Option13.Location = New System.Drawing.Point(14, 84)
        Me.Option13.Name = "Option13"
        Me.Option13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option13.Size = New System.Drawing.Size(49, 24)
        Me.Option13.TabIndex = 6
        Me.Option13.TabStop = True
        Me.Option13.Text = "Off"
        Me.Option13.UseVisualStyleBackColor = True
        '
        'Option12
        '
        Me.Option12.AutoSize = True
        Me.Option12.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Option12.ForeColor = System.Drawing.Color.Black
        Me.Option12.Location = New System.Drawing.Point(14, 39)
        Me.Option12.Name = "Option12"
        Me.Option12.Size = New System.Drawing.Size(48, 24)
        Me.Option12.TabIndex = 5
        Me.Option12.TabStop = True
        Me.Option12.Text = "On"
        Me.Option12.UseVisualStyleBackColor = True
        '
        'Frame12
        '
        Me.Frame12.Controls.Add(Me.Label9)
        Me.Frame12.Controls.Add(Me.Button2)
        Me.Frame12.Controls.Add(Me.Option13)
        Me.Frame12.Controls.Add(Me.Option12)
        Me.Frame12.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame12.Location = New System.Drawing.Point(416, 334)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Size = New System.Drawing.Size(241, 155)
        Me.Frame12.TabIndex = 51
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Secure mode"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("맑은 고딕 Semilight", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(6, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(219, 34)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Caution: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this will lock the Voice folder."
        Me.Label9.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button2.Location = New System.Drawing.Point(138, 28)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 87)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Passcode Change"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'frame14
        '
        Me.frame14.Controls.Add(Me.Option19)
        Me.frame14.Controls.Add(Me.Option18)
        Me.frame14.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frame14.Location = New System.Drawing.Point(416, 87)
        Me.frame14.Name = "frame14"
        Me.frame14.Size = New System.Drawing.Size(118, 159)
        Me.frame14.TabIndex = 55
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
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(230, 612)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 56)
        Me.Button1.TabIndex = 45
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
        Me.Label2.Location = New System.Drawing.Point(31, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 30)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Version."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Option42
        '
        Me.Option42.AutoSize = True
        Me.Option42.Location = New System.Drawing.Point(14, 36)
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
        Me.Option41.Location = New System.Drawing.Point(14, 84)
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
        Me.Frame2.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.Location = New System.Drawing.Point(316, 87)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(94, 159)
        Me.Frame2.TabIndex = 50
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
        Me.Frame11.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.Location = New System.Drawing.Point(16, 334)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(395, 155)
        Me.Frame11.TabIndex = 54
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "Schedule Recording"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(225, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 20)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "hour"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(296, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "minute"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(225, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 20)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "hour"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(137, 88)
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
        Me.Label3.Location = New System.Drawing.Point(125, 40)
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
        Me.Combo3.Location = New System.Drawing.Point(213, 88)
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
        Me.Combo1.Location = New System.Drawing.Point(213, 37)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(56, 25)
        Me.Combo1.TabIndex = 5
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(132, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(189, 35)
        Me.TextBox1.TabIndex = 52
        '
        'Frame21
        '
        Me.Frame21.Controls.Add(Me.Option32)
        Me.Frame21.Controls.Add(Me.Option31)
        Me.Frame21.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame21.Location = New System.Drawing.Point(16, 252)
        Me.Frame21.Name = "Frame21"
        Me.Frame21.Size = New System.Drawing.Size(643, 76)
        Me.Frame21.TabIndex = 56
        Me.Frame21.TabStop = False
        Me.Frame21.Text = "Loop Recording"
        '
        'Option32
        '
        Me.Option32.AutoSize = True
        Me.Option32.Location = New System.Drawing.Point(14, 48)
        Me.Option32.Name = "Option32"
        Me.Option32.Size = New System.Drawing.Size(47, 24)
        Me.Option32.TabIndex = 6
        Me.Option32.TabStop = True
        Me.Option32.Text = "Off"
        Me.Option32.UseVisualStyleBackColor = True
        '
        'Option31
        '
        Me.Option31.AutoSize = True
        Me.Option31.Location = New System.Drawing.Point(14, 23)
        Me.Option31.Name = "Option31"
        Me.Option31.Size = New System.Drawing.Size(47, 24)
        Me.Option31.TabIndex = 5
        Me.Option31.TabStop = True
        Me.Option31.Text = "On"
        Me.Option31.UseVisualStyleBackColor = True
        '
        'Form18
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(674, 681)
        Me.Controls.Add(Me.Frame21)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Frame13)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.frame14)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame11)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Name = "Form18"
        Me.Text = "date_time.cfg Creator V3.6"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame13.ResumeLayout(False)
        Me.Frame13.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame12.ResumeLayout(False)
        Me.Frame12.PerformLayout()
        Me.frame14.ResumeLayout(False)
        Me.frame14.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame21.ResumeLayout(False)
        Me.Frame21.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Option35 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Frame13 As System.Windows.Forms.GroupBox
    Friend WithEvents Option17 As System.Windows.Forms.RadioButton
    Friend WithEvents Option16 As System.Windows.Forms.RadioButton
    Friend WithEvents Option15 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents Option34 As System.Windows.Forms.RadioButton
    Friend WithEvents Option13 As System.Windows.Forms.RadioButton
    Friend WithEvents Option12 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame12 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents frame14 As System.Windows.Forms.GroupBox
    Friend WithEvents Option19 As System.Windows.Forms.RadioButton
    Friend WithEvents Option18 As System.Windows.Forms.RadioButton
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
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Combo3 As System.Windows.Forms.ComboBox
    Friend WithEvents Combo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Frame21 As System.Windows.Forms.GroupBox
    Friend WithEvents Option32 As System.Windows.Forms.RadioButton
    Friend WithEvents Option31 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
