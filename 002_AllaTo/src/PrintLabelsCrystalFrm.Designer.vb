<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintLabelsCrystalFrm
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
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'StockNumOpt
        '
        Me.StockNumOpt.Checked = True
        Me.StockNumOpt.Location = New System.Drawing.Point(12, 12)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.Size = New System.Drawing.Size(100, 21)
        Me.StockNumOpt.TabIndex = 0
        Me.StockNumOpt.Text = "Stock #"
        '
        'ManfPartNumOpt
        '
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(120, 12)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(110, 21)
        Me.ManfPartNumOpt.TabIndex = 1
        Me.ManfPartNumOpt.Text = "Manf Part #"
        '
        'EnterTxt
        '
        Me.EnterTxt.Location = New System.Drawing.Point(12, 40)
        Me.EnterTxt.Name = "EnterTxt"
        Me.EnterTxt.Size = New System.Drawing.Size(300, 20)
        Me.EnterTxt.TabIndex = 2
        Me.EnterTxt.Text = ""
        '
        'SearchLst
        '
        Me.SearchLst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SearchLst.Location = New System.Drawing.Point(12, 68)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.Size = New System.Drawing.Size(300, 238)
        Me.SearchLst.TabIndex = 3
        '
        'NameLbl
        '
        Me.NameLbl.Location = New System.Drawing.Point(12, 312)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.Size = New System.Drawing.Size(300, 16)
        Me.NameLbl.TabIndex = 4
        Me.NameLbl.Text = ""
        '
        'PrintCmd
        '
        Me.PrintCmd.Location = New System.Drawing.Point(102, 338)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.Size = New System.Drawing.Size(100, 30)
        Me.PrintCmd.TabIndex = 5
        Me.PrintCmd.Text = "Print"
        Me.PrintCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(212, 338)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 6
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'PrintLabelsCrystalFrm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 380)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.PrintCmd)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.ManfPartNumOpt)
        Me.Controls.Add(Me.StockNumOpt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintLabelsCrystalFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Inventory Labels (Crystal Reports)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ManfPartNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents EnterTxt As System.Windows.Forms.TextBox
    Friend WithEvents SearchLst As System.Windows.Forms.ListBox
    Friend WithEvents NameLbl As System.Windows.Forms.Label
    Friend WithEvents PrintCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
