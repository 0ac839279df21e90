<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sync_Set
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
        Me.autoButton = New System.Windows.Forms.RadioButton()
        Me.e_syncButton = New System.Windows.Forms.RadioButton()
        Me.i_syncButton = New System.Windows.Forms.RadioButton()
        Me.expoButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LE_RadioButton = New System.Windows.Forms.RadioButton()
        Me.FE_RadioButton = New System.Windows.Forms.RadioButton()
        Me.PW_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'autoButton
        '
        Me.autoButton.AutoSize = True
        Me.autoButton.Location = New System.Drawing.Point(21, 17)
        Me.autoButton.Name = "autoButton"
        Me.autoButton.Size = New System.Drawing.Size(55, 16)
        Me.autoButton.TabIndex = 0
        Me.autoButton.TabStop = True
        Me.autoButton.Text = "0:Auto"
        Me.autoButton.UseVisualStyleBackColor = True
        '
        'e_syncButton
        '
        Me.e_syncButton.AutoSize = True
        Me.e_syncButton.Location = New System.Drawing.Point(21, 39)
        Me.e_syncButton.Name = "e_syncButton"
        Me.e_syncButton.Size = New System.Drawing.Size(77, 16)
        Me.e_syncButton.TabIndex = 1
        Me.e_syncButton.TabStop = True
        Me.e_syncButton.Text = "1:Ext Sync"
        Me.e_syncButton.UseVisualStyleBackColor = True
        '
        'i_syncButton
        '
        Me.i_syncButton.AutoSize = True
        Me.i_syncButton.Location = New System.Drawing.Point(21, 61)
        Me.i_syncButton.Name = "i_syncButton"
        Me.i_syncButton.Size = New System.Drawing.Size(98, 16)
        Me.i_syncButton.TabIndex = 2
        Me.i_syncButton.TabStop = True
        Me.i_syncButton.Text = "2:Internal Sync"
        Me.i_syncButton.UseVisualStyleBackColor = True
        '
        'expoButton
        '
        Me.expoButton.AutoSize = True
        Me.expoButton.Location = New System.Drawing.Point(21, 83)
        Me.expoButton.Name = "expoButton"
        Me.expoButton.Size = New System.Drawing.Size(157, 16)
        Me.expoButton.TabIndex = 3
        Me.expoButton.TabStop = True
        Me.expoButton.Text = "3:Ext Sync(Anti Blooming)"
        Me.expoButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.expoButton)
        Me.GroupBox1.Controls.Add(Me.i_syncButton)
        Me.GroupBox1.Controls.Add(Me.e_syncButton)
        Me.GroupBox1.Controls.Add(Me.autoButton)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 114)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sync Mode Select"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(243, 131)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 25)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LE_RadioButton
        '
        Me.LE_RadioButton.AutoSize = True
        Me.LE_RadioButton.Location = New System.Drawing.Point(15, 32)
        Me.LE_RadioButton.Name = "LE_RadioButton"
        Me.LE_RadioButton.Size = New System.Drawing.Size(103, 16)
        Me.LE_RadioButton.TabIndex = 6
        Me.LE_RadioButton.TabStop = True
        Me.LE_RadioButton.Text = "0:Line Exposure"
        Me.LE_RadioButton.UseVisualStyleBackColor = True
        '
        'FE_RadioButton
        '
        Me.FE_RadioButton.AutoSize = True
        Me.FE_RadioButton.Location = New System.Drawing.Point(15, 54)
        Me.FE_RadioButton.Name = "FE_RadioButton"
        Me.FE_RadioButton.Size = New System.Drawing.Size(110, 16)
        Me.FE_RadioButton.TabIndex = 7
        Me.FE_RadioButton.TabStop = True
        Me.FE_RadioButton.Text = "1:Fixed Exposure"
        Me.FE_RadioButton.UseVisualStyleBackColor = True
        '
        'PW_RadioButton
        '
        Me.PW_RadioButton.AutoSize = True
        Me.PW_RadioButton.Location = New System.Drawing.Point(15, 76)
        Me.PW_RadioButton.Name = "PW_RadioButton"
        Me.PW_RadioButton.Size = New System.Drawing.Size(91, 16)
        Me.PW_RadioButton.TabIndex = 8
        Me.PW_RadioButton.TabStop = True
        Me.PW_RadioButton.Text = "2:Pulse Width"
        Me.PW_RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PW_RadioButton)
        Me.GroupBox2.Controls.Add(Me.FE_RadioButton)
        Me.GroupBox2.Controls.Add(Me.LE_RadioButton)
        Me.GroupBox2.Location = New System.Drawing.Point(209, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 113)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Exposure Mod"
        '
        'Sync_Set
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 160)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Sync_Set"
        Me.Text = "Sync_Set"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents autoButton As System.Windows.Forms.RadioButton
    Friend WithEvents e_syncButton As System.Windows.Forms.RadioButton
    Friend WithEvents i_syncButton As System.Windows.Forms.RadioButton
    Friend WithEvents expoButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LE_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FE_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PW_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
