Partial Class CategoryFrm
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CategoryFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DelCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.CategoryNameTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.DBGrid2 = New System.Windows.Forms.DataGrid
        Me.Label2 = New System.Windows.Forms.Label
        Me.SubcategoryNameTxt = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DelSubCmd = New System.Windows.Forms.Button
        Me.AddSubCmd = New System.Windows.Forms.Button
        Me.EditSubCmd = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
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
        'CategoryNameTxt
        '
        Me.CategoryNameTxt.AcceptsReturn = True
        Me.CategoryNameTxt.AccessibleDescription = Nothing
        Me.CategoryNameTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CategoryNameTxt, "CategoryNameTxt")
        Me.CategoryNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CategoryNameTxt.BackgroundImage = Nothing
        Me.CategoryNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CategoryNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CategoryNameTxt.Name = "CategoryNameTxt"
        Me.ToolTip1.SetToolTip(Me.CategoryNameTxt, resources.GetString("CategoryNameTxt.ToolTip"))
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
        'DBGrid2
        '
        Me.DBGrid2.AccessibleDescription = Nothing
        Me.DBGrid2.AccessibleName = Nothing
        Me.DBGrid2.AllowSorting = False
        Me.DBGrid2.AllowNavigation = False
        Me.DBGrid2.AlternatingBackColor = System.Drawing.Color.PowderBlue
        resources.ApplyResources(Me.DBGrid2, "DBGrid2")
        Me.DBGrid2.BackgroundImage = Nothing
        Me.DBGrid2.CaptionFont = Nothing
        Me.DBGrid2.DataMember = ""
        Me.DBGrid2.Font = Nothing
        Me.DBGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid2.Name = "DBGrid2"
        Me.ToolTip1.SetToolTip(Me.DBGrid2, resources.GetString("DBGrid2.ToolTip"))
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
        'SubcategoryNameTxt
        '
        Me.SubcategoryNameTxt.AcceptsReturn = True
        Me.SubcategoryNameTxt.AccessibleDescription = Nothing
        Me.SubcategoryNameTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.SubcategoryNameTxt, "SubcategoryNameTxt")
        Me.SubcategoryNameTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SubcategoryNameTxt.BackgroundImage = Nothing
        Me.SubcategoryNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SubcategoryNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SubcategoryNameTxt.Name = "SubcategoryNameTxt"
        Me.ToolTip1.SetToolTip(Me.SubcategoryNameTxt, resources.GetString("SubcategoryNameTxt.ToolTip"))
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.DelSubCmd)
        Me.GroupBox1.Controls.Add(Me.AddSubCmd)
        Me.GroupBox1.Controls.Add(Me.EditSubCmd)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'DelSubCmd
        '
        Me.DelSubCmd.AccessibleDescription = Nothing
        Me.DelSubCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.DelSubCmd, "DelSubCmd")
        Me.DelSubCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DelSubCmd.BackgroundImage = Nothing
        Me.DelSubCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DelSubCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DelSubCmd.Name = "DelSubCmd"
        Me.ToolTip1.SetToolTip(Me.DelSubCmd, resources.GetString("DelSubCmd.ToolTip"))
        Me.DelSubCmd.UseVisualStyleBackColor = False
        '
        'AddSubCmd
        '
        Me.AddSubCmd.AccessibleDescription = Nothing
        Me.AddSubCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.AddSubCmd, "AddSubCmd")
        Me.AddSubCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddSubCmd.BackgroundImage = Nothing
        Me.AddSubCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddSubCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddSubCmd.Name = "AddSubCmd"
        Me.ToolTip1.SetToolTip(Me.AddSubCmd, resources.GetString("AddSubCmd.ToolTip"))
        Me.AddSubCmd.UseVisualStyleBackColor = False
        '
        'EditSubCmd
        '
        Me.EditSubCmd.AccessibleDescription = Nothing
        Me.EditSubCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.EditSubCmd, "EditSubCmd")
        Me.EditSubCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditSubCmd.BackgroundImage = Nothing
        Me.EditSubCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditSubCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditSubCmd.Name = "EditSubCmd"
        Me.ToolTip1.SetToolTip(Me.EditSubCmd, resources.GetString("EditSubCmd.ToolTip"))
        Me.EditSubCmd.UseVisualStyleBackColor = False
        '
        'CategoryFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DBGrid2)
        Me.Controls.Add(Me.SubcategoryNameTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CategoryNameTxt)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "CategoryFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then

                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents CategoryNameTxt As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
	Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents SubcategoryNameTxt As System.Windows.Forms.TextBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents DBGrid2 As System.Windows.Forms.DataGrid
    Public WithEvents AddSubCmd As System.Windows.Forms.Button
    Public WithEvents EditSubCmd As System.Windows.Forms.Button
    Public WithEvents DelSubCmd As System.Windows.Forms.Button
#End Region 
End Class
