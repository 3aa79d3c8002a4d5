Partial Class BurdenCostFrm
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
	Public WithEvents LaborBurdenCostTxt As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents LvlList As Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray
	'**-* Assign the controls to the classes. *-**
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BurdenCostFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.SaveCmd = New System.Windows.Forms.Button
		Me.LaborBurdenCostTxt = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
		Me.AssyTree = New System.Windows.Forms.TreeView
		Me.AssyNumLbl = New System.Windows.Forms.Label
		Me.LvlList = New Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray(Me.components)
		CType(Me.LvlList, System.ComponentModel.ISupportInitialize).BeginInit()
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
		'LaborBurdenCostTxt
		'
		Me.LaborBurdenCostTxt.AcceptsReturn = True
		Me.LaborBurdenCostTxt.AccessibleDescription = Nothing
		Me.LaborBurdenCostTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.LaborBurdenCostTxt, "LaborBurdenCostTxt")
		Me.LaborBurdenCostTxt.BackColor = System.Drawing.SystemColors.Window
		Me.LaborBurdenCostTxt.BackgroundImage = Nothing
		Me.LaborBurdenCostTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.LaborBurdenCostTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LaborBurdenCostTxt.Name = "LaborBurdenCostTxt"
		Me.ToolTip1.SetToolTip(Me.LaborBurdenCostTxt, resources.GetString("LaborBurdenCostTxt.ToolTip"))
		'
		'Label3
		'
		Me.Label3.AccessibleDescription = Nothing
		Me.Label3.AccessibleName = Nothing
		resources.ApplyResources(Me.Label3, "Label3")
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Name = "Label3"
		Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
		'
		'Label2
		'
		Me.Label2.AccessibleDescription = Nothing
		Me.Label2.AccessibleName = Nothing
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Name = "Label2"
		Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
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
		'ProgressBar1
		'
		Me.ProgressBar1.AccessibleDescription = Nothing
		Me.ProgressBar1.AccessibleName = Nothing
		resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
		Me.ProgressBar1.BackgroundImage = Nothing
		Me.ProgressBar1.Font = Nothing
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ToolTip1.SetToolTip(Me.ProgressBar1, resources.GetString("ProgressBar1.ToolTip"))
		'
		'ProgressBar2
		'
		Me.ProgressBar2.AccessibleDescription = Nothing
		Me.ProgressBar2.AccessibleName = Nothing
		resources.ApplyResources(Me.ProgressBar2, "ProgressBar2")
		Me.ProgressBar2.BackgroundImage = Nothing
		Me.ProgressBar2.Font = Nothing
		Me.ProgressBar2.Name = "ProgressBar2"
		Me.ToolTip1.SetToolTip(Me.ProgressBar2, resources.GetString("ProgressBar2.ToolTip"))
		'
		'AssyTree
		'
		Me.AssyTree.AccessibleDescription = Nothing
		Me.AssyTree.AccessibleName = Nothing
		resources.ApplyResources(Me.AssyTree, "AssyTree")
		Me.AssyTree.BackgroundImage = Nothing
		Me.AssyTree.Font = Nothing
		Me.AssyTree.ItemHeight = 16
		Me.AssyTree.Name = "AssyTree"
		Me.ToolTip1.SetToolTip(Me.AssyTree, resources.GetString("AssyTree.ToolTip"))
		'
		'AssyNumLbl
		'
		Me.AssyNumLbl.AccessibleDescription = Nothing
		Me.AssyNumLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.AssyNumLbl, "AssyNumLbl")
		Me.AssyNumLbl.Font = Nothing
		Me.AssyNumLbl.Name = "AssyNumLbl"
		Me.ToolTip1.SetToolTip(Me.AssyNumLbl, resources.GetString("AssyNumLbl.ToolTip"))
		'
		'BurdenCostFrm
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.AssyNumLbl)
		Me.Controls.Add(Me.AssyTree)
		Me.Controls.Add(Me.ProgressBar2)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.SaveCmd)
		Me.Controls.Add(Me.LaborBurdenCostTxt)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "BurdenCostFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		CType(Me.LvlList, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
	Friend WithEvents AssyTree As System.Windows.Forms.TreeView
	Friend WithEvents AssyNumLbl As System.Windows.Forms.Label
#End Region 
End Class
