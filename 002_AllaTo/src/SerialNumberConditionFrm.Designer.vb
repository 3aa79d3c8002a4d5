<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialNumberConditionFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DelCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.ConditionTxt = New System.Windows.Forms.TextBox
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(175, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(60, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Condition"
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(15, 25)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(400, 180)
        Me.DBGrid1.TabIndex = 14
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.DelCmd)
        Me.Frame1.Controls.Add(Me.AddCmd)
        Me.Frame1.Controls.Add(Me.EditCmd)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(10, 220)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(113, 137)
        Me.Frame1.TabIndex = 15
        Me.Frame1.TabStop = False
        '
        'DelCmd
        '
        Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.DelCmd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DelCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DelCmd.Location = New System.Drawing.Point(24, 96)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DelCmd.Size = New System.Drawing.Size(65, 29)
        Me.DelCmd.TabIndex = 6
        Me.DelCmd.Text = "Delete"
        Me.DelCmd.UseVisualStyleBackColor = False
        '
        'AddCmd
        '
        Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddCmd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AddCmd.Location = New System.Drawing.Point(24, 16)
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddCmd.Size = New System.Drawing.Size(65, 29)
        Me.AddCmd.TabIndex = 1
        Me.AddCmd.Text = "Add"
        Me.AddCmd.UseVisualStyleBackColor = False
        '
        'EditCmd
        '
        Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditCmd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditCmd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EditCmd.Location = New System.Drawing.Point(24, 56)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditCmd.Size = New System.Drawing.Size(65, 29)
        Me.EditCmd.TabIndex = 5
        Me.EditCmd.Text = "Edit"
        Me.EditCmd.UseVisualStyleBackColor = False
        '
        'ConditionTxt
        '
        Me.ConditionTxt.AcceptsReturn = True
        Me.ConditionTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ConditionTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ConditionTxt.Font = New System.Drawing.Font("Arial", 13.5!)
        Me.ConditionTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConditionTxt.Location = New System.Drawing.Point(15, 30)
        Me.ConditionTxt.MaxLength = 30
        Me.ConditionTxt.Name = "ConditionTxt"
        Me.ConditionTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConditionTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ConditionTxt.Size = New System.Drawing.Size(395, 28)
        Me.ConditionTxt.TabIndex = 16
        Me.ConditionTxt.Visible = False
        '
        'SerialNumberConditionFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 372)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ConditionTxt)
        Me.Name = "SerialNumberConditionFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serial Number Conditions"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents ConditionTxt As System.Windows.Forms.TextBox
End Class
