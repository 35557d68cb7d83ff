Partial Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Cbo_UP As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_RL As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Chk10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx41 As System.Windows.Forms.TextBox
    Friend WithEvents Tx42 As System.Windows.Forms.TextBox
    Friend WithEvents Tx43 As System.Windows.Forms.TextBox
    Friend WithEvents Tx38 As System.Windows.Forms.TextBox
    Friend WithEvents Tx39 As System.Windows.Forms.TextBox
    Friend WithEvents Tx40 As System.Windows.Forms.TextBox
    Friend WithEvents Cmd_Tnt1 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt10 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt9 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt8 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt7 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt6 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt5 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt4 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt3 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt2 As System.Windows.Forms.Button
    Friend WithEvents Tx44 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents QuickSupportModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
