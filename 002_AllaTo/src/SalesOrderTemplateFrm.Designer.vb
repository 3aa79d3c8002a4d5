<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesOrderTemplateFrm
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.StockNumTxt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.QtyTxt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PriceTxt = New System.Windows.Forms.TextBox
        Me.AddItemCmd = New System.Windows.Forms.Button
        Me.DelItemCmd = New System.Windows.Forms.Button
        Me.NewCmd = New System.Windows.Forms.Button
        Me.DelCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TemplateLst.Size = New System.Drawing.Size(180, 350)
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
        Me.DBGrid1.Size = New System.Drawing.Size(548, 310)
        Me.DBGrid1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(200, 352)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Stock #"
        '
        'StockNumTxt
        '
        Me.StockNumTxt.Location = New System.Drawing.Point(250, 349)
        Me.StockNumTxt.Name = "StockNumTxt"
        Me.StockNumTxt.Size = New System.Drawing.Size(150, 20)
        Me.StockNumTxt.TabIndex = 4
        Me.StockNumTxt.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(410, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Qty"
        '
        'QtyTxt
        '
        Me.QtyTxt.Location = New System.Drawing.Point(440, 349)
        Me.QtyTxt.Name = "QtyTxt"
        Me.QtyTxt.Size = New System.Drawing.Size(60, 20)
        Me.QtyTxt.TabIndex = 6
        Me.QtyTxt.Text = "1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(510, 352)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Price"
        '
        'PriceTxt
        '
        Me.PriceTxt.Location = New System.Drawing.Point(545, 349)
        Me.PriceTxt.Name = "PriceTxt"
        Me.PriceTxt.Size = New System.Drawing.Size(80, 20)
        Me.PriceTxt.TabIndex = 8
        Me.PriceTxt.Text = "0"
        '
        'AddItemCmd
        '
        Me.AddItemCmd.Location = New System.Drawing.Point(635, 346)
        Me.AddItemCmd.Name = "AddItemCmd"
        Me.AddItemCmd.Size = New System.Drawing.Size(113, 26)
        Me.AddItemCmd.TabIndex = 9
        Me.AddItemCmd.Text = "Add Item"
        Me.AddItemCmd.UseVisualStyleBackColor = True
        '
        'DelItemCmd
        '
        Me.DelItemCmd.Location = New System.Drawing.Point(635, 378)
        Me.DelItemCmd.Name = "DelItemCmd"
        Me.DelItemCmd.Size = New System.Drawing.Size(113, 26)
        Me.DelItemCmd.TabIndex = 10
        Me.DelItemCmd.Text = "Delete Item"
        Me.DelItemCmd.UseVisualStyleBackColor = True
        '
        'NewCmd
        '
        Me.NewCmd.Location = New System.Drawing.Point(12, 390)
        Me.NewCmd.Name = "NewCmd"
        Me.NewCmd.Size = New System.Drawing.Size(85, 30)
        Me.NewCmd.TabIndex = 11
        Me.NewCmd.Text = "New"
        Me.NewCmd.UseVisualStyleBackColor = True
        '
        'DelCmd
        '
        Me.DelCmd.Location = New System.Drawing.Point(107, 390)
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.Size = New System.Drawing.Size(85, 30)
        Me.DelCmd.TabIndex = 12
        Me.DelCmd.Text = "Delete"
        Me.DelCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 430)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 13
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'SalesOrderTemplateFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DelCmd)
        Me.Controls.Add(Me.NewCmd)
        Me.Controls.Add(Me.DelItemCmd)
        Me.Controls.Add(Me.AddItemCmd)
        Me.Controls.Add(Me.PriceTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.QtyTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.TemplateLst)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SalesOrderTemplateFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Order Templates"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TemplateLst As System.Windows.Forms.ListBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents QtyTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PriceTxt As System.Windows.Forms.TextBox
    Friend WithEvents AddItemCmd As System.Windows.Forms.Button
    Friend WithEvents DelItemCmd As System.Windows.Forms.Button
    Friend WithEvents NewCmd As System.Windows.Forms.Button
    Friend WithEvents DelCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
