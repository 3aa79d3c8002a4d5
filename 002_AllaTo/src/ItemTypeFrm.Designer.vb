Partial Class ItemTypeFrm
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemTypeFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.DelCmd = New System.Windows.Forms.Button
		Me.AddCmd = New System.Windows.Forms.Button
		Me.EditCmd = New System.Windows.Forms.Button
		Me.ItemTypeTxt = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.DBGrid1 = New System.Windows.Forms.DataGrid
		Me.Frame1.SuspendLayout()
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.AccessibleDescription = Nothing
		Me.Frame1.AccessibleName = Nothing
		resources.ApplyResources(Me.Frame1, "Frame1")
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.BackgroundImage = Nothing
		Me.Frame1.Controls.Add(Me.DelCmd)
		Me.Frame1.Controls.Add(Me.AddCmd)
		Me.Frame1.Controls.Add(Me.EditCmd)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Name = "Frame1"
		Me.Frame1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Frame1, resources.GetString("Frame1.ToolTip"))
		'
		'DelCmd
		'
		Me.DelCmd.AccessibleDescription = Nothing
		Me.DelCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.DelCmd, "DelCmd")
		Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.DelCmd.BackgroundImage = Nothing
		Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DelCmd.Name = "DelCmd"
		Me.ToolTip1.SetToolTip(Me.DelCmd, resources.GetString("DelCmd.ToolTip"))
		Me.DelCmd.UseVisualStyleBackColor = False
		'
		'AddCmd
		'
		Me.AddCmd.AccessibleDescription = Nothing
		Me.AddCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.AddCmd, "AddCmd")
		Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
		Me.AddCmd.BackgroundImage = Nothing
		Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddCmd.Name = "AddCmd"
		Me.ToolTip1.SetToolTip(Me.AddCmd, resources.GetString("AddCmd.ToolTip"))
		Me.AddCmd.UseVisualStyleBackColor = False
		'
		'EditCmd
		'
		Me.EditCmd.AccessibleDescription = Nothing
		Me.EditCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.EditCmd, "EditCmd")
		Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
		Me.EditCmd.BackgroundImage = Nothing
		Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditCmd.Name = "EditCmd"
		Me.ToolTip1.SetToolTip(Me.EditCmd, resources.GetString("EditCmd.ToolTip"))
		Me.EditCmd.UseVisualStyleBackColor = False
		'
		'ItemTypeTxt
		'
		Me.ItemTypeTxt.AcceptsReturn = True
		Me.ItemTypeTxt.AccessibleDescription = Nothing
		Me.ItemTypeTxt.AccessibleName = Nothing
		resources.ApplyResources(Me.ItemTypeTxt, "ItemTypeTxt")
		Me.ItemTypeTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.ItemTypeTxt.BackgroundImage = Nothing
		Me.ItemTypeTxt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ItemTypeTxt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ItemTypeTxt.Name = "ItemTypeTxt"
		Me.ToolTip1.SetToolTip(Me.ItemTypeTxt, resources.GetString("ItemTypeTxt.ToolTip"))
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
		'DBGrid1
		'
		Me.DBGrid1.AccessibleDescription = Nothing
		Me.DBGrid1.AccessibleName = Nothing
		Me.DBGrid1.AllowSorting = False
		Me.DBGrid1.AllowNavigation = False
		Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
		resources.ApplyResources(Me.DBGrid1, "DBGrid1")
		Me.DBGrid1.BackgroundImage = Nothing
		Me.DBGrid1.CaptionFont = Nothing
		Me.DBGrid1.DataMember = ""
		Me.DBGrid1.Font = Nothing
		Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DBGrid1.Name = "DBGrid1"
		Me.ToolTip1.SetToolTip(Me.DBGrid1, resources.GetString("DBGrid1.ToolTip"))
		'
		'ItemTypeFrm
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.DBGrid1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.ItemTypeTxt)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "ItemTypeFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.Frame1.ResumeLayout(False)
		CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents ItemTypeTxt As System.Windows.Forms.TextBox
#End Region
End Class
