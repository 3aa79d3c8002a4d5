<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkOrderTemplateFrm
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
        Me.TemplateLst = New System.Windows.Forms.ListBox
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.RenameCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.NewCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.ItemEditFrame = New System.Windows.Forms.GroupBox
        Me.SearchTxt = New System.Windows.Forms.TextBox
        Me.SearchCmd = New System.Windows.Forms.Button
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.DescriptionOpt = New System.Windows.Forms.RadioButton
        Me.ManfPartNumOpt = New System.Windows.Forms.RadioButton
        Me.AssyNumOpt = New System.Windows.Forms.RadioButton
        Me.SearchGrid = New System.Windows.Forms.DataGrid
        Me.QtyLbl = New System.Windows.Forms.Label
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.AddItemCmd = New System.Windows.Forms.Button
        Me.EditItemCmd = New System.Windows.Forms.Button
        Me.RemoveItemCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemEditFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Templates"
        '
        'TemplateLst
        '
        Me.TemplateLst.Location = New System.Drawing.Point(12, 30)
        Me.TemplateLst.Name = "TemplateLst"
        Me.TemplateLst.Size = New System.Drawing.Size(180, 290)
        Me.TemplateLst.TabIndex = 1
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(200, 30)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(548, 226)
        Me.DBGrid1.TabIndex = 2
        '
        'RenameCmd
        '
        Me.RenameCmd.Location = New System.Drawing.Point(12, 394)
        Me.RenameCmd.Name = "RenameCmd"
        Me.RenameCmd.Size = New System.Drawing.Size(85, 30)
        Me.RenameCmd.TabIndex = 3
        Me.RenameCmd.Text = "Rename"
        Me.RenameCmd.UseVisualStyleBackColor = True
        '
        'DelCmd
        '
        Me.DelCmd.Location = New System.Drawing.Point(107, 394)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.Size = New System.Drawing.Size(85, 30)
        Me.DelCmd.TabIndex = 4
        Me.DelCmd.Text = "Delete"
        Me.DelCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 562)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 5
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'NewCmd
        '
        Me.NewCmd.Location = New System.Drawing.Point(12, 326)
        Me.NewCmd.Name = "NewCmd"
        Me.NewCmd.Size = New System.Drawing.Size(180, 30)
        Me.NewCmd.TabIndex = 6
        Me.NewCmd.Text = "Create New Template"
        Me.NewCmd.UseVisualStyleBackColor = True
        '
        'EditCmd
        '
        Me.EditCmd.Location = New System.Drawing.Point(12, 360)
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.Size = New System.Drawing.Size(180, 30)
        Me.EditCmd.TabIndex = 7
        Me.EditCmd.Text = "Edit Template"
        Me.EditCmd.UseVisualStyleBackColor = True
        '
        'ItemEditFrame
        '
        Me.ItemEditFrame.Controls.Add(Me.SearchTxt)
        Me.ItemEditFrame.Controls.Add(Me.SearchCmd)
        Me.ItemEditFrame.Controls.Add(Me.StockNumOpt)
        Me.ItemEditFrame.Controls.Add(Me.DescriptionOpt)
        Me.ItemEditFrame.Controls.Add(Me.ManfPartNumOpt)
        Me.ItemEditFrame.Controls.Add(Me.AssyNumOpt)
        Me.ItemEditFrame.Controls.Add(Me.SearchGrid)
        Me.ItemEditFrame.Controls.Add(Me.QtyLbl)
        Me.ItemEditFrame.Controls.Add(Me.QtyTxt)
        Me.ItemEditFrame.Controls.Add(Me.AddItemCmd)
        Me.ItemEditFrame.Controls.Add(Me.EditItemCmd)
        Me.ItemEditFrame.Controls.Add(Me.RemoveItemCmd)
        Me.ItemEditFrame.Location = New System.Drawing.Point(200, 262)
        Me.ItemEditFrame.Name = "ItemEditFrame"
        Me.ItemEditFrame.Size = New System.Drawing.Size(548, 290)
        Me.ItemEditFrame.TabIndex = 8
        Me.ItemEditFrame.TabStop = False
        Me.ItemEditFrame.Text = "Search Parts and Assemblies"
        Me.ItemEditFrame.Visible = False
        '
        'SearchTxt
        '
        Me.SearchTxt.Location = New System.Drawing.Point(10, 22)
        Me.SearchTxt.Name = "SearchTxt"
        Me.SearchTxt.Size = New System.Drawing.Size(300, 20)
        Me.SearchTxt.TabIndex = 0
        '
        'SearchCmd
        '
        Me.SearchCmd.Location = New System.Drawing.Point(320, 19)
        Me.SearchCmd.Name = "SearchCmd"
        Me.SearchCmd.Size = New System.Drawing.Size(100, 26)
        Me.SearchCmd.TabIndex = 1
        Me.SearchCmd.Text = "Search"
        Me.SearchCmd.UseVisualStyleBackColor = True
        '
        'StockNumOpt
        '
        Me.StockNumOpt.Checked = True
        Me.StockNumOpt.Location = New System.Drawing.Point(10, 48)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Size = New System.Drawing.Size(80, 21)
        Me.StockNumOpt.TabIndex = 2
        Me.StockNumOpt.Text = "Stock #"
        '
        'DescriptionOpt
        '
        Me.DescriptionOpt.Location = New System.Drawing.Point(95, 48)
        Me.DescriptionOpt.Name = "DescriptionOpt"
        Me.DescriptionOpt.Size = New System.Drawing.Size(95, 21)
        Me.DescriptionOpt.TabIndex = 3
        Me.DescriptionOpt.Text = "Description"
        '
        'ManfPartNumOpt
        '
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(195, 48)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(100, 21)
        Me.ManfPartNumOpt.TabIndex = 4
        Me.ManfPartNumOpt.Text = "Manf Part #"
        '
        'AssyNumOpt
        '
        Me.AssyNumOpt.Location = New System.Drawing.Point(300, 48)
        Me.AssyNumOpt.Name = "AssyNumOpt"
        Me.AssyNumOpt.Size = New System.Drawing.Size(100, 21)
        Me.AssyNumOpt.TabIndex = 5
        Me.AssyNumOpt.Text = "Assembly #"
        '
        'SearchGrid
        '
        Me.SearchGrid.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.SearchGrid.DataMember = ""
        Me.SearchGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchGrid.ReadOnly = True
        Me.SearchGrid.Location = New System.Drawing.Point(10, 74)
        Me.SearchGrid.Name = "SearchGrid"
        Me.SearchGrid.Size = New System.Drawing.Size(528, 164)
        Me.SearchGrid.TabIndex = 6
        '
        'QtyLbl
        '
        Me.QtyLbl.Location = New System.Drawing.Point(10, 254)
        Me.QtyLbl.Name = "QtyLbl"
        Me.QtyLbl.Size = New System.Drawing.Size(40, 16)
        Me.QtyLbl.TabIndex = 7
        Me.QtyLbl.Text = "Qty"
        '
        'QtyTxt
        '
        Me.QtyTxt.Location = New System.Drawing.Point(50, 251)
        Me.QtyTxt.Name = "QtyTxt"
        Me.QtyTxt.Size = New System.Drawing.Size(60, 20)
        Me.QtyTxt.TabIndex = 8
        Me.QtyTxt.Text = "1"
        '
        'AddItemCmd
        '
        Me.AddItemCmd.Location = New System.Drawing.Point(128, 246)
        Me.AddItemCmd.Name = "AddItemCmd"
        Me.AddItemCmd.Size = New System.Drawing.Size(130, 30)
        Me.AddItemCmd.TabIndex = 9
        Me.AddItemCmd.Text = "Add Item"
        Me.AddItemCmd.UseVisualStyleBackColor = True
        '
        'EditItemCmd
        '
        Me.EditItemCmd.Location = New System.Drawing.Point(268, 246)
        Me.EditItemCmd.Name = "EditItemCmd"
        Me.EditItemCmd.Size = New System.Drawing.Size(130, 30)
        Me.EditItemCmd.TabIndex = 10
        Me.EditItemCmd.Text = "Change Qty"
        Me.EditItemCmd.UseVisualStyleBackColor = True
        '
        'RemoveItemCmd
        '
        Me.RemoveItemCmd.Location = New System.Drawing.Point(408, 246)
        Me.RemoveItemCmd.Name = "RemoveItemCmd"
        Me.RemoveItemCmd.Size = New System.Drawing.Size(130, 30)
        Me.RemoveItemCmd.TabIndex = 11
        Me.RemoveItemCmd.Text = "Remove Item"
        Me.RemoveItemCmd.UseVisualStyleBackColor = True
        '
        'WorkOrderTemplateFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 602)
        Me.Controls.Add(Me.ItemEditFrame)
        Me.Controls.Add(Me.EditCmd)
        Me.Controls.Add(Me.NewCmd)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.RenameCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.TemplateLst)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WorkOrderTemplateFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Work Order Templates"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemEditFrame.ResumeLayout(False)
        Me.ItemEditFrame.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TemplateLst As System.Windows.Forms.ListBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents RenameCmd As System.Windows.Forms.Button
    Friend WithEvents DelCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
    Friend WithEvents NewCmd As System.Windows.Forms.Button
    Friend WithEvents EditCmd As System.Windows.Forms.Button
    Friend WithEvents ItemEditFrame As System.Windows.Forms.GroupBox
    Friend WithEvents SearchTxt As System.Windows.Forms.TextBox
    Friend WithEvents SearchCmd As System.Windows.Forms.Button
    Friend WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents DescriptionOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ManfPartNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents AssyNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents SearchGrid As System.Windows.Forms.DataGrid
    Friend WithEvents QtyLbl As System.Windows.Forms.Label
    Friend WithEvents QtyTxt As System.Windows.Forms.TextBox
    Friend WithEvents AddItemCmd As System.Windows.Forms.Button
    Friend WithEvents EditItemCmd As System.Windows.Forms.Button
    Friend WithEvents RemoveItemCmd As System.Windows.Forms.Button
End Class
