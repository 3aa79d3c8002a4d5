<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewRequisitionsFrm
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
        Me.CriteriaCmb = New System.Windows.Forms.ComboBox
        Me.NumTxt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.FromDatePick = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToDatePick = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.SortCmb = New System.Windows.Forms.ComboBox
        Me.SearchCmd = New System.Windows.Forms.Button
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
        Me.Label1.Text = "Search By"
        '
        'CriteriaCmb
        '
        Me.CriteriaCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CriteriaCmb.Location = New System.Drawing.Point(75, 12)
        Me.CriteriaCmb.Name = "CriteriaCmb"
        Me.CriteriaCmb.Size = New System.Drawing.Size(150, 21)
        Me.CriteriaCmb.TabIndex = 1
        Me.CriteriaCmb.Text = ""
        '
        'NumTxt
        '
        Me.NumTxt.Location = New System.Drawing.Point(235, 12)
        Me.NumTxt.Name = "NumTxt"
        Me.NumTxt.Size = New System.Drawing.Size(160, 20)
        Me.NumTxt.TabIndex = 2
        Me.NumTxt.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(405, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "From"
        '
        'FromDatePick
        '
        Me.FromDatePick.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.FromDatePick.Location = New System.Drawing.Point(445, 12)
        Me.FromDatePick.Name = "FromDatePick"
        Me.FromDatePick.Size = New System.Drawing.Size(100, 20)
        Me.FromDatePick.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(555, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "To"
        '
        'ToDatePick
        '
        Me.ToDatePick.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.ToDatePick.Location = New System.Drawing.Point(580, 12)
        Me.ToDatePick.Name = "ToDatePick"
        Me.ToDatePick.Size = New System.Drawing.Size(100, 20)
        Me.ToDatePick.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Sort By"
        '
        'SortCmb
        '
        Me.SortCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SortCmb.Location = New System.Drawing.Point(75, 42)
        Me.SortCmb.Name = "SortCmb"
        Me.SortCmb.Size = New System.Drawing.Size(150, 21)
        Me.SortCmb.TabIndex = 8
        Me.SortCmb.Text = ""
        '
        'SearchCmd
        '
        Me.SearchCmd.Location = New System.Drawing.Point(235, 40)
        Me.SearchCmd.Name = "SearchCmd"
        Me.SearchCmd.Size = New System.Drawing.Size(100, 26)
        Me.SearchCmd.TabIndex = 9
        Me.SearchCmd.Text = "Search"
        Me.SearchCmd.UseVisualStyleBackColor = True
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
        Me.DBGrid1.TabIndex = 10
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(648, 430)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 11
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'ViewRequisitionsFrm
        '
        Me.AcceptButton = Me.SearchCmd
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 470)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.SearchCmd)
        Me.Controls.Add(Me.SortCmb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToDatePick)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FromDatePick)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumTxt)
        Me.Controls.Add(Me.CriteriaCmb)
        Me.Controls.Add(Me.Label1)
        Me.MinimizeBox = False
        Me.Name = "ViewRequisitionsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Requisitions"
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CriteriaCmb As System.Windows.Forms.ComboBox
    Friend WithEvents NumTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FromDatePick As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToDatePick As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SortCmb As System.Windows.Forms.ComboBox
    Friend WithEvents SearchCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
End Class
