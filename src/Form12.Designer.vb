<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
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
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Option42 = New System.Windows.Forms.RadioButton()
        Me.Option41 = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Frame10.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame10
        '
        Me.Frame10.Controls.Add(Me.Label1)
        Me.Frame10.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame10.Location = New System.Drawing.Point(16, 260)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(280, 89)
        Me.Frame10.TabIndex = 54
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Date & Time"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 17.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 53)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(106, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 35)
        Me.TextBox1.TabIndex = 56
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
        'Frame11
        '
        Me.Frame11.Controls.Add(Me.Option42)
        Me.Frame11.Controls.Add(Me.Option41)
        Me.Frame11.Font = New System.Drawing.Font("맑은 고딕 Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame11.Location = New System.Drawing.Point(197, 95)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(99, 159)
        Me.Frame11.TabIndex = 57
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "REC LED"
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
        Me.Frame1.TabIndex = 53
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Mode (Record Quality)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 30)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Version."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.Location = New System.Drawing.Point(53, 366)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 56)
        Me.Button1.TabIndex = 51
        Me.Button1.Text = "Start"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form12
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(313, 450)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame10)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Frame11)
        Me.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Name = "Form12"
        Me.Text = "date_time.cfg Creator V3.6"
        Me.Frame10.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Option42 As System.Windows.Forms.RadioButton
    Friend WithEvents Option41 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
