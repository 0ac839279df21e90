<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Custom
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.wlc0_TextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.line_Button = New System.Windows.Forms.Button()
        Me.line_TextBox = New System.Windows.Forms.TextBox()
        Me.da1h_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.da2h_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.da1l_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.da2l_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.da1h_Label = New System.Windows.Forms.Label()
        Me.da1l_Label = New System.Windows.Forms.Label()
        Me.da2h_Label = New System.Windows.Forms.Label()
        Me.da2l_Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(52, 32)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Development215"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'wlc0_TextBox
        '
        Me.wlc0_TextBox.Location = New System.Drawing.Point(52, 72)
        Me.wlc0_TextBox.Name = "wlc0_TextBox"
        Me.wlc0_TextBox.Size = New System.Drawing.Size(51, 19)
        Me.wlc0_TextBox.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(119, 69)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 24)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "wlc0=N"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'line_Button
        '
        Me.line_Button.Location = New System.Drawing.Point(122, 122)
        Me.line_Button.Name = "line_Button"
        Me.line_Button.Size = New System.Drawing.Size(82, 23)
        Me.line_Button.TabIndex = 3
        Me.line_Button.Text = "line_offset"
        Me.line_Button.UseVisualStyleBackColor = True
        '
        'line_TextBox
        '
        Me.line_TextBox.Location = New System.Drawing.Point(54, 122)
        Me.line_TextBox.Name = "line_TextBox"
        Me.line_TextBox.Size = New System.Drawing.Size(49, 19)
        Me.line_TextBox.TabIndex = 4
        '
        'da1h_ScrollBar
        '
        Me.da1h_ScrollBar.Location = New System.Drawing.Point(52, 161)
        Me.da1h_ScrollBar.Name = "da1h_ScrollBar"
        Me.da1h_ScrollBar.Size = New System.Drawing.Size(101, 23)
        Me.da1h_ScrollBar.TabIndex = 5
        '
        'da2h_ScrollBar
        '
        Me.da2h_ScrollBar.Location = New System.Drawing.Point(55, 203)
        Me.da2h_ScrollBar.Name = "da2h_ScrollBar"
        Me.da2h_ScrollBar.Size = New System.Drawing.Size(104, 26)
        Me.da2h_ScrollBar.TabIndex = 6
        '
        'da1l_ScrollBar
        '
        Me.da1l_ScrollBar.Location = New System.Drawing.Point(223, 161)
        Me.da1l_ScrollBar.Name = "da1l_ScrollBar"
        Me.da1l_ScrollBar.Size = New System.Drawing.Size(101, 23)
        Me.da1l_ScrollBar.TabIndex = 5
        '
        'da2l_ScrollBar
        '
        Me.da2l_ScrollBar.Location = New System.Drawing.Point(223, 203)
        Me.da2l_ScrollBar.Name = "da2l_ScrollBar"
        Me.da2l_ScrollBar.Size = New System.Drawing.Size(101, 23)
        Me.da2l_ScrollBar.TabIndex = 5
        '
        'da1h_Label
        '
        Me.da1h_Label.AutoSize = True
        Me.da1h_Label.Location = New System.Drawing.Point(11, 172)
        Me.da1h_Label.Name = "da1h_Label"
        Me.da1h_Label.Size = New System.Drawing.Size(38, 12)
        Me.da1h_Label.TabIndex = 7
        Me.da1h_Label.Text = "Label1"
        '
        'da1l_Label
        '
        Me.da1l_Label.AutoSize = True
        Me.da1l_Label.Location = New System.Drawing.Point(182, 172)
        Me.da1l_Label.Name = "da1l_Label"
        Me.da1l_Label.Size = New System.Drawing.Size(38, 12)
        Me.da1l_Label.TabIndex = 7
        Me.da1l_Label.Text = "Label1"
        '
        'da2h_Label
        '
        Me.da2h_Label.AutoSize = True
        Me.da2h_Label.Location = New System.Drawing.Point(11, 214)
        Me.da2h_Label.Name = "da2h_Label"
        Me.da2h_Label.Size = New System.Drawing.Size(38, 12)
        Me.da2h_Label.TabIndex = 7
        Me.da2h_Label.Text = "Label1"
        '
        'da2l_Label
        '
        Me.da2l_Label.AutoSize = True
        Me.da2l_Label.Location = New System.Drawing.Point(182, 217)
        Me.da2l_Label.Name = "da2l_Label"
        Me.da2l_Label.Size = New System.Drawing.Size(38, 12)
        Me.da2l_Label.TabIndex = 7
        Me.da2l_Label.Text = "Label1"
        '
        'Custom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 262)
        Me.Controls.Add(Me.da2l_Label)
        Me.Controls.Add(Me.da2h_Label)
        Me.Controls.Add(Me.da1l_Label)
        Me.Controls.Add(Me.da1h_Label)
        Me.Controls.Add(Me.da2h_ScrollBar)
        Me.Controls.Add(Me.da2l_ScrollBar)
        Me.Controls.Add(Me.da1l_ScrollBar)
        Me.Controls.Add(Me.da1h_ScrollBar)
        Me.Controls.Add(Me.line_TextBox)
        Me.Controls.Add(Me.line_Button)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.wlc0_TextBox)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Custom"
        Me.Text = "Custom"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents wlc0_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents line_Button As System.Windows.Forms.Button
    Friend WithEvents line_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents da1h_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents da2h_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents da1l_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents da2l_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents da1h_Label As System.Windows.Forms.Label
    Friend WithEvents da1l_Label As System.Windows.Forms.Label
    Friend WithEvents da2h_Label As System.Windows.Forms.Label
    Friend WithEvents da2l_Label As System.Windows.Forms.Label
End Class
