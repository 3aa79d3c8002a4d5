Partial Class EmployeeBarcodeCrystal
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	Public WithEvents PrintItCmd As System.Windows.Forms.Button
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeBarcodeCrystal))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.PrintItCmd = New System.Windows.Forms.Button
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PrintItCmd
		'
		Me.PrintItCmd.AccessibleDescription = Nothing
		Me.PrintItCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.PrintItCmd, "PrintItCmd")
		Me.PrintItCmd.BackColor = System.Drawing.SystemColors.Control
		Me.PrintItCmd.BackgroundImage = Nothing
		Me.PrintItCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintItCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PrintItCmd.Name = "PrintItCmd"
		Me.ToolTip1.SetToolTip(Me.PrintItCmd, resources.GetString("PrintItCmd.ToolTip"))
		Me.PrintItCmd.UseVisualStyleBackColor = False
		'
		'List1
		'
		Me.List1.AccessibleDescription = Nothing
		Me.List1.AccessibleName = Nothing
		resources.ApplyResources(Me.List1, "List1")
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.BackgroundImage = Nothing
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.Name = "List1"
		Me.List1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.List1.Sorted = False
		Me.ToolTip1.SetToolTip(Me.List1, resources.GetString("List1.ToolTip"))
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
		'Picture1
		'
		Me.Picture1.AccessibleDescription = Nothing
		Me.Picture1.AccessibleName = Nothing
		resources.ApplyResources(Me.Picture1, "Picture1")
		Me.Picture1.BackgroundImage = Nothing
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = Nothing
		Me.Picture1.ImageLocation = Nothing
		Me.Picture1.Name = "Picture1"
		Me.Picture1.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Picture1, resources.GetString("Picture1.ToolTip"))
		'
		'EmployeeBarcodeCrystal
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.PrintItCmd)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Picture1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "EmployeeBarcodeCrystal"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
