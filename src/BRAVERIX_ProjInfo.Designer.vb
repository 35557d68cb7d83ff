<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRAVERIX_ProjInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tx1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tx2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tx3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tx4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Tx5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tx6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Tx7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Tx8 = New System.Windows.Forms.TextBox()
        Me.Cmd_OK = New System.Windows.Forms.Button()
        Me.Cmd_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Project Name"
        '
        'Tx1
        '
        Me.Tx1.Location = New System.Drawing.Point(160, 15)
        Me.Tx1.MaxLength = 50
        Me.Tx1.Name = "Tx1"
        Me.Tx1.Size = New System.Drawing.Size(320, 20)
        Me.Tx1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Project Address"
        '
        'Tx2
        '
        Me.Tx2.Location = New System.Drawing.Point(160, 43)
        Me.Tx2.MaxLength = 50
        Me.Tx2.Name = "Tx2"
        Me.Tx2.Size = New System.Drawing.Size(320, 20)
        Me.Tx2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "City, St Zip"
        '
        'Tx3
        '
        Me.Tx3.Location = New System.Drawing.Point(160, 71)
        Me.Tx3.MaxLength = 50
        Me.Tx3.Name = "Tx3"
        Me.Tx3.Size = New System.Drawing.Size(320, 20)
        Me.Tx3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Owner Name"
        '
        'Tx4
        '
        Me.Tx4.Location = New System.Drawing.Point(160, 99)
        Me.Tx4.MaxLength = 50
        Me.Tx4.Name = "Tx4"
        Me.Tx4.Size = New System.Drawing.Size(320, 20)
        Me.Tx4.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Owner Representative"
        '
        'Tx5
        '
        Me.Tx5.Location = New System.Drawing.Point(160, 127)
        Me.Tx5.MaxLength = 50
        Me.Tx5.Name = "Tx5"
        Me.Tx5.Size = New System.Drawing.Size(320, 20)
        Me.Tx5.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Owner Phone"
        '
        'Tx6
        '
        Me.Tx6.Location = New System.Drawing.Point(160, 155)
        Me.Tx6.MaxLength = 20
        Me.Tx6.Name = "Tx6"
        Me.Tx6.Size = New System.Drawing.Size(320, 20)
        Me.Tx6.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Rent Payable to"
        '
        'Tx7
        '
        Me.Tx7.Location = New System.Drawing.Point(160, 183)
        Me.Tx7.MaxLength = 50
        Me.Tx7.Name = "Tx7"
        Me.Tx7.Size = New System.Drawing.Size(320, 20)
        Me.Tx7.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Rent Payment Date"
        '
        'Tx8
        '
        Me.Tx8.Location = New System.Drawing.Point(160, 211)
        Me.Tx8.MaxLength = 20
        Me.Tx8.Name = "Tx8"
        Me.Tx8.Size = New System.Drawing.Size(320, 20)
        Me.Tx8.TabIndex = 7
        '
        'Cmd_OK
        '
        Me.Cmd_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_OK.Location = New System.Drawing.Point(324, 245)
        Me.Cmd_OK.Name = "Cmd_OK"
        Me.Cmd_OK.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_OK.TabIndex = 8
        Me.Cmd_OK.Text = "&OK"
        Me.Cmd_OK.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(405, 245)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Cancel.TabIndex = 9
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'BRAVERIX_ProjInfo
        '
        Me.AcceptButton = Me.Cmd_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 300)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.Controls.Add(Me.Cmd_OK)
        Me.Controls.Add(Me.Tx8)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Tx7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Tx6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Tx5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Tx4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Tx3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tx2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tx1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "BRAVERIX_ProjInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Project Information ..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Tx4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Tx5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tx6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Tx7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Tx8 As System.Windows.Forms.TextBox
    Friend WithEvents Cmd_OK As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
End Class

