<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockNumSearchFrm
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
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.ManfPartNumOpt = New System.Windows.Forms.RadioButton
        Me.DescriptionOpt = New System.Windows.Forms.RadioButton
        Me.SearchTxt = New System.Windows.Forms.TextBox
        Me.SearchCmd = New System.Windows.Forms.Button
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.SelectCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StockNumOpt
        '
        Me.StockNumOpt.Checked = True
        Me.StockNumOpt.Location = New System.Drawing.Point(12, 12)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Size = New System.Drawing.Size(90, 21)
        Me.StockNumOpt.TabIndex = 0
        Me.StockNumOpt.Text = "Stock #"
        '
        'ManfPartNumOpt
        '
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(105, 12)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(110, 21)
        Me.ManfPartNumOpt.TabIndex = 1
        Me.ManfPartNumOpt.Text = "Manf Part #"
        '
        'DescriptionOpt
        '
        Me.DescriptionOpt.Location = New System.Drawing.Point(220, 12)
        Me.DescriptionOpt.Name = "DescriptionOpt"
        Me.DescriptionOpt.Size = New System.Drawing.Size(110, 21)
        Me.DescriptionOpt.TabIndex = 2
        Me.DescriptionOpt.Text = "Description"
        '
        'SearchTxt
        '
        Me.SearchTxt.Location = New System.Drawing.Point(335, 12)
        Me.SearchTxt.Name = "SearchTxt"
        Me.SearchTxt.Size = New System.Drawing.Size(180, 20)
        Me.SearchTxt.TabIndex = 3
        Me.SearchTxt.Text = ""
        '
        'SearchCmd
        '
        Me.SearchCmd.Location = New System.Drawing.Point(525, 10)
        Me.SearchCmd.Name = "SearchCmd"
        Me.SearchCmd.Size = New System.Drawing.Size(103, 26)
        Me.SearchCmd.TabIndex = 4
        Me.SearchCmd.Text = "Search"
        Me.SearchCmd.UseVisualStyleBackColor = True
        '
        'DBGrid1
        '
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Location = New System.Drawing.Point(12, 45)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.Size = New System.Drawing.Size(616, 320)
        Me.DBGrid1.TabIndex = 5
        '
        'SelectCmd
        '
        Me.SelectCmd.Location = New System.Drawing.Point(418, 378)
        Me.SelectCmd.Name = "SelectCmd"
        Me.SelectCmd.Size = New System.Drawing.Size(100, 30)
        Me.SelectCmd.TabIndex = 6
        Me.SelectCmd.Text = "Select"
        Me.SelectCmd.UseVisualStyleBackColor = True
        '
        'CancelCmd
        '
        Me.CancelCmd.Location = New System.Drawing.Point(528, 378)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Size = New System.Drawing.Size(100, 30)
        Me.CancelCmd.TabIndex = 7
        Me.CancelCmd.Text = "Cancel"
        Me.CancelCmd.UseVisualStyleBackColor = True
        '
        'StockNumSearchFrm
        '
        Me.AcceptButton = Me.SearchCmd
        Me.CancelButton = Me.CancelCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SelectCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.SearchCmd)
        Me.Controls.Add(Me.SearchTxt)
        Me.Controls.Add(Me.DescriptionOpt)
        Me.Controls.Add(Me.ManfPartNumOpt)
        Me.Controls.Add(Me.StockNumOpt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StockNumSearchFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock # Search"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ManfPartNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents DescriptionOpt As System.Windows.Forms.RadioButton
    Friend WithEvents SearchTxt As System.Windows.Forms.TextBox
    Friend WithEvents SearchCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents SelectCmd As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
End Class
