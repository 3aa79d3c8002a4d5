<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SalesTemplateSelectFrm
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesTemplateSelectFrm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CancelCmd = New System.Windows.Forms.Button
		Me.SelectCmd = New System.Windows.Forms.Button
		Me.TemplateNumberCmb = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.TemplateDescriptionLbl = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.CancelCmd.AccessibleDescription = Nothing
		Me.CancelCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.CancelCmd, "CancelCmd")
		Me.CancelCmd.BackColor = System.Drawing.SystemColors.Control
		Me.CancelCmd.BackgroundImage = Nothing
		Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelCmd.Name = "CancelCmd"
		Me.ToolTip1.SetToolTip(Me.CancelCmd, resources.GetString("CancelCmd.ToolTip"))
		Me.CancelCmd.UseVisualStyleBackColor = False
		Me.SelectCmd.AccessibleDescription = Nothing
		Me.SelectCmd.AccessibleName = Nothing
		resources.ApplyResources(Me.SelectCmd, "SelectCmd")
		Me.SelectCmd.BackColor = System.Drawing.SystemColors.Control
		Me.SelectCmd.BackgroundImage = Nothing
		Me.SelectCmd.Cursor = System.Windows.Forms.Cursors.Default
		Me.SelectCmd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SelectCmd.Name = "SelectCmd"
		Me.ToolTip1.SetToolTip(Me.SelectCmd, resources.GetString("SelectCmd.ToolTip"))
		Me.SelectCmd.UseVisualStyleBackColor = False
		Me.TemplateNumberCmb.AccessibleDescription = Nothing
		Me.TemplateNumberCmb.AccessibleName = Nothing
		resources.ApplyResources(Me.TemplateNumberCmb, "TemplateNumberCmb")
		Me.TemplateNumberCmb.BackColor = System.Drawing.SystemColors.Window
		Me.TemplateNumberCmb.BackgroundImage = Nothing
		Me.TemplateNumberCmb.Cursor = System.Windows.Forms.Cursors.Default
		Me.TemplateNumberCmb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TemplateNumberCmb.Name = "TemplateNumberCmb"
		Me.ToolTip1.SetToolTip(Me.TemplateNumberCmb, resources.GetString("TemplateNumberCmb.ToolTip"))
		Me.Label2.AccessibleDescription = Nothing
		Me.Label2.AccessibleName = Nothing
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Name = "Label2"
		Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
		Me.TemplateDescriptionLbl.AccessibleDescription = Nothing
		Me.TemplateDescriptionLbl.AccessibleName = Nothing
		resources.ApplyResources(Me.TemplateDescriptionLbl, "TemplateDescriptionLbl")
		Me.TemplateDescriptionLbl.BackColor = System.Drawing.SystemColors.Window
		Me.TemplateDescriptionLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TemplateDescriptionLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.TemplateDescriptionLbl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TemplateDescriptionLbl.Name = "TemplateDescriptionLbl"
		Me.ToolTip1.SetToolTip(Me.TemplateDescriptionLbl, resources.GetString("TemplateDescriptionLbl.ToolTip"))
		Me.Label1.AccessibleDescription = Nothing
		Me.Label1.AccessibleName = Nothing
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Name = "Label1"
		Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.BackgroundImage = Nothing
		Me.Controls.Add(CancelCmd)
		Me.Controls.Add(SelectCmd)
		Me.Controls.Add(TemplateNumberCmb)
		Me.Controls.Add(Label2)
		Me.Controls.Add(TemplateDescriptionLbl)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = Nothing
		Me.Name = "SalesTemplateSelectFrm"
		Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
		Me.ResumeLayout(False)
	End Sub
	Public WithEvents CancelCmd As System.Windows.Forms.Button
	Public WithEvents SelectCmd As System.Windows.Forms.Button
	Public WithEvents TemplateNumberCmb As System.Windows.Forms.ComboBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents TemplateDescriptionLbl As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region 
End Class
