<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Option11 = New System.Windows.Forms.RadioButton()
        Me.Option10 = New System.Windows.Forms.RadioButton()
        Me.Option9 = New System.Windows.Forms.RadioButton()
        Me.Option8 = New System.Windows.Forms.RadioButton()
        Me.Option7 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Option14 = New System.Windows.Forms.RadioButton()
        Me.Option13 = New System.Windows.Forms.RadioButton()
        Me.Option12 = New System.Windows.Forms.RadioButton()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Option16 = New System.Windows.Forms.RadioButton()
        Me.Option15 = New System.Windows.Forms.RadioButton()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.Option35 = New System.Windows.Forms.RadioButton()
        Me.Option34 = New System.Windows.Forms.RadioButton()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.Option42 = New System.Windows.Forms.RadioButton()
        Me.Option41 = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.Location = New System.Drawing.Point(200, 445)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 56)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Start"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 21)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Version."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(314, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(282, 53)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Options Setting V3.3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Option5)
        Me.Frame1.Controls.Add(Me.Option4)
        Me.Frame1.Controls.Add(Me.Option3)
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame1.Location = New System.Drawing.Point(16, 99)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(175, 159)
        Me.Frame1.TabIndex = 8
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
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(106, 36)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 32)
        Me.TextBox1.TabIndex = 9
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Option11)
        Me.Frame2.Controls.Add(Me.Option10)
        Me.Frame2.Controls.Add(Me.Option9)
        Me.Frame2.Controls.Add(Me.Option8)
        Me.Frame2.Controls.Add(Me.Option7)
        Me.Frame2.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame2.Location = New System.Drawing.Point(146, 264)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(150, 159)
        Me.Frame2.TabIndex = 9
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "VOS Level"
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
        Me.Option9.Size = New System.Drawing.Size(38, 19)
        Me.Option9.TabIndex = 7
        Me.Option9.TabStop = True
        Me.Option9.Text = " 0"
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
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Option14)
        Me.Frame3.Controls.Add(Me.Option13)
        Me.Frame3.Controls.Add(Me.Option12)
        Me.Frame3.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame3.Location = New System.Drawing.Point(302, 99)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(294, 126)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "MIC Level"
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
        'Frame5
        '
        Me.Frame5.Controls.Add(Me.Label1)
        Me.Frame5.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame5.Location = New System.Drawing.Point(302, 326)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(294, 97)
        Me.Frame5.TabIndex = 9
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Date & Time"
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
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.Option16)
        Me.Frame4.Controls.Add(Me.Option15)
        Me.Frame4.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame4.Location = New System.Drawing.Point(302, 231)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(294, 89)
        Me.Frame4.TabIndex = 9
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Low Cut (Low Frequency Cut)"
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
        'Frame8
        '
        Me.Frame8.Controls.Add(Me.Option35)
        Me.Frame8.Controls.Add(Me.Option34)
        Me.Frame8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame8.Location = New System.Drawing.Point(16, 264)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(124, 159)
        Me.Frame8.TabIndex = 9
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "VOS On/Off"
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
        'Frame11
        '
        Me.Frame11.Controls.Add(Me.Option42)
        Me.Frame11.Controls.Add(Me.Option41)
        Me.Frame11.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Frame11.Location = New System.Drawing.Point(197, 99)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(99, 159)
        Me.Frame11.TabIndex = 9
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "REC LED"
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
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Form3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(615, 524)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Frame11)
        Me.Name = "Form3"
        Me.Text = "date_time.cfg Creator V3.6"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option11 As System.Windows.Forms.RadioButton
    Friend WithEvents Option10 As System.Windows.Forms.RadioButton
    Friend WithEvents Option9 As System.Windows.Forms.RadioButton
    Friend WithEvents Option8 As System.Windows.Forms.RadioButton
    Friend WithEvents Option7 As System.Windows.Forms.RadioButton
    Friend WithEvents Option14 As System.Windows.Forms.RadioButton
    Friend WithEvents Option13 As System.Windows.Forms.RadioButton
    Friend WithEvents Option12 As System.Windows.Forms.RadioButton
    Friend WithEvents Option16 As System.Windows.Forms.RadioButton
    Friend WithEvents Option15 As System.Windows.Forms.RadioButton
    Friend WithEvents Option35 As System.Windows.Forms.RadioButton
    Friend WithEvents Option34 As System.Windows.Forms.RadioButton
    Friend WithEvents Option42 As System.Windows.Forms.RadioButton
    Friend WithEvents Option41 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
