Partial Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    Friend WithEvents Tx21 As System.Windows.Forms.TextBox
    Friend WithEvents Tx24 As System.Windows.Forms.TextBox
    Friend WithEvents Tx7 As System.Windows.Forms.TextBox
    Friend WithEvents Tx10 As System.Windows.Forms.TextBox
    Friend WithEvents Tx13 As System.Windows.Forms.TextBox
    Friend WithEvents Tx16 As System.Windows.Forms.TextBox
    Friend WithEvents Tx19 As System.Windows.Forms.TextBox
    Friend WithEvents Tx22 As System.Windows.Forms.TextBox
    Friend WithEvents Tx25 As System.Windows.Forms.TextBox
    Friend WithEvents Chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Tx27 As System.Windows.Forms.TextBox
    Friend WithEvents Tx28 As System.Windows.Forms.TextBox
    Friend WithEvents Tx29 As System.Windows.Forms.TextBox
    Friend WithEvents Tx30 As System.Windows.Forms.TextBox
    Friend WithEvents Tx31 As System.Windows.Forms.TextBox
    Friend WithEvents Tx32 As System.Windows.Forms.TextBox
    Friend WithEvents Tx33 As System.Windows.Forms.TextBox
    Friend WithEvents Tx34 As System.Windows.Forms.TextBox
    Friend WithEvents Tx35 As System.Windows.Forms.TextBox
    Friend WithEvents Tx36 As System.Windows.Forms.TextBox
    Friend WithEvents Tx37 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
