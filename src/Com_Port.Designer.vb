<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Com_Port
    Inherits System.Windows.Forms.Form

    'Form 은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.comRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.comRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.comRadioButton3 = New System.Windows.Forms.RadioButton()
        Me.comRadioButton4 = New System.Windows.Forms.RadioButton()
        Me.comRadioButton5 = New System.Windows.Forms.RadioButton()
        Me.comRadioButton6 = New System.Windows.Forms.RadioButton()
        Me.comRadioButton7 = New System.Windows.Forms.RadioButton()
        Me.apiRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.COM_Ver_Label = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(27, 149)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'comRadioButton1
        '
        Me.comRadioButton1.AutoSize = True
        Me.comRadioButton1.Location = New System.Drawing.Point(19, 17)
        Me.comRadioButton1.Name = "comRadioButton1"
        Me.comRadioButton1.Size = New System.Drawing.Size(54, 16)
        Me.comRadioButton1.TabIndex = 4
        Me.comRadioButton1.TabStop = True
        Me.comRadioButton1.Text = "COM1"
        Me.comRadioButton1.UseVisualStyleBackColor = True
        '
        'comRadioButton2
        '
        Me.comRadioButton2.AutoSize = True
        Me.comRadioButton2.Location = New System.Drawing.Point(19, 39)
        Me.comRadioButton2.Name = "comRadioButton2"
        Me.comRadioButton2.Size = New System.Drawing.Size(54, 16)
        Me.comRadioButton2.TabIndex = 5
        Me.comRadioButton2.TabStop = True
        Me.comRadioButton2.Text = "COM2"
        Me.comRadioButton2.UseVisualStyleBackColor = True
        '
        'comRadioButton3
        '
        Me.comRadioButton3.AutoSize = True
        Me.comRadioButton3.Location = New System.Drawing.Point(19, 61)
        Me.comRadioButton3.Name = "comRadioButton3"
        Me.comRadioButton3.Size = New System.Drawing.Size(54, 16)
        Me.comRadioButton3.TabIndex = 6
        Me.comRadioButton3.TabStop = True
        Me.comRadioButton3.Text = "COM3"
        Me.comRadioButton3.UseVisualStyleBackColor = True
        '
        'comRadioButton4
        '
        Me.comRadioButton4.AutoSize = True
        Me.comRadioButton4.Location = New System.Drawing.Point(19, 83)
        Me.comRadioButton4.Name = "comRadioButton4"
        Me.comRadioButton4.Size = New System.Drawing.Size(54, 16)
        Me.comRadioButton4.TabIndex = 7
        Me.comRadioButton4.TabStop = True
        Me.comRadioButton4.Text = "COM4"
        Me.comRadioButton4.UseVisualStyleBackColor = True
        '
        'comRadioButton5
        '
        Me.comRadioButton5.AutoSize = True
        Me.comRadioButton5.Location = New System.Drawing.Point(101, 17)
        Me.comRadioButton5.Name = "comRadioButton5"
        Me.comRadioButton5.Size = New System.Drawing.Size(54, 16)
        Me.comRadioButton5.TabIndex = 8
        Me.comRadioButton5.TabStop = True
        Me.comRadioButton5.Text = "COM5"
        Me.comRadioButton5.UseVisualStyleBackColor = True
        '
        'comRadioButton6
        '
        Me.comRadioButton6.AutoSize = True
        Me.comRadioButton6.Location = New System.Drawing.Point(101, 39)
        Me.comRadioButton6.Name = "comRadioButton6"
        Me.comRadioButton6.Size = New System.Drawing.Size(54, 16)
        Me.comRadioButton6.TabIndex = 9
        Me.comRadioButton6.TabStop = True
        Me.comRadioButton6.Text = "COM6"
        Me.comRadioButton6.UseVisualStyleBackColor = True
        '
        'comRadioButton7
        '
        Me.comRadioButton7.AutoSize = True
        Me.comRadioButton7.Location = New System.Drawing.Point(101, 61)
        Me.comRadioButton7.Name = "comRadioButton7"
        Me.comRadioButton7.Size = New System.Drawing.Size(54, 16)
        Me.comRadioButton7.TabIndex = 10
        Me.comRadioButton7.TabStop = True
        Me.comRadioButton7.Text = "COM7"
        Me.comRadioButton7.UseVisualStyleBackColor = True
        '
        'apiRadioButton
        '
        Me.apiRadioButton.AutoSize = True
        Me.apiRadioButton.Location = New System.Drawing.Point(101, 83)
        Me.apiRadioButton.Name = "apiRadioButton"
        Me.apiRadioButton.Size = New System.Drawing.Size(89, 16)
        Me.apiRadioButton.TabIndex = 11
        Me.apiRadioButton.TabStop = True
        Me.apiRadioButton.Text = "API(ClSer**)"
        Me.apiRadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.apiRadioButton)
        Me.GroupBox1.Controls.Add(Me.comRadioButton7)
        Me.GroupBox1.Controls.Add(Me.comRadioButton6)
        Me.GroupBox1.Controls.Add(Me.comRadioButton5)
        Me.GroupBox1.Controls.Add(Me.comRadioButton4)
        Me.GroupBox1.Controls.Add(Me.comRadioButton3)
        Me.GroupBox1.Controls.Add(Me.comRadioButton2)
        Me.GroupBox1.Controls.Add(Me.comRadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(204, 138)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Com_Select"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(12, 105)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(186, 20)
        Me.ComboBox1.TabIndex = 16
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(109, 149)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 20)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'COM_Ver_Label
        '
        Me.COM_Ver_Label.AutoSize = True
        Me.COM_Ver_Label.Location = New System.Drawing.Point(6, 172)
        Me.COM_Ver_Label.Name = "COM_Ver_Label"
        Me.COM_Ver_Label.Size = New System.Drawing.Size(38, 12)
        Me.COM_Ver_Label.TabIndex = 14
        Me.COM_Ver_Label.Text = "Label1"
        '
        'Com_Port
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(222, 193)
        Me.Controls.Add(Me.COM_Ver_Label)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Com_Port"
        Me.Text = "Com_Port"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents comRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents comRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents comRadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents comRadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents comRadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents comRadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents comRadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents apiRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents COM_Ver_Label As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
