<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartsToReorderFrm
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
        Me.SortCmb = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.IncludeAssembliesChk = New System.Windows.Forms.CheckBox
        Me.RefreshCmd = New System.Windows.Forms.Button
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.SupplierCmb = New System.Windows.Forms.ComboBox
        Me.CreatePOCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sort By"
        '
        'SortCmb
        '
        Me.SortCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SortCmb.Location = New System.Drawing.Point(75, 12)
        Me.SortCmb.Name = "SortCmb"
        Me.SortCmb.Size = New System.Drawing.Size(150, 21)
        Me.SortCmb.TabIndex = 1
        Me.SortCmb.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(240, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Warehouse"
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Location = New System.Drawing.Point(310, 12)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.Size = New System.Drawing.Size(150, 21)
        Me.WarehouseCmb.TabIndex = 3
        Me.WarehouseCmb.Text = ""
        '
        'IncludeAssembliesChk
        '
        Me.IncludeAssembliesChk.Location = New System.Drawing.Point(475, 12)
        Me.IncludeAssembliesChk.Name = "IncludeAssembliesChk"
        Me.IncludeAssembliesChk.Size = New System.Drawing.Size(150, 21)
        Me.IncludeAssembliesChk.TabIndex = 4
        Me.IncludeAssembliesChk.Text = "Include Assemblies"
        '
        'RefreshCmd
        '
        Me.RefreshCmd.Location = New System.Drawing.Point(640, 10)
        Me.RefreshCmd.Name = "RefreshCmd"
        Me.RefreshCmd.Size = New System.Drawing.Size(108, 26)
        Me.RefreshCmd.TabIndex = 5
        Me.RefreshCmd.Text = "Refresh"
        Me.RefreshCmd.UseVisualStyleBackColor = True
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(12, 45)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(736, 375)
        Me.DBGrid1.TabIndex = 6
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 430)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 7
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 438)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Supplier"
        '
        'SupplierCmb
        '
        Me.SupplierCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SupplierCmb.Location = New System.Drawing.Point(75, 435)
        Me.SupplierCmb.Name = "SupplierCmb"
        Me.SupplierCmb.Size = New System.Drawing.Size(250, 21)
        Me.SupplierCmb.TabIndex = 9
        '
        'CreatePOCmd
        '
        Me.CreatePOCmd.Location = New System.Drawing.Point(340, 430)
        Me.CreatePOCmd.Name = "CreatePOCmd"
        Me.CreatePOCmd.Size = New System.Drawing.Size(160, 30)
        Me.CreatePOCmd.TabIndex = 10
        Me.CreatePOCmd.Text = "Create Purchase Order"
        Me.CreatePOCmd.UseVisualStyleBackColor = True
        '
        'PartsToReorderFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.CreatePOCmd)
        Me.Controls.Add(Me.SupplierCmb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.RefreshCmd)
        Me.Controls.Add(Me.IncludeAssembliesChk)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SortCmb)
        Me.Controls.Add(Me.Label1)
        Me.MinimizeBox = False
        Me.Name = "PartsToReorderFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parts To Reorder"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SortCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Friend WithEvents IncludeAssembliesChk As System.Windows.Forms.CheckBox
    Friend WithEvents RefreshCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SupplierCmb As System.Windows.Forms.ComboBox
    Friend WithEvents CreatePOCmd As System.Windows.Forms.Button
End Class
