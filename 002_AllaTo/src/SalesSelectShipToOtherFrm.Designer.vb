<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SalesSelectShipToOtherFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.CustomerNameCmb = New System.Windows.Forms.ComboBox
		Me.ShipToRTxt = New System.Windows.Forms.RichTextBox
		Me.SelectAndCloseCmd = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.ShipToLbl = New System.Windows.Forms.Label
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.CustomerNameCmb.BackColor = System.Drawing.SystemColors.Window
		Me.CustomerNameCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.CustomerNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CustomerNameCmb.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CustomerNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CustomerNameCmb.Location = New System.Drawing.Point(10, 20)
		Me.CustomerNameCmb.Name = "CustomerNameCmb"
		Me.CustomerNameCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CustomerNameCmb.Size = New System.Drawing.Size(395, 22)
		Me.CustomerNameCmb.Sorted = True
		Me.CustomerNameCmb.TabIndex = 1
		Me.ShipToRTxt.BackColor = System.Drawing.SystemColors.Window
		Me.ShipToRTxt.Location = New System.Drawing.Point(85, 70)
		Me.ShipToRTxt.Name = "ShipToRTxt"
		Me.ShipToRTxt.ReadOnly = True
		Me.ShipToRTxt.Size = New System.Drawing.Size(220, 115)
		Me.ShipToRTxt.TabIndex = 109
		Me.ShipToRTxt.Text = ""
		Me.SelectAndCloseCmd.BackColor = System.Drawing.Color.LimeGreen
		Me.SelectAndCloseCmd.Location = New System.Drawing.Point(20, 195)
		Me.SelectAndCloseCmd.Name = "SelectAndCloseCmd"
		Me.SelectAndCloseCmd.Size = New System.Drawing.Size(105, 30)
		Me.SelectAndCloseCmd.TabIndex = 110
		Me.SelectAndCloseCmd.Text = "Select and Close"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(155, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(97, 17)
		Me.Label1.TabIndex = 111
		Me.Label1.Text = "Customer Name"
		Me.ShipToLbl.BackColor = System.Drawing.SystemColors.Control
		Me.ShipToLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShipToLbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ShipToLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShipToLbl.Location = New System.Drawing.Point(150, 50)
		Me.ShipToLbl.Name = "ShipToLbl"
		Me.ShipToLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShipToLbl.Size = New System.Drawing.Size(93, 17)
		Me.ShipToLbl.TabIndex = 112
		Me.ShipToLbl.Text = "Ship To Address"
		Me.ShipToLbl.Visible = False
		Me.CancelCmd.BackColor = System.Drawing.Color.LightCoral
		Me.CancelCmd.Location = New System.Drawing.Point(295, 195)
		Me.CancelCmd.Name = "CancelCmd"
		Me.CancelCmd.Size = New System.Drawing.Size(105, 30)
		Me.CancelCmd.TabIndex = 113
		Me.CancelCmd.Text = "Cancel"
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(417, 230)
		Me.ControlBox = False
		Me.Controls.Add(CancelCmd)
		Me.Controls.Add(ShipToLbl)
		Me.Controls.Add(Label1)
		Me.Controls.Add(SelectAndCloseCmd)
		Me.Controls.Add(ShipToRTxt)
		Me.Controls.Add(CustomerNameCmb)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "SalesSelectShipToOtherFrm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Select Ship To Other Menu"
		Me.ResumeLayout(False)
	End Sub
	Public WithEvents CustomerNameCmb As System.Windows.Forms.ComboBox
	Friend WithEvents ShipToRTxt As System.Windows.Forms.RichTextBox
	Friend WithEvents SelectAndCloseCmd As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents ShipToLbl As System.Windows.Forms.Label
	Friend WithEvents CancelCmd As System.Windows.Forms.Button
#End Region
End Class
