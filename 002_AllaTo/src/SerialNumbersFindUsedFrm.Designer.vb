<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialNumbersFindUsedFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SerialNumberTxt As System.Windows.Forms.TextBox
    Friend WithEvents ViewDataCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents IncludeClosedWorkOrdersChk As System.Windows.Forms.CheckBox
    Public WithEvents CancelCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents WorkOrderLst As System.Windows.Forms.ListBox
    Public WithEvents WorkOrderLst1 As System.Windows.Forms.ListBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SerialNumberTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ViewDataCmd = New System.Windows.Forms.Button
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.IncludeClosedWorkOrdersChk = New System.Windows.Forms.CheckBox
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.WorkOrderLst = New System.Windows.Forms.ListBox
        Me.WorkOrderLst1 = New System.Windows.Forms.ListBox
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SerialNumberTxt
        '
        Me.SerialNumberTxt.Location = New System.Drawing.Point(170, 265)
        Me.SerialNumberTxt.Name = "SerialNumberTxt"
        Me.SerialNumberTxt.Size = New System.Drawing.Size(355, 20)
        Me.SerialNumberTxt.TabIndex = 0
        Me.SerialNumberTxt.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(300, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter Serial Number"
        '
        'ViewDataCmd
        '
        Me.ViewDataCmd.Location = New System.Drawing.Point(685, 245)
        Me.ViewDataCmd.Name = "ViewDataCmd"
        Me.ViewDataCmd.Size = New System.Drawing.Size(105, 40)
        Me.ViewDataCmd.TabIndex = 2
        Me.ViewDataCmd.Text = "View Data"
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(5, 5)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Size = New System.Drawing.Size(790, 200)
        Me.DBGrid1.TabIndex = 55
        Me.DBGrid1.Visible = False
        '
        'IncludeClosedWorkOrdersChk
        '
        Me.IncludeClosedWorkOrdersChk.BackColor = System.Drawing.SystemColors.Control
        Me.IncludeClosedWorkOrdersChk.Checked = True
        Me.IncludeClosedWorkOrdersChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncludeClosedWorkOrdersChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludeClosedWorkOrdersChk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncludeClosedWorkOrdersChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IncludeClosedWorkOrdersChk.Location = New System.Drawing.Point(15, 225)
        Me.IncludeClosedWorkOrdersChk.Name = "IncludeClosedWorkOrdersChk"
        Me.IncludeClosedWorkOrdersChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IncludeClosedWorkOrdersChk.Size = New System.Drawing.Size(165, 17)
        Me.IncludeClosedWorkOrdersChk.TabIndex = 56
        Me.IncludeClosedWorkOrdersChk.Text = "Include Closed Work Orders"
        Me.IncludeClosedWorkOrdersChk.Visible = False
        '
        'CancelCmd
        '
        Me.CancelCmd.BackColor = System.Drawing.Color.LightCoral
        Me.CancelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelCmd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelCmd.Location = New System.Drawing.Point(700, 215)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelCmd.Size = New System.Drawing.Size(68, 20)
        Me.CancelCmd.TabIndex = 108
        Me.CancelCmd.Text = "Cancel"
        Me.CancelCmd.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 300)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(780, 10)
        Me.ProgressBar1.TabIndex = 109
        Me.ProgressBar1.Visible = False
        '
        'WorkOrderLst
        '
        Me.WorkOrderLst.BackColor = System.Drawing.SystemColors.Window
        Me.WorkOrderLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkOrderLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WorkOrderLst.ItemHeight = 14
        Me.WorkOrderLst.Location = New System.Drawing.Point(620, 230)
        Me.WorkOrderLst.Name = "WorkOrderLst"
        Me.WorkOrderLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WorkOrderLst.Size = New System.Drawing.Size(25, 46)
        Me.WorkOrderLst.TabIndex = 110
        Me.WorkOrderLst.Visible = False
        '
        'WorkOrderLst1
        '
        Me.WorkOrderLst1.BackColor = System.Drawing.SystemColors.Window
        Me.WorkOrderLst1.Cursor = System.Windows.Forms.Cursors.Default
        Me.WorkOrderLst1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkOrderLst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WorkOrderLst1.ItemHeight = 14
        Me.WorkOrderLst1.Location = New System.Drawing.Point(620, 230)
        Me.WorkOrderLst1.Name = "WorkOrderLst1"
        Me.WorkOrderLst1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WorkOrderLst1.Size = New System.Drawing.Size(25, 46)
        Me.WorkOrderLst1.TabIndex = 111
        Me.WorkOrderLst1.Visible = False
        '
        'SerialNumbersFindUsedFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(799, 315)
        Me.Controls.Add(Me.WorkOrderLst1)
        Me.Controls.Add(Me.WorkOrderLst)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.IncludeClosedWorkOrdersChk)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.ViewDataCmd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SerialNumberTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SerialNumbersFindUsedFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find Where a Serial Number Was Used Menu"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
