<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mode_setting
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.base_RadioButton = New System.Windows.Forms.RadioButton()
        Me.medium_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ok_Button = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.medium_RadioButton)
        Me.GroupBox1.Controls.Add(Me.base_RadioButton)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(158, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mode Control"
        '
        'base_RadioButton
        '
        Me.base_RadioButton.AutoSize = True
        Me.base_RadioButton.Location = New System.Drawing.Point(35, 28)
        Me.base_RadioButton.Name = "base_RadioButton"
        Me.base_RadioButton.Size = New System.Drawing.Size(55, 16)
        Me.base_RadioButton.TabIndex = 0
        Me.base_RadioButton.TabStop = True
        Me.base_RadioButton.Text = "80Mhz"
        Me.base_RadioButton.UseVisualStyleBackColor = True
        '
        'medium_RadioButton
        '
        Me.medium_RadioButton.AutoSize = True
        Me.medium_RadioButton.Location = New System.Drawing.Point(35, 61)
        Me.medium_RadioButton.Name = "medium_RadioButton"
        Me.medium_RadioButton.Size = New System.Drawing.Size(61, 16)
        Me.medium_RadioButton.TabIndex = 1
        Me.medium_RadioButton.TabStop = True
        Me.medium_RadioButton.Text = "120Mhz"
        Me.medium_RadioButton.UseVisualStyleBackColor = True
        '
        'ok_Button
        '
        Me.ok_Button.Location = New System.Drawing.Point(62, 114)
        Me.ok_Button.Name = "ok_Button"
        Me.ok_Button.Size = New System.Drawing.Size(82, 32)
        Me.ok_Button.TabIndex = 1
        Me.ok_Button.Text = "OK"
        Me.ok_Button.UseVisualStyleBackColor = True
        '
        'Mode_setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(215, 153)
        Me.Controls.Add(Me.ok_Button)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Mode_setting"
        Me.Text = "Mode_setting"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents medium_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents base_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ok_Button As System.Windows.Forms.Button
End Class
