<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class White_Balance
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
        Me.mini_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pwb_set_Button = New System.Windows.Forms.Button()
        Me.white_TextBox = New System.Windows.Forms.TextBox()
        Me.Gay_Label = New System.Windows.Forms.Label()
        Me.Cansel_Button = New System.Windows.Forms.Button()
        Me.w_wait_Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'mini_Button
        '
        Me.mini_Button.Location = New System.Drawing.Point(188, 32)
        Me.mini_Button.Name = "mini_Button"
        Me.mini_Button.Size = New System.Drawing.Size(69, 28)
        Me.mini_Button.TabIndex = 0
        Me.mini_Button.Text = "Set"
        Me.mini_Button.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Minimum Gain Setting"
        '
        'pwb_set_Button
        '
        Me.pwb_set_Button.Location = New System.Drawing.Point(188, 88)
        Me.pwb_set_Button.Name = "pwb_set_Button"
        Me.pwb_set_Button.Size = New System.Drawing.Size(69, 28)
        Me.pwb_set_Button.TabIndex = 2
        Me.pwb_set_Button.Text = "pwb_set"
        Me.pwb_set_Button.UseVisualStyleBackColor = True
        '
        'white_TextBox
        '
        Me.white_TextBox.Location = New System.Drawing.Point(100, 92)
        Me.white_TextBox.Name = "white_TextBox"
        Me.white_TextBox.Size = New System.Drawing.Size(60, 19)
        Me.white_TextBox.TabIndex = 3
        '
        'Gay_Label
        '
        Me.Gay_Label.AutoSize = True
        Me.Gay_Label.Location = New System.Drawing.Point(28, 95)
        Me.Gay_Label.Name = "Gay_Label"
        Me.Gay_Label.Size = New System.Drawing.Size(66, 12)
        Me.Gay_Label.TabIndex = 4
        Me.Gay_Label.Text = "Gray Target"
        '
        'Cansel_Button
        '
        Me.Cansel_Button.Location = New System.Drawing.Point(100, 138)
        Me.Cansel_Button.Name = "Cansel_Button"
        Me.Cansel_Button.Size = New System.Drawing.Size(69, 28)
        Me.Cansel_Button.TabIndex = 6
        Me.Cansel_Button.Text = "OK"
        Me.Cansel_Button.UseVisualStyleBackColor = True
        '
        'w_wait_Label
        '
        Me.w_wait_Label.AutoSize = True
        Me.w_wait_Label.Location = New System.Drawing.Point(196, 146)
        Me.w_wait_Label.Name = "w_wait_Label"
        Me.w_wait_Label.Size = New System.Drawing.Size(0, 12)
        Me.w_wait_Label.TabIndex = 7
        '
        'White_Balance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 177)
        Me.Controls.Add(Me.w_wait_Label)
        Me.Controls.Add(Me.Cansel_Button)
        Me.Controls.Add(Me.Gay_Label)
        Me.Controls.Add(Me.white_TextBox)
        Me.Controls.Add(Me.pwb_set_Button)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.mini_Button)
        Me.Name = "White_Balance"
        Me.Text = "White_Balance"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mini_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pwb_set_Button As System.Windows.Forms.Button
    Friend WithEvents white_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Gay_Label As System.Windows.Forms.Label
    Friend WithEvents Cansel_Button As System.Windows.Forms.Button
    Friend WithEvents w_wait_Label As System.Windows.Forms.Label
End Class
