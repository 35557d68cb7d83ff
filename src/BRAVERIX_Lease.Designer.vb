Partial Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Proj As System.Windows.Forms.Button
    Friend WithEvents HelpTopicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Retrieve As System.Windows.Forms.Button
    Friend WithEvents Cmd_Save As System.Windows.Forms.Button
    Friend WithEvents Cmd_Clear As System.Windows.Forms.Button
    Friend WithEvents Cmd_FHA As System.Windows.Forms.Button
    Friend WithEvents Cmd_Print As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Proj As System.Windows.Forms.Label
    Friend WithEvents Tx5 As System.Windows.Forms.TextBox
    Friend WithEvents Tx4 As System.Windows.Forms.TextBox
    Friend WithEvents Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx8 As System.Windows.Forms.TextBox
    Friend WithEvents Tx11 As System.Windows.Forms.TextBox
    Friend WithEvents Tx14 As System.Windows.Forms.TextBox
    Friend WithEvents Tx17 As System.Windows.Forms.TextBox
    Friend WithEvents Tx20 As System.Windows.Forms.TextBox
    Friend WithEvents Tx23 As System.Windows.Forms.TextBox
    Friend WithEvents Tx26 As System.Windows.Forms.TextBox
    Friend WithEvents Tx6 As System.Windows.Forms.TextBox
    Friend WithEvents Tx9 As System.Windows.Forms.TextBox
    Friend WithEvents Tx12 As System.Windows.Forms.TextBox
    Friend WithEvents Tx15 As System.Windows.Forms.TextBox
    Friend WithEvents Tx18 As System.Windows.Forms.TextBox

End Class
