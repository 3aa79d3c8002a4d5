Partial Class ChangeLstRMAFrm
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
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents RMANumTxt As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangeLstRMAFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.SaveCmd = New System.Windows.Forms.Button
		Me.RMANumTxt = New System.Windows.Forms.TextBox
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
		'RMANumTxt
		'
		Me.RMANumTxt.AcceptsReturn = True
		Me.RMANumTxt.AccessibleDescription = Nothing
		Me.RMANumTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.RMANumTxt, "RMANumTxt")
		Me.RMANumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.RMANumTxt.BackgroundImage = Nothing
		Me.RMANumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.RMANumTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RMANumTxt.Name = "RMANumTxt"
		Me.ToolTip1.SetToolTip(Me.RMANumTxt, resources.GetString("RMANumTxt.ToolTip"))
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
		'ChangeLstRMAFrm
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.SaveCmd)
		Me.Controls.Add(Me.RMANumTxt)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "ChangeLstRMAFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
