<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Exposure_Set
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
        Me.lineButton = New System.Windows.Forms.RadioButton()
        Me.fixedButton = New System.Windows.Forms.RadioButton()
        Me.pulseButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lineButton
        '
        Me.lineButton.AutoSize = True
        Me.lineButton.Location = New System.Drawing.Point(14, 13)
        Me.lineButton.Name = "lineButton"
        Me.lineButton.Size = New System.Drawing.Size(103, 16)
        Me.lineButton.TabIndex = 0
        Me.lineButton.TabStop = True
        Me.lineButton.Text = "0:Line Exposure"
        Me.lineButton.UseVisualStyleBackColor = True
        '
        'fixedButton
        '
        Me.fixedButton.AutoSize = True
        Me.fixedButton.Location = New System.Drawing.Point(14, 46)
        Me.fixedButton.Name = "fixedButton"
        Me.fixedButton.Size = New System.Drawing.Size(110, 16)
        Me.fixedButton.TabIndex = 1
        Me.fixedButton.TabStop = True
        Me.fixedButton.Text = "1:Fixed Exposure"
        Me.fixedButton.UseVisualStyleBackColor = True
        '
        'pulseButton
        '
        Me.pulseButton.AutoSize = True
        Me.pulseButton.Location = New System.Drawing.Point(14, 80)
        Me.pulseButton.Name = "pulseButton"
        Me.pulseButton.Size = New System.Drawing.Size(91, 16)
        Me.pulseButton.TabIndex = 2
        Me.pulseButton.TabStop = True
        Me.pulseButton.Text = "2:Pulse Width"
        Me.pulseButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pulseButton)
        Me.GroupBox1.Controls.Add(Me.fixedButton)
        Me.GroupBox1.Controls.Add(Me.lineButton)
        Me.GroupBox1.Location = New System.Drawing.Point(37, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(134, 112)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Exposure Mode"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(69, 130)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 26)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Exposure_Set
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(213, 167)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Exposure_Set"
        Me.Text = "Exposure_Set"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lineButton As System.Windows.Forms.RadioButton
    Friend WithEvents fixedButton As System.Windows.Forms.RadioButton
    Friend WithEvents pulseButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
