Partial Class BarcoderConfigFrm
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
	Public WithEvents PlaceOnOrderPromptTxt As System.Windows.Forms.TextBox
	Public WithEvents PlaceOnOrderPromptVoiceNumTxt As System.Windows.Forms.TextBox
	Public WithEvents UpdateInventoryPromptVoiceNumTxt As System.Windows.Forms.TextBox
	Public WithEvents UpdateInventoryPromptTxt As System.Windows.Forms.TextBox
	Public WithEvents SetCmd As System.Windows.Forms.Button
	Public WithEvents CheckIfOnOrderPromptTxt As System.Windows.Forms.TextBox
	Public WithEvents CheckIfOnOrderPromptVoiceNumTxt As System.Windows.Forms.TextBox
    Public WithEvents VoiceLst As System.Windows.Forms.ListBox
    Public WithEvents DelCmd As System.Windows.Forms.Button
	Public WithEvents AddCmd As System.Windows.Forms.Button
	Public WithEvents EditCmd As System.Windows.Forms.Button
	Public WithEvents RequisitionPromptVoiceNumTxt As System.Windows.Forms.TextBox
	Public WithEvents QtyPromptVoiceNumTxt As System.Windows.Forms.TextBox
	Public WithEvents StockNumPromptVoiceNumTxt As System.Windows.Forms.TextBox
	Public WithEvents AccountNumPromptVoiceNumTxt As System.Windows.Forms.TextBox
	Public WithEvents NamePromptVoiceNumTxt As System.Windows.Forms.TextBox
	Public WithEvents NamePromptTxt As System.Windows.Forms.TextBox
	Public WithEvents AccountNumPromptTxt As System.Windows.Forms.TextBox
	Public WithEvents StockNumPromptTxt As System.Windows.Forms.TextBox
	Public WithEvents RequisitionPromptTxt As System.Windows.Forms.TextBox
	Public WithEvents QtyPromptTxt As System.Windows.Forms.TextBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarcoderConfigFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PlaceOnOrderPromptTxt = New System.Windows.Forms.TextBox
        Me.PlaceOnOrderPromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.UpdateInventoryPromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.UpdateInventoryPromptTxt = New System.Windows.Forms.TextBox
        Me.SetCmd = New System.Windows.Forms.Button
        Me.CheckIfOnOrderPromptTxt = New System.Windows.Forms.TextBox
        Me.CheckIfOnOrderPromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.VoiceLst = New System.Windows.Forms.ListBox
        Me.DelCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.RequisitionPromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.QtyPromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.StockNumPromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.AccountNumPromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.NamePromptVoiceNumTxt = New System.Windows.Forms.TextBox
        Me.NamePromptTxt = New System.Windows.Forms.TextBox
        Me.AccountNumPromptTxt = New System.Windows.Forms.TextBox
        Me.StockNumPromptTxt = New System.Windows.Forms.TextBox
        Me.RequisitionPromptTxt = New System.Windows.Forms.TextBox
        Me.QtyPromptTxt = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PlaceOnOrderPromptTxt
        '
        Me.PlaceOnOrderPromptTxt.AcceptsReturn = True
        Me.PlaceOnOrderPromptTxt.AccessibleDescription = Nothing
        Me.PlaceOnOrderPromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PlaceOnOrderPromptTxt, "PlaceOnOrderPromptTxt")
        Me.PlaceOnOrderPromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PlaceOnOrderPromptTxt.BackgroundImage = Nothing
        Me.PlaceOnOrderPromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PlaceOnOrderPromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PlaceOnOrderPromptTxt.Name = "PlaceOnOrderPromptTxt"
        Me.PlaceOnOrderPromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PlaceOnOrderPromptTxt, resources.GetString("PlaceOnOrderPromptTxt.ToolTip"))
        '
        'PlaceOnOrderPromptVoiceNumTxt
        '
        Me.PlaceOnOrderPromptVoiceNumTxt.AcceptsReturn = True
        Me.PlaceOnOrderPromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.PlaceOnOrderPromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.PlaceOnOrderPromptVoiceNumTxt, "PlaceOnOrderPromptVoiceNumTxt")
        Me.PlaceOnOrderPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PlaceOnOrderPromptVoiceNumTxt.BackgroundImage = Nothing
        Me.PlaceOnOrderPromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PlaceOnOrderPromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PlaceOnOrderPromptVoiceNumTxt.Name = "PlaceOnOrderPromptVoiceNumTxt"
        Me.PlaceOnOrderPromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.PlaceOnOrderPromptVoiceNumTxt, resources.GetString("PlaceOnOrderPromptVoiceNumTxt.ToolTip"))
        '
        'UpdateInventoryPromptVoiceNumTxt
        '
        Me.UpdateInventoryPromptVoiceNumTxt.AcceptsReturn = True
        Me.UpdateInventoryPromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.UpdateInventoryPromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.UpdateInventoryPromptVoiceNumTxt, "UpdateInventoryPromptVoiceNumTxt")
        Me.UpdateInventoryPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.UpdateInventoryPromptVoiceNumTxt.BackgroundImage = Nothing
        Me.UpdateInventoryPromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UpdateInventoryPromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UpdateInventoryPromptVoiceNumTxt.Name = "UpdateInventoryPromptVoiceNumTxt"
        Me.UpdateInventoryPromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.UpdateInventoryPromptVoiceNumTxt, resources.GetString("UpdateInventoryPromptVoiceNumTxt.ToolTip"))
        '
        'UpdateInventoryPromptTxt
        '
        Me.UpdateInventoryPromptTxt.AcceptsReturn = True
        Me.UpdateInventoryPromptTxt.AccessibleDescription = Nothing
        Me.UpdateInventoryPromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.UpdateInventoryPromptTxt, "UpdateInventoryPromptTxt")
        Me.UpdateInventoryPromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.UpdateInventoryPromptTxt.BackgroundImage = Nothing
        Me.UpdateInventoryPromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UpdateInventoryPromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UpdateInventoryPromptTxt.Name = "UpdateInventoryPromptTxt"
        Me.UpdateInventoryPromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.UpdateInventoryPromptTxt, resources.GetString("UpdateInventoryPromptTxt.ToolTip"))
        '
        'SetCmd
        '
        Me.SetCmd.AccessibleDescription = Nothing
        Me.SetCmd.AccessibleName = Nothing
        resources.ApplyResources(Me.SetCmd, "SetCmd")
        Me.SetCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SetCmd.BackgroundImage = Nothing
        Me.SetCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetCmd.Name = "SetCmd"
        Me.ToolTip1.SetToolTip(Me.SetCmd, resources.GetString("SetCmd.ToolTip"))
        Me.SetCmd.UseVisualStyleBackColor = False
        '
        'CheckIfOnOrderPromptTxt
        '
        Me.CheckIfOnOrderPromptTxt.AcceptsReturn = True
        Me.CheckIfOnOrderPromptTxt.AccessibleDescription = Nothing
        Me.CheckIfOnOrderPromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckIfOnOrderPromptTxt, "CheckIfOnOrderPromptTxt")
        Me.CheckIfOnOrderPromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CheckIfOnOrderPromptTxt.BackgroundImage = Nothing
        Me.CheckIfOnOrderPromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CheckIfOnOrderPromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CheckIfOnOrderPromptTxt.Name = "CheckIfOnOrderPromptTxt"
        Me.CheckIfOnOrderPromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CheckIfOnOrderPromptTxt, resources.GetString("CheckIfOnOrderPromptTxt.ToolTip"))
        '
        'CheckIfOnOrderPromptVoiceNumTxt
        '
        Me.CheckIfOnOrderPromptVoiceNumTxt.AcceptsReturn = True
        Me.CheckIfOnOrderPromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.CheckIfOnOrderPromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckIfOnOrderPromptVoiceNumTxt, "CheckIfOnOrderPromptVoiceNumTxt")
        Me.CheckIfOnOrderPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CheckIfOnOrderPromptVoiceNumTxt.BackgroundImage = Nothing
        Me.CheckIfOnOrderPromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CheckIfOnOrderPromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CheckIfOnOrderPromptVoiceNumTxt.Name = "CheckIfOnOrderPromptVoiceNumTxt"
        Me.CheckIfOnOrderPromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.CheckIfOnOrderPromptVoiceNumTxt, resources.GetString("CheckIfOnOrderPromptVoiceNumTxt.ToolTip"))
        '
        'VoiceLst
        '
        Me.VoiceLst.AccessibleDescription = Nothing
        Me.VoiceLst.AccessibleName = Nothing
        resources.ApplyResources(Me.VoiceLst, "VoiceLst")
        Me.VoiceLst.BackColor = System.Drawing.SystemColors.Window
        Me.VoiceLst.BackgroundImage = Nothing
        Me.VoiceLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.VoiceLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VoiceLst.Name = "VoiceLst"
        Me.ToolTip1.SetToolTip(Me.VoiceLst, resources.GetString("VoiceLst.ToolTip"))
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
        'RequisitionPromptVoiceNumTxt
        '
        Me.RequisitionPromptVoiceNumTxt.AcceptsReturn = True
        Me.RequisitionPromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.RequisitionPromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.RequisitionPromptVoiceNumTxt, "RequisitionPromptVoiceNumTxt")
        Me.RequisitionPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.RequisitionPromptVoiceNumTxt.BackgroundImage = Nothing
        Me.RequisitionPromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RequisitionPromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RequisitionPromptVoiceNumTxt.Name = "RequisitionPromptVoiceNumTxt"
        Me.RequisitionPromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.RequisitionPromptVoiceNumTxt, resources.GetString("RequisitionPromptVoiceNumTxt.ToolTip"))
        '
        'QtyPromptVoiceNumTxt
        '
        Me.QtyPromptVoiceNumTxt.AcceptsReturn = True
        Me.QtyPromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.QtyPromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyPromptVoiceNumTxt, "QtyPromptVoiceNumTxt")
        Me.QtyPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.QtyPromptVoiceNumTxt.BackgroundImage = Nothing
        Me.QtyPromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QtyPromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyPromptVoiceNumTxt.Name = "QtyPromptVoiceNumTxt"
        Me.QtyPromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.QtyPromptVoiceNumTxt, resources.GetString("QtyPromptVoiceNumTxt.ToolTip"))
        '
        'StockNumPromptVoiceNumTxt
        '
        Me.StockNumPromptVoiceNumTxt.AcceptsReturn = True
        Me.StockNumPromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.StockNumPromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.StockNumPromptVoiceNumTxt, "StockNumPromptVoiceNumTxt")
        Me.StockNumPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumPromptVoiceNumTxt.BackgroundImage = Nothing
        Me.StockNumPromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StockNumPromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockNumPromptVoiceNumTxt.Name = "StockNumPromptVoiceNumTxt"
        Me.StockNumPromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.StockNumPromptVoiceNumTxt, resources.GetString("StockNumPromptVoiceNumTxt.ToolTip"))
        '
        'AccountNumPromptVoiceNumTxt
        '
        Me.AccountNumPromptVoiceNumTxt.AcceptsReturn = True
        Me.AccountNumPromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.AccountNumPromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNumPromptVoiceNumTxt, "AccountNumPromptVoiceNumTxt")
        Me.AccountNumPromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.AccountNumPromptVoiceNumTxt.BackgroundImage = Nothing
        Me.AccountNumPromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AccountNumPromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNumPromptVoiceNumTxt.Name = "AccountNumPromptVoiceNumTxt"
        Me.AccountNumPromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.AccountNumPromptVoiceNumTxt, resources.GetString("AccountNumPromptVoiceNumTxt.ToolTip"))
        '
        'NamePromptVoiceNumTxt
        '
        Me.NamePromptVoiceNumTxt.AcceptsReturn = True
        Me.NamePromptVoiceNumTxt.AccessibleDescription = Nothing
        Me.NamePromptVoiceNumTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.NamePromptVoiceNumTxt, "NamePromptVoiceNumTxt")
        Me.NamePromptVoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        Me.NamePromptVoiceNumTxt.BackgroundImage = Nothing
        Me.NamePromptVoiceNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NamePromptVoiceNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NamePromptVoiceNumTxt.Name = "NamePromptVoiceNumTxt"
        Me.NamePromptVoiceNumTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.NamePromptVoiceNumTxt, resources.GetString("NamePromptVoiceNumTxt.ToolTip"))
        '
        'NamePromptTxt
        '
        Me.NamePromptTxt.AcceptsReturn = True
        Me.NamePromptTxt.AccessibleDescription = Nothing
        Me.NamePromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.NamePromptTxt, "NamePromptTxt")
        Me.NamePromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.NamePromptTxt.BackgroundImage = Nothing
        Me.NamePromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NamePromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NamePromptTxt.Name = "NamePromptTxt"
        Me.NamePromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.NamePromptTxt, resources.GetString("NamePromptTxt.ToolTip"))
        '
        'AccountNumPromptTxt
        '
        Me.AccountNumPromptTxt.AcceptsReturn = True
        Me.AccountNumPromptTxt.AccessibleDescription = Nothing
        Me.AccountNumPromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.AccountNumPromptTxt, "AccountNumPromptTxt")
        Me.AccountNumPromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.AccountNumPromptTxt.BackgroundImage = Nothing
        Me.AccountNumPromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AccountNumPromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNumPromptTxt.Name = "AccountNumPromptTxt"
        Me.AccountNumPromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.AccountNumPromptTxt, resources.GetString("AccountNumPromptTxt.ToolTip"))
        '
        'StockNumPromptTxt
        '
        Me.StockNumPromptTxt.AcceptsReturn = True
        Me.StockNumPromptTxt.AccessibleDescription = Nothing
        Me.StockNumPromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.StockNumPromptTxt, "StockNumPromptTxt")
        Me.StockNumPromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.StockNumPromptTxt.BackgroundImage = Nothing
        Me.StockNumPromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StockNumPromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockNumPromptTxt.Name = "StockNumPromptTxt"
        Me.StockNumPromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.StockNumPromptTxt, resources.GetString("StockNumPromptTxt.ToolTip"))
        '
        'RequisitionPromptTxt
        '
        Me.RequisitionPromptTxt.AcceptsReturn = True
        Me.RequisitionPromptTxt.AccessibleDescription = Nothing
        Me.RequisitionPromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.RequisitionPromptTxt, "RequisitionPromptTxt")
        Me.RequisitionPromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.RequisitionPromptTxt.BackgroundImage = Nothing
        Me.RequisitionPromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RequisitionPromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RequisitionPromptTxt.Name = "RequisitionPromptTxt"
        Me.RequisitionPromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.RequisitionPromptTxt, resources.GetString("RequisitionPromptTxt.ToolTip"))
        '
        'QtyPromptTxt
        '
        Me.QtyPromptTxt.AcceptsReturn = True
        Me.QtyPromptTxt.AccessibleDescription = Nothing
        Me.QtyPromptTxt.AccessibleName = Nothing
        resources.ApplyResources(Me.QtyPromptTxt, "QtyPromptTxt")
        Me.QtyPromptTxt.BackColor = System.Drawing.SystemColors.Window
        Me.QtyPromptTxt.BackgroundImage = Nothing
        Me.QtyPromptTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.QtyPromptTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.QtyPromptTxt.Name = "QtyPromptTxt"
        Me.QtyPromptTxt.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.QtyPromptTxt, resources.GetString("QtyPromptTxt.ToolTip"))
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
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
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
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
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'BarcoderConfigFrm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PlaceOnOrderPromptTxt)
        Me.Controls.Add(Me.PlaceOnOrderPromptVoiceNumTxt)
        Me.Controls.Add(Me.UpdateInventoryPromptVoiceNumTxt)
        Me.Controls.Add(Me.UpdateInventoryPromptTxt)
        Me.Controls.Add(Me.SetCmd)
        Me.Controls.Add(Me.CheckIfOnOrderPromptTxt)
        Me.Controls.Add(Me.CheckIfOnOrderPromptVoiceNumTxt)
        Me.Controls.Add(Me.VoiceLst)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.AddCmd)
        Me.Controls.Add(Me.EditCmd)
        Me.Controls.Add(Me.RequisitionPromptVoiceNumTxt)
        Me.Controls.Add(Me.QtyPromptVoiceNumTxt)
        Me.Controls.Add(Me.StockNumPromptVoiceNumTxt)
        Me.Controls.Add(Me.AccountNumPromptVoiceNumTxt)
        Me.Controls.Add(Me.NamePromptVoiceNumTxt)
        Me.Controls.Add(Me.NamePromptTxt)
        Me.Controls.Add(Me.AccountNumPromptTxt)
        Me.Controls.Add(Me.StockNumPromptTxt)
        Me.Controls.Add(Me.RequisitionPromptTxt)
        Me.Controls.Add(Me.QtyPromptTxt)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.Name = "BarcoderConfigFrm"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
