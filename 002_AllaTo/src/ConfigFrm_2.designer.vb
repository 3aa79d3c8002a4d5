<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigFrm_2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigFrm_2))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.SaveSystemSetupCmd = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.WorkOrderDate_DueDateOpt = New System.Windows.Forms.CheckBox
        Me.CostCode_CustomerOrderNumChk = New System.Windows.Forms.CheckBox
        Me.PoCreationChk = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EmployeeDetailsOpt = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.SalesShipToOtherChk = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.SeperateTravelerChk = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.SaveCmd)
        Me.Panel1.Controls.Add(Me.SaveSystemSetupCmd)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'SaveCmd
        '
        Me.SaveCmd.AccessibleDescription = Nothing
        Me.SaveCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SaveCmd, "SaveCmd")
        Me.SaveCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SaveCmd.BackgroundImage = Nothing
        Me.SaveCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveCmd.ForeColor = System.Drawing.Color.Green
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.UseVisualStyleBackColor = False
        '
        'SaveSystemSetupCmd
        '
        Me.SaveSystemSetupCmd.AccessibleDescription = Nothing
        Me.SaveSystemSetupCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SaveSystemSetupCmd, "SaveSystemSetupCmd")
        Me.SaveSystemSetupCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SaveSystemSetupCmd.BackgroundImage = Nothing
        Me.SaveSystemSetupCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveSystemSetupCmd.ForeColor = System.Drawing.Color.Red
        Me.SaveSystemSetupCmd.Name = "SaveSystemSetupCmd"
        Me.SaveSystemSetupCmd.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Name = "Label32"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Green
        Me.Label22.Name = "Label22"
        '
        'GroupBox17
        '
        Me.GroupBox17.AccessibleDescription = Nothing
        Me.GroupBox17.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox17.BackgroundImage = Nothing
        Me.GroupBox17.Controls.Add(Me.WorkOrderDate_DueDateOpt)
        Me.GroupBox17.Controls.Add(Me.CostCode_CustomerOrderNumChk)
        Me.GroupBox17.Controls.Add(Me.PoCreationChk)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Red
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'WorkOrderDate_DueDateOpt
        '
        Me.WorkOrderDate_DueDateOpt.AccessibleDescription = Nothing
        Me.WorkOrderDate_DueDateOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderDate_DueDateOpt, "WorkOrderDate_DueDateOpt")
        Me.WorkOrderDate_DueDateOpt.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderDate_DueDateOpt.BackgroundImage = Nothing
        Me.WorkOrderDate_DueDateOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderDate_DueDateOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderDate_DueDateOpt.Name = "WorkOrderDate_DueDateOpt"
        Me.WorkOrderDate_DueDateOpt.UseVisualStyleBackColor = False
        '
        'CostCode_CustomerOrderNumChk
        '
        Me.CostCode_CustomerOrderNumChk.AccessibleDescription = Nothing
        Me.CostCode_CustomerOrderNumChk.AccessibleName = Nothing
        resources.ApplyResources(Me.CostCode_CustomerOrderNumChk, "CostCode_CustomerOrderNumChk")
        Me.CostCode_CustomerOrderNumChk.BackColor = System.Drawing.SystemColors.Control
        Me.CostCode_CustomerOrderNumChk.BackgroundImage = Nothing
        Me.CostCode_CustomerOrderNumChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.CostCode_CustomerOrderNumChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CostCode_CustomerOrderNumChk.Name = "CostCode_CustomerOrderNumChk"
        Me.CostCode_CustomerOrderNumChk.UseVisualStyleBackColor = False
        '
        'PoCreationChk
        '
        Me.PoCreationChk.AccessibleDescription = Nothing
        Me.PoCreationChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PoCreationChk, "PoCreationChk")
        Me.PoCreationChk.BackColor = System.Drawing.SystemColors.Control
        Me.PoCreationChk.BackgroundImage = Nothing
        Me.PoCreationChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PoCreationChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PoCreationChk.Name = "PoCreationChk"
        Me.PoCreationChk.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.EmployeeDetailsOpt)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'EmployeeDetailsOpt
        '
        Me.EmployeeDetailsOpt.AccessibleDescription = Nothing
        Me.EmployeeDetailsOpt.AccessibleName = Nothing
        resources.ApplyResources(Me.EmployeeDetailsOpt, "EmployeeDetailsOpt")
        Me.EmployeeDetailsOpt.BackColor = System.Drawing.SystemColors.Control
        Me.EmployeeDetailsOpt.BackgroundImage = Nothing
        Me.EmployeeDetailsOpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.EmployeeDetailsOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmployeeDetailsOpt.Name = "EmployeeDetailsOpt"
        Me.EmployeeDetailsOpt.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.SalesShipToOtherChk)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Red
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'SalesShipToOtherChk
        '
        Me.SalesShipToOtherChk.AccessibleDescription = Nothing
        Me.SalesShipToOtherChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesShipToOtherChk, "SalesShipToOtherChk")
        Me.SalesShipToOtherChk.BackColor = System.Drawing.SystemColors.Control
        Me.SalesShipToOtherChk.BackgroundImage = Nothing
        Me.SalesShipToOtherChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesShipToOtherChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesShipToOtherChk.Name = "SalesShipToOtherChk"
        Me.SalesShipToOtherChk.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.AccessibleDescription = Nothing
        Me.GroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.BackgroundImage = Nothing
        Me.GroupBox4.Controls.Add(Me.SeperateTravelerChk)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Red
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'SeperateTravelerChk
        '
        Me.SeperateTravelerChk.AccessibleDescription = Nothing
        Me.SeperateTravelerChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SeperateTravelerChk, "SeperateTravelerChk")
        Me.SeperateTravelerChk.BackColor = System.Drawing.SystemColors.Control
        Me.SeperateTravelerChk.BackgroundImage = Nothing
        Me.SeperateTravelerChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SeperateTravelerChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SeperateTravelerChk.Name = "SeperateTravelerChk"
        Me.SeperateTravelerChk.UseVisualStyleBackColor = False
        '
        'ConfigFrm_2
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "ConfigFrm_2"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents SaveCmd As System.Windows.Forms.Button
    Public WithEvents SaveSystemSetupCmd As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Public WithEvents PoCreationChk As System.Windows.Forms.CheckBox
    Public WithEvents CostCode_CustomerOrderNumChk As System.Windows.Forms.CheckBox
    Public WithEvents WorkOrderDate_DueDateOpt As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents EmployeeDetailsOpt As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents SalesShipToOtherChk As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents SeperateTravelerChk As System.Windows.Forms.CheckBox
End Class
