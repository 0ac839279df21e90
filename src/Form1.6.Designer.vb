Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DCH1_Label As System.Windows.Forms.Label
    Friend WithEvents DCH3_Label As System.Windows.Forms.Label
    Friend WithEvents DCH2_Label As System.Windows.Forms.Label
    Friend WithEvents Bit12_RadioButton As System.Windows.Forms.RadioButton
End Class
