Partial Class ChangeLstSNFrm
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
    'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents SaveCmd As System.Windows.Forms.Button
    Public WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangeLstSNFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.SaveCmd = New System.Windows.Forms.Button
		Me.StockNumTxt = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'SaveCmd
		'
		Me.SaveCmd.AccessibleDescription = Nothing
		Me.SaveCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.SaveCmd, "SaveCmd")
		Me.SaveCmd.BackColor = System.Drawing.SystemColors.Control
		Me.SaveCmd.BackgroundImage = Nothing
		Me.SaveCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.SaveCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SaveCmd.Name = "SaveCmd"
		Me.ToolTip1.SetToolTip(Me.SaveCmd, resources.GetString("SaveCmd.ToolTip"))
		Me.SaveCmd.UseVisualStyleBackColor = False
		'
		'StockNumTxt
		'
		Me.StockNumTxt.AcceptsReturn = True
		Me.StockNumTxt.AccessibleDescription = Nothing
		Me.StockNumTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.StockNumTxt, "StockNumTxt")
		Me.StockNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.StockNumTxt.BackgroundImage = Nothing
		Me.StockNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.StockNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.StockNumTxt.Name = "StockNumTxt"
		Me.ToolTip1.SetToolTip(Me.StockNumTxt, resources.GetString("StockNumTxt.ToolTip"))
		'
		'Label1
		'
		Me.Label1.AccessibleDescription = Nothing
		Me.Label1.AccessibleName = Nothing
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Name = "Label1"
		Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
		'
		'ChangeLstSNFrm
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.SaveCmd)
		Me.Controls.Add(Me.StockNumTxt)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "ChangeLstSNFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
