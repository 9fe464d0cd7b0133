<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form10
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.Frame2.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.Location = New System.Drawing.Point(134, 369)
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
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 30)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Version."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Option42
        '
        Me.Option42.AutoSize = True
        Me.Option42.Location = New System.Drawing.Point(17, 74)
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
        Me.Option41.Location = New System.Drawing.Point(17, 24)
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
        Me.Frame2.Location = New System.Drawing.Point(302, 95)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(150, 159)
        Me.Frame2.TabIndex = 41
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "SVOS Level"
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
        Me.TextBox1.Location = New System.Drawing.Point(106, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 35)
        Me.TextBox1.TabIndex = 42
        '
        'Frame11
        '
        Me.Frame11.Controls.Add(Me.Option42)
        Me.Frame11.Controls.Add(Me.Option41)
        Me.Frame11.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame11.Location = New System.Drawing.Point(197, 95)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(99, 159)
        Me.Frame11.TabIndex = 43
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "REC LED"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(67, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 53)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Frame1.Location = New System.Drawing.Point(16, 95)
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
        Me.Frame10.Location = New System.Drawing.Point(16, 260)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(436, 89)
        Me.Frame10.TabIndex = 40
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Date & Time"
        '
        'Form10
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(470, 450)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.Frame11)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Name = "Form10"
        Me.Text = "date_time.cfg Creator V3.6"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame10.ResumeLayout(False)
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
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
End Class
