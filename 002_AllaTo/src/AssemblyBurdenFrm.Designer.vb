<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssemblyBurdenFrm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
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
	Public WithEvents RefreshCmd As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents AssyTree As System.Windows.Forms.TreeView
	Friend WithEvents RecalculateCmd As System.Windows.Forms.Button
	Friend WithEvents RecalculateALLCmd As System.Windows.Forms.Button
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AssemblyBurdenFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RefreshCmd = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.RecalculateCmd = New System.Windows.Forms.Button
        Me.AssyTree = New System.Windows.Forms.TreeView
        Me.RecalculateALLCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RefreshCmd
        '
        Me.RefreshCmd.BackColor = System.Drawing.SystemColors.Control
        Me.RefreshCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.RefreshCmd, "RefreshCmd")
        Me.RefreshCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefreshCmd.Name = "RefreshCmd"
        Me.RefreshCmd.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Picture1, "Picture1")
        Me.Picture1.Name = "Picture1"
        Me.Picture1.TabStop = False
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.DBGrid1, "DBGrid1")
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'RecalculateCmd
        '
        resources.ApplyResources(Me.RecalculateCmd, "RecalculateCmd")
        Me.RecalculateCmd.Name = "RecalculateCmd"
        '
        'AssyTree
        '
        resources.ApplyResources(Me.AssyTree, "AssyTree")
        Me.AssyTree.ItemHeight = 16
        Me.AssyTree.Name = "AssyTree"
        '
        'RecalculateALLCmd
        '
        resources.ApplyResources(Me.RecalculateALLCmd, "RecalculateALLCmd")
        Me.RecalculateALLCmd.Name = "RecalculateALLCmd"
        '
        'CancelCmd
        '
        Me.CancelCmd.BackColor = System.Drawing.Color.LightCoral
        Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.CancelCmd, "CancelCmd")
        Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.UseVisualStyleBackColor = False
        '
        'ProgressBar2
        '
        resources.ApplyResources(Me.ProgressBar2, "ProgressBar2")
        Me.ProgressBar2.Name = "ProgressBar2"
        '
        'AssemblyBurdenFrm
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.RecalculateALLCmd)
        Me.Controls.Add(Me.AssyTree)
        Me.Controls.Add(Me.RecalculateCmd)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.RefreshCmd)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "AssemblyBurdenFrm"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
