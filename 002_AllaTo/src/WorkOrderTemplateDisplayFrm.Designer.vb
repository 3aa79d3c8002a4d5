<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WorkOrderTemplateDisplayFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents SearchLst As System.Windows.Forms.ListBox

    Friend WithEvents InfoTxt As System.Windows.Forms.Label
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents CurrentTemplateDataGrid As System.Windows.Forms.DataGrid
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Friend WithEvents SelectAndClose As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CurrentTemplateDataGrid = New System.Windows.Forms.DataGrid
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.InfoTxt = New System.Windows.Forms.Label
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.NameLbl = New System.Windows.Forms.Label
        Me.SelectAndClose = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        CType(Me.CurrentTemplateDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CurrentTemplateDataGrid
        '
        Me.CurrentTemplateDataGrid.AllowSorting = False
        Me.CurrentTemplateDataGrid.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.CurrentTemplateDataGrid.DataMember = ""
        Me.CurrentTemplateDataGrid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentTemplateDataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.CurrentTemplateDataGrid.Location = New System.Drawing.Point(15, 5)
        Me.CurrentTemplateDataGrid.Name = "CurrentTemplateDataGrid"
        Me.CurrentTemplateDataGrid.AllowNavigation = False
        Me.CurrentTemplateDataGrid.Size = New System.Drawing.Size(765, 270)
        Me.CurrentTemplateDataGrid.TabIndex = 104
        Me.CurrentTemplateDataGrid.Visible = False
        '
        'SearchLst
        '
        Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.SearchLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst.ItemHeight = 14
        Me.SearchLst.Location = New System.Drawing.Point(215, 310)
        Me.SearchLst.Name = "SearchLst"
        Me.SearchLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchLst.Size = New System.Drawing.Size(350, 172)
        Me.SearchLst.TabIndex = 106
        '
        'InfoTxt
        '
        Me.InfoTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoTxt.ForeColor = System.Drawing.Color.Red
        Me.InfoTxt.Location = New System.Drawing.Point(215, 490)
        Me.InfoTxt.Name = "InfoTxt"
        Me.InfoTxt.Size = New System.Drawing.Size(350, 15)
        Me.InfoTxt.TabIndex = 107
        Me.InfoTxt.Text = "Select Template "
        Me.InfoTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Picture2
        '
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Location = New System.Drawing.Point(15, 315)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(95, 80)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2.TabIndex = 109
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        'NameLbl
        '
        Me.NameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.NameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NameLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NameLbl.Location = New System.Drawing.Point(15, 290)
        Me.NameLbl.Name = "NameLbl"
        Me.NameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NameLbl.Size = New System.Drawing.Size(760, 20)
        Me.NameLbl.TabIndex = 111
        Me.NameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SelectAndClose
        '
        Me.SelectAndClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAndClose.Location = New System.Drawing.Point(635, 385)
        Me.SelectAndClose.Name = "SelectAndClose"
        Me.SelectAndClose.Size = New System.Drawing.Size(135, 50)
        Me.SelectAndClose.TabIndex = 112
        Me.SelectAndClose.Text = "Select and Close"
        '
        'CancelCmd
        '
        Me.CancelCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelCmd.Location = New System.Drawing.Point(635, 455)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.Size = New System.Drawing.Size(135, 30)
        Me.CancelCmd.TabIndex = 113
        Me.CancelCmd.Text = "Cancel"
        '
        'WorkOrderTemplateDisplayFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(794, 510)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SelectAndClose)
        Me.Controls.Add(Me.NameLbl)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.InfoTxt)
        Me.Controls.Add(Me.CurrentTemplateDataGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WorkOrderTemplateDisplayFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assembly Template Display Menu"
        CType(Me.CurrentTemplateDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
