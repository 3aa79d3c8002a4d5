<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WhereUsedFrm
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
        Me.ViewHistoryChk = New System.Windows.Forms.CheckBox
        Me.FindCmd = New System.Windows.Forms.Button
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
        Me.StockNumTxt.Size = New System.Drawing.Size(200, 20)
        Me.StockNumTxt.TabIndex = 1
        Me.StockNumTxt.Text = ""
        '
        'ViewHistoryChk
        '
        Me.ViewHistoryChk.Location = New System.Drawing.Point(290, 12)
        Me.ViewHistoryChk.Name = "ViewHistoryChk"
        Me.ViewHistoryChk.Size = New System.Drawing.Size(150, 21)
        Me.ViewHistoryChk.TabIndex = 2
        Me.ViewHistoryChk.Text = "Include History"
        '
        'FindCmd
        '
        Me.FindCmd.Location = New System.Drawing.Point(450, 10)
        Me.FindCmd.Name = "FindCmd"
        Me.FindCmd.Size = New System.Drawing.Size(100, 26)
        Me.FindCmd.TabIndex = 3
        Me.FindCmd.Text = "Find"
        Me.FindCmd.UseVisualStyleBackColor = True
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(12, 45)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(676, 335)
        Me.DBGrid1.TabIndex = 4
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(588, 390)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 5
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'WhereUsedFrm
        '
        Me.AcceptButton = Me.FindCmd
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 430)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.FindCmd)
        Me.Controls.Add(Me.ViewHistoryChk)
        Me.Controls.Add(Me.StockNumTxt)
        Me.Controls.Add(Me.Label1)
        Me.MinimizeBox = False
        Me.Name = "WhereUsedFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Find Where Used"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents ViewHistoryChk As System.Windows.Forms.CheckBox
    Friend WithEvents FindCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
