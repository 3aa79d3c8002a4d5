<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ChangePasswordFrm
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
	Public WithEvents WorkOrderPrintShort As System.Windows.Forms.CheckBox
	Public WithEvents WorkOrderPrintLabels As System.Windows.Forms.CheckBox
	Public WithEvents WorkOrderDelete As System.Windows.Forms.CheckBox
	Public WithEvents WorkOrderEdit As System.Windows.Forms.CheckBox
	Public WithEvents WorkOrderNew As System.Windows.Forms.CheckBox
	Public WithEvents WorkOrderTransfer As System.Windows.Forms.CheckBox
	Public WithEvents WorkOrderFrame As System.Windows.Forms.GroupBox
	Public WithEvents PlanShort As System.Windows.Forms.CheckBox
	Public WithEvents PlanDelete As System.Windows.Forms.CheckBox
	Public WithEvents PlanNew As System.Windows.Forms.CheckBox
	Public WithEvents PlanFrame As System.Windows.Forms.GroupBox
	Public WithEvents AssemblyNew As System.Windows.Forms.CheckBox
	Public WithEvents AssemblyEdit As System.Windows.Forms.CheckBox
	Public WithEvents AssemblyDelete As System.Windows.Forms.CheckBox
	Public WithEvents AssemblyFrame As System.Windows.Forms.GroupBox
	Public WithEvents ClearAllCmd As System.Windows.Forms.Button
	Public WithEvents SelectAllCmd As System.Windows.Forms.Button
	Public WithEvents DelCmd As System.Windows.Forms.Button
	Public WithEvents EditCmd As System.Windows.Forms.Button
	Public WithEvents AddCmd As System.Windows.Forms.Button
	Public WithEvents UtilityChangeLastInvChk As System.Windows.Forms.CheckBox
	Public WithEvents UtilityConfigChk As System.Windows.Forms.CheckBox
	Public WithEvents UtilityChangeLastPoNumChk As System.Windows.Forms.CheckBox
	Public WithEvents UtilityChangeLastSONumChk As System.Windows.Forms.CheckBox
	Public WithEvents UtilityFrame As System.Windows.Forms.GroupBox
	Public WithEvents InvPrintLabelsChk As System.Windows.Forms.CheckBox
	Public WithEvents InvCalcValueChk As System.Windows.Forms.CheckBox
	Public WithEvents InvDeleteChk As System.Windows.Forms.CheckBox
	Public WithEvents InvEditChk As System.Windows.Forms.CheckBox
	Public WithEvents InvAddChk As System.Windows.Forms.CheckBox
	Public WithEvents InvTakePictureChk As System.Windows.Forms.CheckBox
	Public WithEvents InvReportChk As System.Windows.Forms.CheckBox
	Public WithEvents InventoryFrame As System.Windows.Forms.GroupBox
	Public WithEvents EmployeeDeleteChk As System.Windows.Forms.CheckBox
	Public WithEvents EmployeeEditChk As System.Windows.Forms.CheckBox
	Public WithEvents EmployeeAddChk As System.Windows.Forms.CheckBox
	Public WithEvents EmployeeFrame As System.Windows.Forms.GroupBox
	Public WithEvents VendorDeleteChk As System.Windows.Forms.CheckBox
	Public WithEvents VendorEditChk As System.Windows.Forms.CheckBox
	Public WithEvents VendorAddChk As System.Windows.Forms.CheckBox
	Public WithEvents VendorFrame As System.Windows.Forms.GroupBox
	Public WithEvents CustomerAddChk As System.Windows.Forms.CheckBox
	Public WithEvents CustomerEditChk As System.Windows.Forms.CheckBox
	Public WithEvents CustomerDeleteChk As System.Windows.Forms.CheckBox
	Public WithEvents CustomerFrame As System.Windows.Forms.GroupBox
	Public WithEvents PurchaseReceiveLineItemChk As System.Windows.Forms.CheckBox
	Public WithEvents PurchaseNewChk As System.Windows.Forms.CheckBox
	Public WithEvents PurchaseAddLineItemChk As System.Windows.Forms.CheckBox
	Public WithEvents PurchaseEditLineItemChk As System.Windows.Forms.CheckBox
	Public WithEvents PurchaseDeleteLineItemChk As System.Windows.Forms.CheckBox
	Public WithEvents PurchaseCancelPoChk As System.Windows.Forms.CheckBox
	Public WithEvents PurchaseReportChk As System.Windows.Forms.CheckBox
	Public WithEvents PurchaseFrame As System.Windows.Forms.GroupBox
	Public WithEvents SalesReportGrossProfitChk As System.Windows.Forms.CheckBox
	Public WithEvents SalesCancelSalesOrderChk As System.Windows.Forms.CheckBox
	Public WithEvents SalesDeleteLineItemChk As System.Windows.Forms.CheckBox
	Public WithEvents SalesEditLineItemChk As System.Windows.Forms.CheckBox
	Public WithEvents SalesAddLineItemChk As System.Windows.Forms.CheckBox
	Public WithEvents SalesNewChk As System.Windows.Forms.CheckBox
	Public WithEvents SalesFrame As System.Windows.Forms.GroupBox
	Public WithEvents UserPasswordTxt As System.Windows.Forms.TextBox
	Public WithEvents UserNameCmb As System.Windows.Forms.ComboBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents UtilityChangeLastWONumChk As System.Windows.Forms.CheckBox
	Public WithEvents BuildOrderEmailPurchase As System.Windows.Forms.CheckBox
	Public WithEvents BuildOrderDeletePurchase As System.Windows.Forms.CheckBox
	Public WithEvents BuildOrderDelete As System.Windows.Forms.CheckBox
	Public WithEvents BuildOrderEdit As System.Windows.Forms.CheckBox
	Public WithEvents BuildOrderNew As System.Windows.Forms.CheckBox
	Public WithEvents BuildOrderCreatePurchase As System.Windows.Forms.CheckBox
	Public WithEvents BuildOrderFrame As System.Windows.Forms.GroupBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents ECOFrame As System.Windows.Forms.GroupBox
	Public WithEvents ECODelChk As System.Windows.Forms.CheckBox
	Public WithEvents ECOEditChk As System.Windows.Forms.CheckBox
	Public WithEvents ECONewChk As System.Windows.Forms.CheckBox
	Public WithEvents ECOProcessChk As System.Windows.Forms.CheckBox
	Friend WithEvents ECOSignOffPasswordTxt As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents BarcodeRequisitionChk As System.Windows.Forms.CheckBox
	Public WithEvents ManualRequisitionChk As System.Windows.Forms.CheckBox
	Public WithEvents UploadRemoteDataChk As System.Windows.Forms.CheckBox
	Public WithEvents RequisitionFrame As System.Windows.Forms.GroupBox
	Public WithEvents ViewCreditCardChk As System.Windows.Forms.CheckBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePasswordFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WorkOrderFrame = New System.Windows.Forms.GroupBox
        Me.WorkOrderPrintShort = New System.Windows.Forms.CheckBox
        Me.WorkOrderPrintLabels = New System.Windows.Forms.CheckBox
        Me.WorkOrderDelete = New System.Windows.Forms.CheckBox
        Me.WorkOrderEdit = New System.Windows.Forms.CheckBox
        Me.WorkOrderNew = New System.Windows.Forms.CheckBox
        Me.WorkOrderTransfer = New System.Windows.Forms.CheckBox
        Me.PlanFrame = New System.Windows.Forms.GroupBox
        Me.PlanShort = New System.Windows.Forms.CheckBox
        Me.PlanDelete = New System.Windows.Forms.CheckBox
        Me.PlanNew = New System.Windows.Forms.CheckBox
        Me.AssemblyFrame = New System.Windows.Forms.GroupBox
        Me.AssemblyNew = New System.Windows.Forms.CheckBox
        Me.AssemblyEdit = New System.Windows.Forms.CheckBox
        Me.AssemblyDelete = New System.Windows.Forms.CheckBox
        Me.ClearAllCmd = New System.Windows.Forms.Button
        Me.SelectAllCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.UtilityFrame = New System.Windows.Forms.GroupBox
        Me.UtilityChangeLastWONumChk = New System.Windows.Forms.CheckBox
        Me.UtilityChangeLastInvChk = New System.Windows.Forms.CheckBox
        Me.UtilityConfigChk = New System.Windows.Forms.CheckBox
        Me.UtilityChangeLastPoNumChk = New System.Windows.Forms.CheckBox
        Me.UtilityChangeLastSONumChk = New System.Windows.Forms.CheckBox
        Me.InventoryFrame = New System.Windows.Forms.GroupBox
        Me.InvPrintLabelsChk = New System.Windows.Forms.CheckBox
        Me.InvCalcValueChk = New System.Windows.Forms.CheckBox
        Me.InvDeleteChk = New System.Windows.Forms.CheckBox
        Me.InvEditChk = New System.Windows.Forms.CheckBox
        Me.InvAddChk = New System.Windows.Forms.CheckBox
        Me.InvTakePictureChk = New System.Windows.Forms.CheckBox
        Me.InvReportChk = New System.Windows.Forms.CheckBox
        Me.EmployeeFrame = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.EmployeeDeleteChk = New System.Windows.Forms.CheckBox
        Me.EmployeeEditChk = New System.Windows.Forms.CheckBox
        Me.EmployeeAddChk = New System.Windows.Forms.CheckBox
        Me.VendorFrame = New System.Windows.Forms.GroupBox
        Me.VendorDeleteChk = New System.Windows.Forms.CheckBox
        Me.VendorEditChk = New System.Windows.Forms.CheckBox
        Me.VendorAddChk = New System.Windows.Forms.CheckBox
        Me.CustomerFrame = New System.Windows.Forms.GroupBox
        Me.ViewCreditCardChk = New System.Windows.Forms.CheckBox
        Me.CustomerAddChk = New System.Windows.Forms.CheckBox
        Me.CustomerEditChk = New System.Windows.Forms.CheckBox
        Me.CustomerDeleteChk = New System.Windows.Forms.CheckBox
        Me.PurchaseFrame = New System.Windows.Forms.GroupBox
        Me.PurchaseReceiveLineItemChk = New System.Windows.Forms.CheckBox
        Me.PurchaseNewChk = New System.Windows.Forms.CheckBox
        Me.PurchaseAddLineItemChk = New System.Windows.Forms.CheckBox
        Me.PurchaseEditLineItemChk = New System.Windows.Forms.CheckBox
        Me.PurchaseDeleteLineItemChk = New System.Windows.Forms.CheckBox
        Me.PurchaseCancelPoChk = New System.Windows.Forms.CheckBox
        Me.PurchaseReportChk = New System.Windows.Forms.CheckBox
        Me.SalesFrame = New System.Windows.Forms.GroupBox
        Me.SalesReportGrossProfitChk = New System.Windows.Forms.CheckBox
        Me.SalesCancelSalesOrderChk = New System.Windows.Forms.CheckBox
        Me.SalesDeleteLineItemChk = New System.Windows.Forms.CheckBox
        Me.SalesEditLineItemChk = New System.Windows.Forms.CheckBox
        Me.SalesAddLineItemChk = New System.Windows.Forms.CheckBox
        Me.SalesNewChk = New System.Windows.Forms.CheckBox
        Me.UserPasswordTxt = New System.Windows.Forms.TextBox
        Me.UserNameCmb = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BuildOrderFrame = New System.Windows.Forms.GroupBox
        Me.BuildOrderEmailPurchase = New System.Windows.Forms.CheckBox
        Me.BuildOrderDeletePurchase = New System.Windows.Forms.CheckBox
        Me.BuildOrderDelete = New System.Windows.Forms.CheckBox
        Me.BuildOrderEdit = New System.Windows.Forms.CheckBox
        Me.BuildOrderNew = New System.Windows.Forms.CheckBox
        Me.BuildOrderCreatePurchase = New System.Windows.Forms.CheckBox
        Me.ECOFrame = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ECOSignOffPasswordTxt = New System.Windows.Forms.TextBox
        Me.ECOProcessChk = New System.Windows.Forms.CheckBox
        Me.ECODelChk = New System.Windows.Forms.CheckBox
        Me.ECOEditChk = New System.Windows.Forms.CheckBox
        Me.ECONewChk = New System.Windows.Forms.CheckBox
        Me.RequisitionFrame = New System.Windows.Forms.GroupBox
        Me.UploadRemoteDataChk = New System.Windows.Forms.CheckBox
        Me.ManualRequisitionChk = New System.Windows.Forms.CheckBox
        Me.BarcodeRequisitionChk = New System.Windows.Forms.CheckBox
        Me.WorkOrderFrame.SuspendLayout()
        Me.PlanFrame.SuspendLayout()
        Me.AssemblyFrame.SuspendLayout()
        Me.UtilityFrame.SuspendLayout()
        Me.InventoryFrame.SuspendLayout()
        Me.EmployeeFrame.SuspendLayout()
        Me.VendorFrame.SuspendLayout()
        Me.CustomerFrame.SuspendLayout()
        Me.PurchaseFrame.SuspendLayout()
        Me.SalesFrame.SuspendLayout()
        Me.BuildOrderFrame.SuspendLayout()
        Me.ECOFrame.SuspendLayout()
        Me.RequisitionFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'WorkOrderFrame
        '
        Me.WorkOrderFrame.AccessibleDescription = Nothing
        Me.WorkOrderFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderFrame, "WorkOrderFrame")
        Me.WorkOrderFrame.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderFrame.BackgroundImage = Nothing
        Me.WorkOrderFrame.Controls.Add(Me.WorkOrderPrintShort)
        Me.WorkOrderFrame.Controls.Add(Me.WorkOrderPrintLabels)
        Me.WorkOrderFrame.Controls.Add(Me.WorkOrderDelete)
        Me.WorkOrderFrame.Controls.Add(Me.WorkOrderEdit)
        Me.WorkOrderFrame.Controls.Add(Me.WorkOrderNew)
        Me.WorkOrderFrame.Controls.Add(Me.WorkOrderTransfer)
        Me.WorkOrderFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderFrame.Name = "WorkOrderFrame"
        Me.WorkOrderFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WorkOrderFrame, resources.GetString("WorkOrderFrame.ToolTip"))
        '
        'WorkOrderPrintShort
        '
        Me.WorkOrderPrintShort.AccessibleDescription = Nothing
        Me.WorkOrderPrintShort.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderPrintShort, "WorkOrderPrintShort")
        Me.WorkOrderPrintShort.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderPrintShort.BackgroundImage = Nothing
        Me.WorkOrderPrintShort.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderPrintShort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderPrintShort.Name = "WorkOrderPrintShort"
        Me.ToolTip1.SetToolTip(Me.WorkOrderPrintShort, resources.GetString("WorkOrderPrintShort.ToolTip"))
        Me.WorkOrderPrintShort.UseVisualStyleBackColor = False
        '
        'WorkOrderPrintLabels
        '
        Me.WorkOrderPrintLabels.AccessibleDescription = Nothing
        Me.WorkOrderPrintLabels.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderPrintLabels, "WorkOrderPrintLabels")
        Me.WorkOrderPrintLabels.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderPrintLabels.BackgroundImage = Nothing
        Me.WorkOrderPrintLabels.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderPrintLabels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderPrintLabels.Name = "WorkOrderPrintLabels"
        Me.ToolTip1.SetToolTip(Me.WorkOrderPrintLabels, resources.GetString("WorkOrderPrintLabels.ToolTip"))
        Me.WorkOrderPrintLabels.UseVisualStyleBackColor = False
        '
        'WorkOrderDelete
        '
        Me.WorkOrderDelete.AccessibleDescription = Nothing
        Me.WorkOrderDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderDelete, "WorkOrderDelete")
        Me.WorkOrderDelete.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderDelete.BackgroundImage = Nothing
        Me.WorkOrderDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderDelete.Name = "WorkOrderDelete"
        Me.ToolTip1.SetToolTip(Me.WorkOrderDelete, resources.GetString("WorkOrderDelete.ToolTip"))
        Me.WorkOrderDelete.UseVisualStyleBackColor = False
        '
        'WorkOrderEdit
        '
        Me.WorkOrderEdit.AccessibleDescription = Nothing
        Me.WorkOrderEdit.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderEdit, "WorkOrderEdit")
        Me.WorkOrderEdit.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderEdit.BackgroundImage = Nothing
        Me.WorkOrderEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderEdit.Name = "WorkOrderEdit"
        Me.ToolTip1.SetToolTip(Me.WorkOrderEdit, resources.GetString("WorkOrderEdit.ToolTip"))
        Me.WorkOrderEdit.UseVisualStyleBackColor = False
        '
        'WorkOrderNew
        '
        Me.WorkOrderNew.AccessibleDescription = Nothing
        Me.WorkOrderNew.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderNew, "WorkOrderNew")
        Me.WorkOrderNew.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderNew.BackgroundImage = Nothing
        Me.WorkOrderNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderNew.Name = "WorkOrderNew"
        Me.ToolTip1.SetToolTip(Me.WorkOrderNew, resources.GetString("WorkOrderNew.ToolTip"))
        Me.WorkOrderNew.UseVisualStyleBackColor = False
        '
        'WorkOrderTransfer
        '
        Me.WorkOrderTransfer.AccessibleDescription = Nothing
        Me.WorkOrderTransfer.AccessibleName = Nothing
        resources.ApplyResources(Me.WorkOrderTransfer, "WorkOrderTransfer")
        Me.WorkOrderTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.WorkOrderTransfer.BackgroundImage = Nothing
        Me.WorkOrderTransfer.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderTransfer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkOrderTransfer.Name = "WorkOrderTransfer"
        Me.ToolTip1.SetToolTip(Me.WorkOrderTransfer, resources.GetString("WorkOrderTransfer.ToolTip"))
        Me.WorkOrderTransfer.UseVisualStyleBackColor = False
        '
        'PlanFrame
        '
        Me.PlanFrame.AccessibleDescription = Nothing
        Me.PlanFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.PlanFrame, "PlanFrame")
        Me.PlanFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PlanFrame.BackgroundImage = Nothing
        Me.PlanFrame.Controls.Add(Me.PlanShort)
        Me.PlanFrame.Controls.Add(Me.PlanDelete)
        Me.PlanFrame.Controls.Add(Me.PlanNew)
        Me.PlanFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PlanFrame.Name = "PlanFrame"
        Me.PlanFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PlanFrame, resources.GetString("PlanFrame.ToolTip"))
        '
        'PlanShort
        '
        Me.PlanShort.AccessibleDescription = Nothing
        Me.PlanShort.AccessibleName = Nothing
        resources.ApplyResources(Me.PlanShort, "PlanShort")
        Me.PlanShort.BackColor = System.Drawing.SystemColors.Control
        Me.PlanShort.BackgroundImage = Nothing
        Me.PlanShort.Cursor = System.Windows.Forms.Cursors.Default
        Me.PlanShort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PlanShort.Name = "PlanShort"
        Me.ToolTip1.SetToolTip(Me.PlanShort, resources.GetString("PlanShort.ToolTip"))
        Me.PlanShort.UseVisualStyleBackColor = False
        '
        'PlanDelete
        '
        Me.PlanDelete.AccessibleDescription = Nothing
        Me.PlanDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.PlanDelete, "PlanDelete")
        Me.PlanDelete.BackColor = System.Drawing.SystemColors.Control
        Me.PlanDelete.BackgroundImage = Nothing
        Me.PlanDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.PlanDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PlanDelete.Name = "PlanDelete"
        Me.ToolTip1.SetToolTip(Me.PlanDelete, resources.GetString("PlanDelete.ToolTip"))
        Me.PlanDelete.UseVisualStyleBackColor = False
        '
        'PlanNew
        '
        Me.PlanNew.AccessibleDescription = Nothing
        Me.PlanNew.AccessibleName = Nothing
        resources.ApplyResources(Me.PlanNew, "PlanNew")
        Me.PlanNew.BackColor = System.Drawing.SystemColors.Control
        Me.PlanNew.BackgroundImage = Nothing
        Me.PlanNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.PlanNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PlanNew.Name = "PlanNew"
        Me.ToolTip1.SetToolTip(Me.PlanNew, resources.GetString("PlanNew.ToolTip"))
        Me.PlanNew.UseVisualStyleBackColor = False
        '
        'AssemblyFrame
        '
        Me.AssemblyFrame.AccessibleDescription = Nothing
        Me.AssemblyFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.AssemblyFrame, "AssemblyFrame")
        Me.AssemblyFrame.BackColor = System.Drawing.SystemColors.Control
        Me.AssemblyFrame.BackgroundImage = Nothing
        Me.AssemblyFrame.Controls.Add(Me.AssemblyNew)
        Me.AssemblyFrame.Controls.Add(Me.AssemblyEdit)
        Me.AssemblyFrame.Controls.Add(Me.AssemblyDelete)
        Me.AssemblyFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssemblyFrame.Name = "AssemblyFrame"
        Me.AssemblyFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.AssemblyFrame, resources.GetString("AssemblyFrame.ToolTip"))
        '
        'AssemblyNew
        '
        Me.AssemblyNew.AccessibleDescription = Nothing
        Me.AssemblyNew.AccessibleName = Nothing
        resources.ApplyResources(Me.AssemblyNew, "AssemblyNew")
        Me.AssemblyNew.BackColor = System.Drawing.SystemColors.Control
        Me.AssemblyNew.BackgroundImage = Nothing
        Me.AssemblyNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssemblyNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssemblyNew.Name = "AssemblyNew"
        Me.ToolTip1.SetToolTip(Me.AssemblyNew, resources.GetString("AssemblyNew.ToolTip"))
        Me.AssemblyNew.UseVisualStyleBackColor = False
        '
        'AssemblyEdit
        '
        Me.AssemblyEdit.AccessibleDescription = Nothing
        Me.AssemblyEdit.AccessibleName = Nothing
        resources.ApplyResources(Me.AssemblyEdit, "AssemblyEdit")
        Me.AssemblyEdit.BackColor = System.Drawing.SystemColors.Control
        Me.AssemblyEdit.BackgroundImage = Nothing
        Me.AssemblyEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssemblyEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssemblyEdit.Name = "AssemblyEdit"
        Me.ToolTip1.SetToolTip(Me.AssemblyEdit, resources.GetString("AssemblyEdit.ToolTip"))
        Me.AssemblyEdit.UseVisualStyleBackColor = False
        '
        'AssemblyDelete
        '
        Me.AssemblyDelete.AccessibleDescription = Nothing
        Me.AssemblyDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.AssemblyDelete, "AssemblyDelete")
        Me.AssemblyDelete.BackColor = System.Drawing.SystemColors.Control
        Me.AssemblyDelete.BackgroundImage = Nothing
        Me.AssemblyDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssemblyDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AssemblyDelete.Name = "AssemblyDelete"
        Me.ToolTip1.SetToolTip(Me.AssemblyDelete, resources.GetString("AssemblyDelete.ToolTip"))
        Me.AssemblyDelete.UseVisualStyleBackColor = False
        '
        'ClearAllCmd
        '
        Me.ClearAllCmd.AccessibleDescription = Nothing
        Me.ClearAllCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.ClearAllCmd, "ClearAllCmd")
        Me.ClearAllCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ClearAllCmd.BackgroundImage = Nothing
        Me.ClearAllCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearAllCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClearAllCmd.Name = "ClearAllCmd"
        Me.ToolTip1.SetToolTip(Me.ClearAllCmd, resources.GetString("ClearAllCmd.ToolTip"))
        Me.ClearAllCmd.UseVisualStyleBackColor = False
        '
        'SelectAllCmd
        '
        Me.SelectAllCmd.AccessibleDescription = Nothing
        Me.SelectAllCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SelectAllCmd, "SelectAllCmd")
        Me.SelectAllCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SelectAllCmd.BackgroundImage = Nothing
        Me.SelectAllCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelectAllCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectAllCmd.Name = "SelectAllCmd"
        Me.ToolTip1.SetToolTip(Me.SelectAllCmd, resources.GetString("SelectAllCmd.ToolTip"))
        Me.SelectAllCmd.UseVisualStyleBackColor = False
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
        'UtilityFrame
        '
        Me.UtilityFrame.AccessibleDescription = Nothing
        Me.UtilityFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.UtilityFrame, "UtilityFrame")
        Me.UtilityFrame.BackColor = System.Drawing.SystemColors.Control
        Me.UtilityFrame.BackgroundImage = Nothing
        Me.UtilityFrame.Controls.Add(Me.UtilityChangeLastWONumChk)
        Me.UtilityFrame.Controls.Add(Me.UtilityChangeLastInvChk)
        Me.UtilityFrame.Controls.Add(Me.UtilityConfigChk)
        Me.UtilityFrame.Controls.Add(Me.UtilityChangeLastPoNumChk)
        Me.UtilityFrame.Controls.Add(Me.UtilityChangeLastSONumChk)
        Me.UtilityFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilityFrame.Name = "UtilityFrame"
        Me.UtilityFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UtilityFrame, resources.GetString("UtilityFrame.ToolTip"))
        '
        'UtilityChangeLastWONumChk
        '
        Me.UtilityChangeLastWONumChk.AccessibleDescription = Nothing
        Me.UtilityChangeLastWONumChk.AccessibleName = Nothing
        resources.ApplyResources(Me.UtilityChangeLastWONumChk, "UtilityChangeLastWONumChk")
        Me.UtilityChangeLastWONumChk.BackColor = System.Drawing.SystemColors.Control
        Me.UtilityChangeLastWONumChk.BackgroundImage = Nothing
        Me.UtilityChangeLastWONumChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.UtilityChangeLastWONumChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilityChangeLastWONumChk.Name = "UtilityChangeLastWONumChk"
        Me.ToolTip1.SetToolTip(Me.UtilityChangeLastWONumChk, resources.GetString("UtilityChangeLastWONumChk.ToolTip"))
        Me.UtilityChangeLastWONumChk.UseVisualStyleBackColor = False
        '
        'UtilityChangeLastInvChk
        '
        Me.UtilityChangeLastInvChk.AccessibleDescription = Nothing
        Me.UtilityChangeLastInvChk.AccessibleName = Nothing
        resources.ApplyResources(Me.UtilityChangeLastInvChk, "UtilityChangeLastInvChk")
        Me.UtilityChangeLastInvChk.BackColor = System.Drawing.SystemColors.Control
        Me.UtilityChangeLastInvChk.BackgroundImage = Nothing
        Me.UtilityChangeLastInvChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.UtilityChangeLastInvChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilityChangeLastInvChk.Name = "UtilityChangeLastInvChk"
        Me.ToolTip1.SetToolTip(Me.UtilityChangeLastInvChk, resources.GetString("UtilityChangeLastInvChk.ToolTip"))
        Me.UtilityChangeLastInvChk.UseVisualStyleBackColor = False
        '
        'UtilityConfigChk
        '
        Me.UtilityConfigChk.AccessibleDescription = Nothing
        Me.UtilityConfigChk.AccessibleName = Nothing
        resources.ApplyResources(Me.UtilityConfigChk, "UtilityConfigChk")
        Me.UtilityConfigChk.BackColor = System.Drawing.SystemColors.Control
        Me.UtilityConfigChk.BackgroundImage = Nothing
        Me.UtilityConfigChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.UtilityConfigChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilityConfigChk.Name = "UtilityConfigChk"
        Me.ToolTip1.SetToolTip(Me.UtilityConfigChk, resources.GetString("UtilityConfigChk.ToolTip"))
        Me.UtilityConfigChk.UseVisualStyleBackColor = False
        '
        'UtilityChangeLastPoNumChk
        '
        Me.UtilityChangeLastPoNumChk.AccessibleDescription = Nothing
        Me.UtilityChangeLastPoNumChk.AccessibleName = Nothing
        resources.ApplyResources(Me.UtilityChangeLastPoNumChk, "UtilityChangeLastPoNumChk")
        Me.UtilityChangeLastPoNumChk.BackColor = System.Drawing.SystemColors.Control
        Me.UtilityChangeLastPoNumChk.BackgroundImage = Nothing
        Me.UtilityChangeLastPoNumChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.UtilityChangeLastPoNumChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilityChangeLastPoNumChk.Name = "UtilityChangeLastPoNumChk"
        Me.ToolTip1.SetToolTip(Me.UtilityChangeLastPoNumChk, resources.GetString("UtilityChangeLastPoNumChk.ToolTip"))
        Me.UtilityChangeLastPoNumChk.UseVisualStyleBackColor = False
        '
        'UtilityChangeLastSONumChk
        '
        Me.UtilityChangeLastSONumChk.AccessibleDescription = Nothing
        Me.UtilityChangeLastSONumChk.AccessibleName = Nothing
        resources.ApplyResources(Me.UtilityChangeLastSONumChk, "UtilityChangeLastSONumChk")
        Me.UtilityChangeLastSONumChk.BackColor = System.Drawing.SystemColors.Control
        Me.UtilityChangeLastSONumChk.BackgroundImage = Nothing
        Me.UtilityChangeLastSONumChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.UtilityChangeLastSONumChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilityChangeLastSONumChk.Name = "UtilityChangeLastSONumChk"
        Me.ToolTip1.SetToolTip(Me.UtilityChangeLastSONumChk, resources.GetString("UtilityChangeLastSONumChk.ToolTip"))
        Me.UtilityChangeLastSONumChk.UseVisualStyleBackColor = False
        '
        'InventoryFrame
        '
        Me.InventoryFrame.AccessibleDescription = Nothing
        Me.InventoryFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.InventoryFrame, "InventoryFrame")
        Me.InventoryFrame.BackColor = System.Drawing.SystemColors.Control
        Me.InventoryFrame.BackgroundImage = Nothing
        Me.InventoryFrame.Controls.Add(Me.InvPrintLabelsChk)
        Me.InventoryFrame.Controls.Add(Me.InvCalcValueChk)
        Me.InventoryFrame.Controls.Add(Me.InvDeleteChk)
        Me.InventoryFrame.Controls.Add(Me.InvEditChk)
        Me.InventoryFrame.Controls.Add(Me.InvAddChk)
        Me.InventoryFrame.Controls.Add(Me.InvTakePictureChk)
        Me.InventoryFrame.Controls.Add(Me.InvReportChk)
        Me.InventoryFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InventoryFrame.Name = "InventoryFrame"
        Me.InventoryFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.InventoryFrame, resources.GetString("InventoryFrame.ToolTip"))
        '
        'InvPrintLabelsChk
        '
        Me.InvPrintLabelsChk.AccessibleDescription = Nothing
        Me.InvPrintLabelsChk.AccessibleName = Nothing
        resources.ApplyResources(Me.InvPrintLabelsChk, "InvPrintLabelsChk")
        Me.InvPrintLabelsChk.BackColor = System.Drawing.SystemColors.Control
        Me.InvPrintLabelsChk.BackgroundImage = Nothing
        Me.InvPrintLabelsChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.InvPrintLabelsChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InvPrintLabelsChk.Name = "InvPrintLabelsChk"
        Me.ToolTip1.SetToolTip(Me.InvPrintLabelsChk, resources.GetString("InvPrintLabelsChk.ToolTip"))
        Me.InvPrintLabelsChk.UseVisualStyleBackColor = False
        '
        'InvCalcValueChk
        '
        Me.InvCalcValueChk.AccessibleDescription = Nothing
        Me.InvCalcValueChk.AccessibleName = Nothing
        resources.ApplyResources(Me.InvCalcValueChk, "InvCalcValueChk")
        Me.InvCalcValueChk.BackColor = System.Drawing.SystemColors.Control
        Me.InvCalcValueChk.BackgroundImage = Nothing
        Me.InvCalcValueChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.InvCalcValueChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InvCalcValueChk.Name = "InvCalcValueChk"
        Me.ToolTip1.SetToolTip(Me.InvCalcValueChk, resources.GetString("InvCalcValueChk.ToolTip"))
        Me.InvCalcValueChk.UseVisualStyleBackColor = False
        '
        'InvDeleteChk
        '
        Me.InvDeleteChk.AccessibleDescription = Nothing
        Me.InvDeleteChk.AccessibleName = Nothing
        resources.ApplyResources(Me.InvDeleteChk, "InvDeleteChk")
        Me.InvDeleteChk.BackColor = System.Drawing.SystemColors.Control
        Me.InvDeleteChk.BackgroundImage = Nothing
        Me.InvDeleteChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.InvDeleteChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InvDeleteChk.Name = "InvDeleteChk"
        Me.ToolTip1.SetToolTip(Me.InvDeleteChk, resources.GetString("InvDeleteChk.ToolTip"))
        Me.InvDeleteChk.UseVisualStyleBackColor = False
        '
        'InvEditChk
        '
        Me.InvEditChk.AccessibleDescription = Nothing
        Me.InvEditChk.AccessibleName = Nothing
        resources.ApplyResources(Me.InvEditChk, "InvEditChk")
        Me.InvEditChk.BackColor = System.Drawing.SystemColors.Control
        Me.InvEditChk.BackgroundImage = Nothing
        Me.InvEditChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.InvEditChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InvEditChk.Name = "InvEditChk"
        Me.ToolTip1.SetToolTip(Me.InvEditChk, resources.GetString("InvEditChk.ToolTip"))
        Me.InvEditChk.UseVisualStyleBackColor = False
        '
        'InvAddChk
        '
        Me.InvAddChk.AccessibleDescription = Nothing
        Me.InvAddChk.AccessibleName = Nothing
        resources.ApplyResources(Me.InvAddChk, "InvAddChk")
        Me.InvAddChk.BackColor = System.Drawing.SystemColors.Control
        Me.InvAddChk.BackgroundImage = Nothing
        Me.InvAddChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.InvAddChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InvAddChk.Name = "InvAddChk"
        Me.ToolTip1.SetToolTip(Me.InvAddChk, resources.GetString("InvAddChk.ToolTip"))
        Me.InvAddChk.UseVisualStyleBackColor = False
        '
        'InvTakePictureChk
        '
        Me.InvTakePictureChk.AccessibleDescription = Nothing
        Me.InvTakePictureChk.AccessibleName = Nothing
        resources.ApplyResources(Me.InvTakePictureChk, "InvTakePictureChk")
        Me.InvTakePictureChk.BackColor = System.Drawing.SystemColors.Control
        Me.InvTakePictureChk.BackgroundImage = Nothing
        Me.InvTakePictureChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.InvTakePictureChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InvTakePictureChk.Name = "InvTakePictureChk"
        Me.ToolTip1.SetToolTip(Me.InvTakePictureChk, resources.GetString("InvTakePictureChk.ToolTip"))
        Me.InvTakePictureChk.UseVisualStyleBackColor = False
        '
        'InvReportChk
        '
        Me.InvReportChk.AccessibleDescription = Nothing
        Me.InvReportChk.AccessibleName = Nothing
        resources.ApplyResources(Me.InvReportChk, "InvReportChk")
        Me.InvReportChk.BackColor = System.Drawing.SystemColors.Control
        Me.InvReportChk.BackgroundImage = Nothing
        Me.InvReportChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.InvReportChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InvReportChk.Name = "InvReportChk"
        Me.ToolTip1.SetToolTip(Me.InvReportChk, resources.GetString("InvReportChk.ToolTip"))
        Me.InvReportChk.UseVisualStyleBackColor = False
        '
        'EmployeeFrame
        '
        Me.EmployeeFrame.AccessibleDescription = Nothing
        Me.EmployeeFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.EmployeeFrame, "EmployeeFrame")
        Me.EmployeeFrame.BackColor = System.Drawing.SystemColors.Control
        Me.EmployeeFrame.BackgroundImage = Nothing
        Me.EmployeeFrame.Controls.Add(Me.Label5)
        Me.EmployeeFrame.Controls.Add(Me.Label4)
        Me.EmployeeFrame.Controls.Add(Me.Label3)
        Me.EmployeeFrame.Controls.Add(Me.EmployeeDeleteChk)
        Me.EmployeeFrame.Controls.Add(Me.EmployeeEditChk)
        Me.EmployeeFrame.Controls.Add(Me.EmployeeAddChk)
        Me.EmployeeFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmployeeFrame.Name = "EmployeeFrame"
        Me.EmployeeFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.EmployeeFrame, resources.GetString("EmployeeFrame.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'EmployeeDeleteChk
        '
        Me.EmployeeDeleteChk.AccessibleDescription = Nothing
        Me.EmployeeDeleteChk.AccessibleName = Nothing
        resources.ApplyResources(Me.EmployeeDeleteChk, "EmployeeDeleteChk")
        Me.EmployeeDeleteChk.BackColor = System.Drawing.SystemColors.Control
        Me.EmployeeDeleteChk.BackgroundImage = Nothing
        Me.EmployeeDeleteChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.EmployeeDeleteChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmployeeDeleteChk.Name = "EmployeeDeleteChk"
        Me.ToolTip1.SetToolTip(Me.EmployeeDeleteChk, resources.GetString("EmployeeDeleteChk.ToolTip"))
        Me.EmployeeDeleteChk.UseVisualStyleBackColor = False
        '
        'EmployeeEditChk
        '
        Me.EmployeeEditChk.AccessibleDescription = Nothing
        Me.EmployeeEditChk.AccessibleName = Nothing
        resources.ApplyResources(Me.EmployeeEditChk, "EmployeeEditChk")
        Me.EmployeeEditChk.BackColor = System.Drawing.SystemColors.Control
        Me.EmployeeEditChk.BackgroundImage = Nothing
        Me.EmployeeEditChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.EmployeeEditChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmployeeEditChk.Name = "EmployeeEditChk"
        Me.ToolTip1.SetToolTip(Me.EmployeeEditChk, resources.GetString("EmployeeEditChk.ToolTip"))
        Me.EmployeeEditChk.UseVisualStyleBackColor = False
        '
        'EmployeeAddChk
        '
        Me.EmployeeAddChk.AccessibleDescription = Nothing
        Me.EmployeeAddChk.AccessibleName = Nothing
        resources.ApplyResources(Me.EmployeeAddChk, "EmployeeAddChk")
        Me.EmployeeAddChk.BackColor = System.Drawing.SystemColors.Control
        Me.EmployeeAddChk.BackgroundImage = Nothing
        Me.EmployeeAddChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.EmployeeAddChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmployeeAddChk.Name = "EmployeeAddChk"
        Me.ToolTip1.SetToolTip(Me.EmployeeAddChk, resources.GetString("EmployeeAddChk.ToolTip"))
        Me.EmployeeAddChk.UseVisualStyleBackColor = False
        '
        'VendorFrame
        '
        Me.VendorFrame.AccessibleDescription = Nothing
        Me.VendorFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.VendorFrame, "VendorFrame")
        Me.VendorFrame.BackColor = System.Drawing.SystemColors.Control
        Me.VendorFrame.BackgroundImage = Nothing
        Me.VendorFrame.Controls.Add(Me.VendorDeleteChk)
        Me.VendorFrame.Controls.Add(Me.VendorEditChk)
        Me.VendorFrame.Controls.Add(Me.VendorAddChk)
        Me.VendorFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VendorFrame.Name = "VendorFrame"
        Me.VendorFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.VendorFrame, resources.GetString("VendorFrame.ToolTip"))
        '
        'VendorDeleteChk
        '
        Me.VendorDeleteChk.AccessibleDescription = Nothing
        Me.VendorDeleteChk.AccessibleName = Nothing
        resources.ApplyResources(Me.VendorDeleteChk, "VendorDeleteChk")
        Me.VendorDeleteChk.BackColor = System.Drawing.SystemColors.Control
        Me.VendorDeleteChk.BackgroundImage = Nothing
        Me.VendorDeleteChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.VendorDeleteChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VendorDeleteChk.Name = "VendorDeleteChk"
        Me.ToolTip1.SetToolTip(Me.VendorDeleteChk, resources.GetString("VendorDeleteChk.ToolTip"))
        Me.VendorDeleteChk.UseVisualStyleBackColor = False
        '
        'VendorEditChk
        '
        Me.VendorEditChk.AccessibleDescription = Nothing
        Me.VendorEditChk.AccessibleName = Nothing
        resources.ApplyResources(Me.VendorEditChk, "VendorEditChk")
        Me.VendorEditChk.BackColor = System.Drawing.SystemColors.Control
        Me.VendorEditChk.BackgroundImage = Nothing
        Me.VendorEditChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.VendorEditChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VendorEditChk.Name = "VendorEditChk"
        Me.ToolTip1.SetToolTip(Me.VendorEditChk, resources.GetString("VendorEditChk.ToolTip"))
        Me.VendorEditChk.UseVisualStyleBackColor = False
        '
        'VendorAddChk
        '
        Me.VendorAddChk.AccessibleDescription = Nothing
        Me.VendorAddChk.AccessibleName = Nothing
        resources.ApplyResources(Me.VendorAddChk, "VendorAddChk")
        Me.VendorAddChk.BackColor = System.Drawing.SystemColors.Control
        Me.VendorAddChk.BackgroundImage = Nothing
        Me.VendorAddChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.VendorAddChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VendorAddChk.Name = "VendorAddChk"
        Me.ToolTip1.SetToolTip(Me.VendorAddChk, resources.GetString("VendorAddChk.ToolTip"))
        Me.VendorAddChk.UseVisualStyleBackColor = False
        '
        'CustomerFrame
        '
        Me.CustomerFrame.AccessibleDescription = Nothing
        Me.CustomerFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerFrame, "CustomerFrame")
        Me.CustomerFrame.BackColor = System.Drawing.SystemColors.Control
        Me.CustomerFrame.BackgroundImage = Nothing
        Me.CustomerFrame.Controls.Add(Me.ViewCreditCardChk)
        Me.CustomerFrame.Controls.Add(Me.CustomerAddChk)
        Me.CustomerFrame.Controls.Add(Me.CustomerEditChk)
        Me.CustomerFrame.Controls.Add(Me.CustomerDeleteChk)
        Me.CustomerFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomerFrame.Name = "CustomerFrame"
        Me.CustomerFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CustomerFrame, resources.GetString("CustomerFrame.ToolTip"))
        '
        'ViewCreditCardChk
        '
        Me.ViewCreditCardChk.AccessibleDescription = Nothing
        Me.ViewCreditCardChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ViewCreditCardChk, "ViewCreditCardChk")
        Me.ViewCreditCardChk.BackColor = System.Drawing.SystemColors.Control
        Me.ViewCreditCardChk.BackgroundImage = Nothing
        Me.ViewCreditCardChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewCreditCardChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewCreditCardChk.Name = "ViewCreditCardChk"
        Me.ToolTip1.SetToolTip(Me.ViewCreditCardChk, resources.GetString("ViewCreditCardChk.ToolTip"))
        Me.ViewCreditCardChk.UseVisualStyleBackColor = False
        '
        'CustomerAddChk
        '
        Me.CustomerAddChk.AccessibleDescription = Nothing
        Me.CustomerAddChk.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerAddChk, "CustomerAddChk")
        Me.CustomerAddChk.BackColor = System.Drawing.SystemColors.Control
        Me.CustomerAddChk.BackgroundImage = Nothing
        Me.CustomerAddChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerAddChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomerAddChk.Name = "CustomerAddChk"
        Me.ToolTip1.SetToolTip(Me.CustomerAddChk, resources.GetString("CustomerAddChk.ToolTip"))
        Me.CustomerAddChk.UseVisualStyleBackColor = False
        '
        'CustomerEditChk
        '
        Me.CustomerEditChk.AccessibleDescription = Nothing
        Me.CustomerEditChk.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerEditChk, "CustomerEditChk")
        Me.CustomerEditChk.BackColor = System.Drawing.SystemColors.Control
        Me.CustomerEditChk.BackgroundImage = Nothing
        Me.CustomerEditChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerEditChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomerEditChk.Name = "CustomerEditChk"
        Me.ToolTip1.SetToolTip(Me.CustomerEditChk, resources.GetString("CustomerEditChk.ToolTip"))
        Me.CustomerEditChk.UseVisualStyleBackColor = False
        '
        'CustomerDeleteChk
        '
        Me.CustomerDeleteChk.AccessibleDescription = Nothing
        Me.CustomerDeleteChk.AccessibleName = Nothing
        resources.ApplyResources(Me.CustomerDeleteChk, "CustomerDeleteChk")
        Me.CustomerDeleteChk.BackColor = System.Drawing.SystemColors.Control
        Me.CustomerDeleteChk.BackgroundImage = Nothing
        Me.CustomerDeleteChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerDeleteChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomerDeleteChk.Name = "CustomerDeleteChk"
        Me.ToolTip1.SetToolTip(Me.CustomerDeleteChk, resources.GetString("CustomerDeleteChk.ToolTip"))
        Me.CustomerDeleteChk.UseVisualStyleBackColor = False
        '
        'PurchaseFrame
        '
        Me.PurchaseFrame.AccessibleDescription = Nothing
        Me.PurchaseFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseFrame, "PurchaseFrame")
        Me.PurchaseFrame.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseFrame.BackgroundImage = Nothing
        Me.PurchaseFrame.Controls.Add(Me.PurchaseReceiveLineItemChk)
        Me.PurchaseFrame.Controls.Add(Me.PurchaseNewChk)
        Me.PurchaseFrame.Controls.Add(Me.PurchaseAddLineItemChk)
        Me.PurchaseFrame.Controls.Add(Me.PurchaseEditLineItemChk)
        Me.PurchaseFrame.Controls.Add(Me.PurchaseDeleteLineItemChk)
        Me.PurchaseFrame.Controls.Add(Me.PurchaseCancelPoChk)
        Me.PurchaseFrame.Controls.Add(Me.PurchaseReportChk)
        Me.PurchaseFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseFrame.Name = "PurchaseFrame"
        Me.PurchaseFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PurchaseFrame, resources.GetString("PurchaseFrame.ToolTip"))
        '
        'PurchaseReceiveLineItemChk
        '
        Me.PurchaseReceiveLineItemChk.AccessibleDescription = Nothing
        Me.PurchaseReceiveLineItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseReceiveLineItemChk, "PurchaseReceiveLineItemChk")
        Me.PurchaseReceiveLineItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseReceiveLineItemChk.BackgroundImage = Nothing
        Me.PurchaseReceiveLineItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseReceiveLineItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseReceiveLineItemChk.Name = "PurchaseReceiveLineItemChk"
        Me.ToolTip1.SetToolTip(Me.PurchaseReceiveLineItemChk, resources.GetString("PurchaseReceiveLineItemChk.ToolTip"))
        Me.PurchaseReceiveLineItemChk.UseVisualStyleBackColor = False
        '
        'PurchaseNewChk
        '
        Me.PurchaseNewChk.AccessibleDescription = Nothing
        Me.PurchaseNewChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseNewChk, "PurchaseNewChk")
        Me.PurchaseNewChk.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseNewChk.BackgroundImage = Nothing
        Me.PurchaseNewChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseNewChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseNewChk.Name = "PurchaseNewChk"
        Me.ToolTip1.SetToolTip(Me.PurchaseNewChk, resources.GetString("PurchaseNewChk.ToolTip"))
        Me.PurchaseNewChk.UseVisualStyleBackColor = False
        '
        'PurchaseAddLineItemChk
        '
        Me.PurchaseAddLineItemChk.AccessibleDescription = Nothing
        Me.PurchaseAddLineItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseAddLineItemChk, "PurchaseAddLineItemChk")
        Me.PurchaseAddLineItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseAddLineItemChk.BackgroundImage = Nothing
        Me.PurchaseAddLineItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseAddLineItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseAddLineItemChk.Name = "PurchaseAddLineItemChk"
        Me.ToolTip1.SetToolTip(Me.PurchaseAddLineItemChk, resources.GetString("PurchaseAddLineItemChk.ToolTip"))
        Me.PurchaseAddLineItemChk.UseVisualStyleBackColor = False
        '
        'PurchaseEditLineItemChk
        '
        Me.PurchaseEditLineItemChk.AccessibleDescription = Nothing
        Me.PurchaseEditLineItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseEditLineItemChk, "PurchaseEditLineItemChk")
        Me.PurchaseEditLineItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseEditLineItemChk.BackgroundImage = Nothing
        Me.PurchaseEditLineItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseEditLineItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseEditLineItemChk.Name = "PurchaseEditLineItemChk"
        Me.ToolTip1.SetToolTip(Me.PurchaseEditLineItemChk, resources.GetString("PurchaseEditLineItemChk.ToolTip"))
        Me.PurchaseEditLineItemChk.UseVisualStyleBackColor = False
        '
        'PurchaseDeleteLineItemChk
        '
        Me.PurchaseDeleteLineItemChk.AccessibleDescription = Nothing
        Me.PurchaseDeleteLineItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseDeleteLineItemChk, "PurchaseDeleteLineItemChk")
        Me.PurchaseDeleteLineItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseDeleteLineItemChk.BackgroundImage = Nothing
        Me.PurchaseDeleteLineItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseDeleteLineItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseDeleteLineItemChk.Name = "PurchaseDeleteLineItemChk"
        Me.ToolTip1.SetToolTip(Me.PurchaseDeleteLineItemChk, resources.GetString("PurchaseDeleteLineItemChk.ToolTip"))
        Me.PurchaseDeleteLineItemChk.UseVisualStyleBackColor = False
        '
        'PurchaseCancelPoChk
        '
        Me.PurchaseCancelPoChk.AccessibleDescription = Nothing
        Me.PurchaseCancelPoChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseCancelPoChk, "PurchaseCancelPoChk")
        Me.PurchaseCancelPoChk.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseCancelPoChk.BackgroundImage = Nothing
        Me.PurchaseCancelPoChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseCancelPoChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseCancelPoChk.Name = "PurchaseCancelPoChk"
        Me.ToolTip1.SetToolTip(Me.PurchaseCancelPoChk, resources.GetString("PurchaseCancelPoChk.ToolTip"))
        Me.PurchaseCancelPoChk.UseVisualStyleBackColor = False
        '
        'PurchaseReportChk
        '
        Me.PurchaseReportChk.AccessibleDescription = Nothing
        Me.PurchaseReportChk.AccessibleName = Nothing
        resources.ApplyResources(Me.PurchaseReportChk, "PurchaseReportChk")
        Me.PurchaseReportChk.BackColor = System.Drawing.SystemColors.Control
        Me.PurchaseReportChk.BackgroundImage = Nothing
        Me.PurchaseReportChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseReportChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PurchaseReportChk.Name = "PurchaseReportChk"
        Me.ToolTip1.SetToolTip(Me.PurchaseReportChk, resources.GetString("PurchaseReportChk.ToolTip"))
        Me.PurchaseReportChk.UseVisualStyleBackColor = False
        '
        'SalesFrame
        '
        Me.SalesFrame.AccessibleDescription = Nothing
        Me.SalesFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesFrame, "SalesFrame")
        Me.SalesFrame.BackColor = System.Drawing.SystemColors.Control
        Me.SalesFrame.BackgroundImage = Nothing
        Me.SalesFrame.Controls.Add(Me.SalesReportGrossProfitChk)
        Me.SalesFrame.Controls.Add(Me.SalesCancelSalesOrderChk)
        Me.SalesFrame.Controls.Add(Me.SalesDeleteLineItemChk)
        Me.SalesFrame.Controls.Add(Me.SalesEditLineItemChk)
        Me.SalesFrame.Controls.Add(Me.SalesAddLineItemChk)
        Me.SalesFrame.Controls.Add(Me.SalesNewChk)
        Me.SalesFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesFrame.Name = "SalesFrame"
        Me.SalesFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SalesFrame, resources.GetString("SalesFrame.ToolTip"))
        '
        'SalesReportGrossProfitChk
        '
        Me.SalesReportGrossProfitChk.AccessibleDescription = Nothing
        Me.SalesReportGrossProfitChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesReportGrossProfitChk, "SalesReportGrossProfitChk")
        Me.SalesReportGrossProfitChk.BackColor = System.Drawing.SystemColors.Control
        Me.SalesReportGrossProfitChk.BackgroundImage = Nothing
        Me.SalesReportGrossProfitChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesReportGrossProfitChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesReportGrossProfitChk.Name = "SalesReportGrossProfitChk"
        Me.ToolTip1.SetToolTip(Me.SalesReportGrossProfitChk, resources.GetString("SalesReportGrossProfitChk.ToolTip"))
        Me.SalesReportGrossProfitChk.UseVisualStyleBackColor = False
        '
        'SalesCancelSalesOrderChk
        '
        Me.SalesCancelSalesOrderChk.AccessibleDescription = Nothing
        Me.SalesCancelSalesOrderChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesCancelSalesOrderChk, "SalesCancelSalesOrderChk")
        Me.SalesCancelSalesOrderChk.BackColor = System.Drawing.SystemColors.Control
        Me.SalesCancelSalesOrderChk.BackgroundImage = Nothing
        Me.SalesCancelSalesOrderChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesCancelSalesOrderChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesCancelSalesOrderChk.Name = "SalesCancelSalesOrderChk"
        Me.ToolTip1.SetToolTip(Me.SalesCancelSalesOrderChk, resources.GetString("SalesCancelSalesOrderChk.ToolTip"))
        Me.SalesCancelSalesOrderChk.UseVisualStyleBackColor = False
        '
        'SalesDeleteLineItemChk
        '
        Me.SalesDeleteLineItemChk.AccessibleDescription = Nothing
        Me.SalesDeleteLineItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesDeleteLineItemChk, "SalesDeleteLineItemChk")
        Me.SalesDeleteLineItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.SalesDeleteLineItemChk.BackgroundImage = Nothing
        Me.SalesDeleteLineItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesDeleteLineItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesDeleteLineItemChk.Name = "SalesDeleteLineItemChk"
        Me.ToolTip1.SetToolTip(Me.SalesDeleteLineItemChk, resources.GetString("SalesDeleteLineItemChk.ToolTip"))
        Me.SalesDeleteLineItemChk.UseVisualStyleBackColor = False
        '
        'SalesEditLineItemChk
        '
        Me.SalesEditLineItemChk.AccessibleDescription = Nothing
        Me.SalesEditLineItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesEditLineItemChk, "SalesEditLineItemChk")
        Me.SalesEditLineItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.SalesEditLineItemChk.BackgroundImage = Nothing
        Me.SalesEditLineItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesEditLineItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesEditLineItemChk.Name = "SalesEditLineItemChk"
        Me.ToolTip1.SetToolTip(Me.SalesEditLineItemChk, resources.GetString("SalesEditLineItemChk.ToolTip"))
        Me.SalesEditLineItemChk.UseVisualStyleBackColor = False
        '
        'SalesAddLineItemChk
        '
        Me.SalesAddLineItemChk.AccessibleDescription = Nothing
        Me.SalesAddLineItemChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesAddLineItemChk, "SalesAddLineItemChk")
        Me.SalesAddLineItemChk.BackColor = System.Drawing.SystemColors.Control
        Me.SalesAddLineItemChk.BackgroundImage = Nothing
        Me.SalesAddLineItemChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesAddLineItemChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesAddLineItemChk.Name = "SalesAddLineItemChk"
        Me.ToolTip1.SetToolTip(Me.SalesAddLineItemChk, resources.GetString("SalesAddLineItemChk.ToolTip"))
        Me.SalesAddLineItemChk.UseVisualStyleBackColor = False
        '
        'SalesNewChk
        '
        Me.SalesNewChk.AccessibleDescription = Nothing
        Me.SalesNewChk.AccessibleName = Nothing
        resources.ApplyResources(Me.SalesNewChk, "SalesNewChk")
        Me.SalesNewChk.BackColor = System.Drawing.SystemColors.Control
        Me.SalesNewChk.BackgroundImage = Nothing
        Me.SalesNewChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.SalesNewChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesNewChk.Name = "SalesNewChk"
        Me.ToolTip1.SetToolTip(Me.SalesNewChk, resources.GetString("SalesNewChk.ToolTip"))
        Me.SalesNewChk.UseVisualStyleBackColor = False
        '
        'UserPasswordTxt
        '
        Me.UserPasswordTxt.AcceptsReturn = True
        Me.UserPasswordTxt.AccessibleDescription = Nothing
        Me.UserPasswordTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.UserPasswordTxt, "UserPasswordTxt")
        Me.UserPasswordTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.UserPasswordTxt.BackgroundImage = Nothing
        Me.UserPasswordTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UserPasswordTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UserPasswordTxt.Name = "UserPasswordTxt"
        Me.UserPasswordTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.UserPasswordTxt, resources.GetString("UserPasswordTxt.ToolTip"))
        '
        'UserNameCmb
        '
        Me.UserNameCmb.AccessibleDescription = Nothing
        Me.UserNameCmb.AccessibleName = Nothing
        resources.ApplyResources(Me.UserNameCmb, "UserNameCmb")
        Me.UserNameCmb.BackColor = System.Drawing.SystemColors.Window
        Me.UserNameCmb.BackgroundImage = Nothing
        Me.UserNameCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserNameCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UserNameCmb.Name = "UserNameCmb"
        Me.ToolTip1.SetToolTip(Me.UserNameCmb, resources.GetString("UserNameCmb.ToolTip"))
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
        'BuildOrderFrame
        '
        Me.BuildOrderFrame.AccessibleDescription = Nothing
        Me.BuildOrderFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.BuildOrderFrame, "BuildOrderFrame")
        Me.BuildOrderFrame.BackColor = System.Drawing.SystemColors.Control
        Me.BuildOrderFrame.BackgroundImage = Nothing
        Me.BuildOrderFrame.Controls.Add(Me.BuildOrderEmailPurchase)
        Me.BuildOrderFrame.Controls.Add(Me.BuildOrderDeletePurchase)
        Me.BuildOrderFrame.Controls.Add(Me.BuildOrderDelete)
        Me.BuildOrderFrame.Controls.Add(Me.BuildOrderEdit)
        Me.BuildOrderFrame.Controls.Add(Me.BuildOrderNew)
        Me.BuildOrderFrame.Controls.Add(Me.BuildOrderCreatePurchase)
        Me.BuildOrderFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildOrderFrame.Name = "BuildOrderFrame"
        Me.BuildOrderFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BuildOrderFrame, resources.GetString("BuildOrderFrame.ToolTip"))
        '
        'BuildOrderEmailPurchase
        '
        Me.BuildOrderEmailPurchase.AccessibleDescription = Nothing
        Me.BuildOrderEmailPurchase.AccessibleName = Nothing
        resources.ApplyResources(Me.BuildOrderEmailPurchase, "BuildOrderEmailPurchase")
        Me.BuildOrderEmailPurchase.BackColor = System.Drawing.SystemColors.Control
        Me.BuildOrderEmailPurchase.BackgroundImage = Nothing
        Me.BuildOrderEmailPurchase.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuildOrderEmailPurchase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildOrderEmailPurchase.Name = "BuildOrderEmailPurchase"
        Me.ToolTip1.SetToolTip(Me.BuildOrderEmailPurchase, resources.GetString("BuildOrderEmailPurchase.ToolTip"))
        Me.BuildOrderEmailPurchase.UseVisualStyleBackColor = False
        '
        'BuildOrderDeletePurchase
        '
        Me.BuildOrderDeletePurchase.AccessibleDescription = Nothing
        Me.BuildOrderDeletePurchase.AccessibleName = Nothing
        resources.ApplyResources(Me.BuildOrderDeletePurchase, "BuildOrderDeletePurchase")
        Me.BuildOrderDeletePurchase.BackColor = System.Drawing.SystemColors.Control
        Me.BuildOrderDeletePurchase.BackgroundImage = Nothing
        Me.BuildOrderDeletePurchase.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuildOrderDeletePurchase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildOrderDeletePurchase.Name = "BuildOrderDeletePurchase"
        Me.ToolTip1.SetToolTip(Me.BuildOrderDeletePurchase, resources.GetString("BuildOrderDeletePurchase.ToolTip"))
        Me.BuildOrderDeletePurchase.UseVisualStyleBackColor = False
        '
        'BuildOrderDelete
        '
        Me.BuildOrderDelete.AccessibleDescription = Nothing
        Me.BuildOrderDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.BuildOrderDelete, "BuildOrderDelete")
        Me.BuildOrderDelete.BackColor = System.Drawing.SystemColors.Control
        Me.BuildOrderDelete.BackgroundImage = Nothing
        Me.BuildOrderDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuildOrderDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildOrderDelete.Name = "BuildOrderDelete"
        Me.ToolTip1.SetToolTip(Me.BuildOrderDelete, resources.GetString("BuildOrderDelete.ToolTip"))
        Me.BuildOrderDelete.UseVisualStyleBackColor = False
        '
        'BuildOrderEdit
        '
        Me.BuildOrderEdit.AccessibleDescription = Nothing
        Me.BuildOrderEdit.AccessibleName = Nothing
        resources.ApplyResources(Me.BuildOrderEdit, "BuildOrderEdit")
        Me.BuildOrderEdit.BackColor = System.Drawing.SystemColors.Control
        Me.BuildOrderEdit.BackgroundImage = Nothing
        Me.BuildOrderEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuildOrderEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildOrderEdit.Name = "BuildOrderEdit"
        Me.ToolTip1.SetToolTip(Me.BuildOrderEdit, resources.GetString("BuildOrderEdit.ToolTip"))
        Me.BuildOrderEdit.UseVisualStyleBackColor = False
        '
        'BuildOrderNew
        '
        Me.BuildOrderNew.AccessibleDescription = Nothing
        Me.BuildOrderNew.AccessibleName = Nothing
        resources.ApplyResources(Me.BuildOrderNew, "BuildOrderNew")
        Me.BuildOrderNew.BackColor = System.Drawing.SystemColors.Control
        Me.BuildOrderNew.BackgroundImage = Nothing
        Me.BuildOrderNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuildOrderNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildOrderNew.Name = "BuildOrderNew"
        Me.ToolTip1.SetToolTip(Me.BuildOrderNew, resources.GetString("BuildOrderNew.ToolTip"))
        Me.BuildOrderNew.UseVisualStyleBackColor = False
        '
        'BuildOrderCreatePurchase
        '
        Me.BuildOrderCreatePurchase.AccessibleDescription = Nothing
        Me.BuildOrderCreatePurchase.AccessibleName = Nothing
        resources.ApplyResources(Me.BuildOrderCreatePurchase, "BuildOrderCreatePurchase")
        Me.BuildOrderCreatePurchase.BackColor = System.Drawing.SystemColors.Control
        Me.BuildOrderCreatePurchase.BackgroundImage = Nothing
        Me.BuildOrderCreatePurchase.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuildOrderCreatePurchase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuildOrderCreatePurchase.Name = "BuildOrderCreatePurchase"
        Me.ToolTip1.SetToolTip(Me.BuildOrderCreatePurchase, resources.GetString("BuildOrderCreatePurchase.ToolTip"))
        Me.BuildOrderCreatePurchase.UseVisualStyleBackColor = False
        '
        'ECOFrame
        '
        Me.ECOFrame.AccessibleDescription = Nothing
        Me.ECOFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.ECOFrame, "ECOFrame")
        Me.ECOFrame.BackgroundImage = Nothing
        Me.ECOFrame.Controls.Add(Me.Label6)
        Me.ECOFrame.Controls.Add(Me.ECOSignOffPasswordTxt)
        Me.ECOFrame.Controls.Add(Me.ECOProcessChk)
        Me.ECOFrame.Controls.Add(Me.ECODelChk)
        Me.ECOFrame.Controls.Add(Me.ECOEditChk)
        Me.ECOFrame.Controls.Add(Me.ECONewChk)
        Me.ECOFrame.Font = Nothing
        Me.ECOFrame.Name = "ECOFrame"
        Me.ECOFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ECOFrame, resources.GetString("ECOFrame.ToolTip"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'ECOSignOffPasswordTxt
        '
        Me.ECOSignOffPasswordTxt.AccessibleDescription = Nothing
        Me.ECOSignOffPasswordTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.ECOSignOffPasswordTxt, "ECOSignOffPasswordTxt")
        Me.ECOSignOffPasswordTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ECOSignOffPasswordTxt.BackgroundImage = Nothing
        Me.ECOSignOffPasswordTxt.Name = "ECOSignOffPasswordTxt"
        Me.ECOSignOffPasswordTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.ECOSignOffPasswordTxt, resources.GetString("ECOSignOffPasswordTxt.ToolTip"))
        '
        'ECOProcessChk
        '
        Me.ECOProcessChk.AccessibleDescription = Nothing
        Me.ECOProcessChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ECOProcessChk, "ECOProcessChk")
        Me.ECOProcessChk.BackColor = System.Drawing.SystemColors.Control
        Me.ECOProcessChk.BackgroundImage = Nothing
        Me.ECOProcessChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ECOProcessChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ECOProcessChk.Name = "ECOProcessChk"
        Me.ToolTip1.SetToolTip(Me.ECOProcessChk, resources.GetString("ECOProcessChk.ToolTip"))
        Me.ECOProcessChk.UseVisualStyleBackColor = False
        '
        'ECODelChk
        '
        Me.ECODelChk.AccessibleDescription = Nothing
        Me.ECODelChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ECODelChk, "ECODelChk")
        Me.ECODelChk.BackColor = System.Drawing.SystemColors.Control
        Me.ECODelChk.BackgroundImage = Nothing
        Me.ECODelChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ECODelChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ECODelChk.Name = "ECODelChk"
        Me.ToolTip1.SetToolTip(Me.ECODelChk, resources.GetString("ECODelChk.ToolTip"))
        Me.ECODelChk.UseVisualStyleBackColor = False
        '
        'ECOEditChk
        '
        Me.ECOEditChk.AccessibleDescription = Nothing
        Me.ECOEditChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ECOEditChk, "ECOEditChk")
        Me.ECOEditChk.BackColor = System.Drawing.SystemColors.Control
        Me.ECOEditChk.BackgroundImage = Nothing
        Me.ECOEditChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ECOEditChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ECOEditChk.Name = "ECOEditChk"
        Me.ToolTip1.SetToolTip(Me.ECOEditChk, resources.GetString("ECOEditChk.ToolTip"))
        Me.ECOEditChk.UseVisualStyleBackColor = False
        '
        'ECONewChk
        '
        Me.ECONewChk.AccessibleDescription = Nothing
        Me.ECONewChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ECONewChk, "ECONewChk")
        Me.ECONewChk.BackColor = System.Drawing.SystemColors.Control
        Me.ECONewChk.BackgroundImage = Nothing
        Me.ECONewChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ECONewChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ECONewChk.Name = "ECONewChk"
        Me.ToolTip1.SetToolTip(Me.ECONewChk, resources.GetString("ECONewChk.ToolTip"))
        Me.ECONewChk.UseVisualStyleBackColor = False
        '
        'RequisitionFrame
        '
        Me.RequisitionFrame.AccessibleDescription = Nothing
        Me.RequisitionFrame.AccessibleName = Nothing
        resources.ApplyResources(Me.RequisitionFrame, "RequisitionFrame")
        Me.RequisitionFrame.BackColor = System.Drawing.SystemColors.Control
        Me.RequisitionFrame.BackgroundImage = Nothing
        Me.RequisitionFrame.Controls.Add(Me.UploadRemoteDataChk)
        Me.RequisitionFrame.Controls.Add(Me.ManualRequisitionChk)
        Me.RequisitionFrame.Controls.Add(Me.BarcodeRequisitionChk)
        Me.RequisitionFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RequisitionFrame.Name = "RequisitionFrame"
        Me.RequisitionFrame.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RequisitionFrame, resources.GetString("RequisitionFrame.ToolTip"))
        '
        'UploadRemoteDataChk
        '
        Me.UploadRemoteDataChk.AccessibleDescription = Nothing
        Me.UploadRemoteDataChk.AccessibleName = Nothing
        resources.ApplyResources(Me.UploadRemoteDataChk, "UploadRemoteDataChk")
        Me.UploadRemoteDataChk.BackColor = System.Drawing.SystemColors.Control
        Me.UploadRemoteDataChk.BackgroundImage = Nothing
        Me.UploadRemoteDataChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.UploadRemoteDataChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UploadRemoteDataChk.Name = "UploadRemoteDataChk"
        Me.ToolTip1.SetToolTip(Me.UploadRemoteDataChk, resources.GetString("UploadRemoteDataChk.ToolTip"))
        Me.UploadRemoteDataChk.UseVisualStyleBackColor = False
        '
        'ManualRequisitionChk
        '
        Me.ManualRequisitionChk.AccessibleDescription = Nothing
        Me.ManualRequisitionChk.AccessibleName = Nothing
        resources.ApplyResources(Me.ManualRequisitionChk, "ManualRequisitionChk")
        Me.ManualRequisitionChk.BackColor = System.Drawing.SystemColors.Control
        Me.ManualRequisitionChk.BackgroundImage = Nothing
        Me.ManualRequisitionChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManualRequisitionChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ManualRequisitionChk.Name = "ManualRequisitionChk"
        Me.ToolTip1.SetToolTip(Me.ManualRequisitionChk, resources.GetString("ManualRequisitionChk.ToolTip"))
        Me.ManualRequisitionChk.UseVisualStyleBackColor = False
        '
        'BarcodeRequisitionChk
        '
        Me.BarcodeRequisitionChk.AccessibleDescription = Nothing
        Me.BarcodeRequisitionChk.AccessibleName = Nothing
        resources.ApplyResources(Me.BarcodeRequisitionChk, "BarcodeRequisitionChk")
        Me.BarcodeRequisitionChk.BackColor = System.Drawing.SystemColors.Control
        Me.BarcodeRequisitionChk.BackgroundImage = Nothing
        Me.BarcodeRequisitionChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BarcodeRequisitionChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BarcodeRequisitionChk.Name = "BarcodeRequisitionChk"
        Me.ToolTip1.SetToolTip(Me.BarcodeRequisitionChk, resources.GetString("BarcodeRequisitionChk.ToolTip"))
        Me.BarcodeRequisitionChk.UseVisualStyleBackColor = False
        '
        'ChangePasswordFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.RequisitionFrame)
        Me.Controls.Add(Me.ECOFrame)
        Me.Controls.Add(Me.BuildOrderFrame)
        Me.Controls.Add(Me.WorkOrderFrame)
        Me.Controls.Add(Me.PlanFrame)
        Me.Controls.Add(Me.AssemblyFrame)
        Me.Controls.Add(Me.ClearAllCmd)
        Me.Controls.Add(Me.SelectAllCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.EditCmd)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.UtilityFrame)
        Me.Controls.Add(Me.InventoryFrame)
        Me.Controls.Add(Me.EmployeeFrame)
        Me.Controls.Add(Me.VendorFrame)
        Me.Controls.Add(Me.CustomerFrame)
        Me.Controls.Add(Me.PurchaseFrame)
        Me.Controls.Add(Me.SalesFrame)
        Me.Controls.Add(Me.UserPasswordTxt)
        Me.Controls.Add(Me.UserNameCmb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "ChangePasswordFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.WorkOrderFrame.ResumeLayout(False)
        Me.PlanFrame.ResumeLayout(False)
        Me.AssemblyFrame.ResumeLayout(False)
        Me.UtilityFrame.ResumeLayout(False)
        Me.InventoryFrame.ResumeLayout(False)
        Me.EmployeeFrame.ResumeLayout(False)
        Me.VendorFrame.ResumeLayout(False)
        Me.CustomerFrame.ResumeLayout(False)
        Me.PurchaseFrame.ResumeLayout(False)
        Me.SalesFrame.ResumeLayout(False)
        Me.BuildOrderFrame.ResumeLayout(False)
        Me.ECOFrame.ResumeLayout(False)
        Me.ECOFrame.PerformLayout()
        Me.RequisitionFrame.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ChangePasswordFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As ChangePasswordFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ChangePasswordFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ChangePasswordFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
End Class
