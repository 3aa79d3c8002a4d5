<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewQtyInWipFrm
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
        Me.StockNumTxt = New System.Windows.Forms.TextBox
        Me.IncludeUnitCostChk = New System.Windows.Forms.CheckBox
        Me.IncludeZeroWipChk = New System.Windows.Forms.CheckBox
        Me.SearchCmd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.CloseCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stock #"
        '
        'StockNumTxt
        '
        Me.StockNumTxt.Location = New System.Drawing.Point(75, 12)
        Me.StockNumTxt.Name = "StockNumTxt"
        Me.StockNumTxt.Size = New System.Drawing.Size(160, 20)
        Me.StockNumTxt.TabIndex = 1
        Me.StockNumTxt.Text = ""
        '
        'IncludeUnitCostChk
        '
        Me.IncludeUnitCostChk.Location = New System.Drawing.Point(245, 12)
        Me.IncludeUnitCostChk.Name = "IncludeUnitCostChk"
        Me.IncludeUnitCostChk.Size = New System.Drawing.Size(130, 21)
        Me.IncludeUnitCostChk.TabIndex = 2
        Me.IncludeUnitCostChk.Text = "Include Unit Cost"
        '
        'IncludeZeroWipChk
        '
        Me.IncludeZeroWipChk.Location = New System.Drawing.Point(380, 12)
        Me.IncludeZeroWipChk.Name = "IncludeZeroWipChk"
        Me.IncludeZeroWipChk.Size = New System.Drawing.Size(130, 21)
        Me.IncludeZeroWipChk.TabIndex = 3
        Me.IncludeZeroWipChk.Text = "Include Zero WIP"
        '
        'SearchCmd
        '
        Me.SearchCmd.Location = New System.Drawing.Point(520, 10)
        Me.SearchCmd.Name = "SearchCmd"
        Me.SearchCmd.Size = New System.Drawing.Size(100, 26)
        Me.SearchCmd.TabIndex = 4
        Me.SearchCmd.Text = "Search"
        Me.SearchCmd.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 44)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(608, 18)
        Me.ProgressBar1.TabIndex = 5
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(12, 75)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(736, 345)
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
        'ViewQtyInWipFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.SearchCmd)
        Me.Controls.Add(Me.IncludeZeroWipChk)
        Me.Controls.Add(Me.IncludeUnitCostChk)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.Label1)
        Me.MinimizeBox = False
        Me.Name = "ViewQtyInWipFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Qty In WIP"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents IncludeUnitCostChk As System.Windows.Forms.CheckBox
    Friend WithEvents IncludeZeroWipChk As System.Windows.Forms.CheckBox
    Friend WithEvents SearchCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
