<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintLandscape
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TopMarginTxt As System.Windows.Forms.TextBox
    Friend WithEvents BottomMarginTxt As System.Windows.Forms.TextBox
    Friend WithEvents LeftmarginTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SaveMarginsCmd As System.Windows.Forms.Button
    Friend WithEvents RightMarginTxt As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.TopMarginTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BottomMarginTxt = New System.Windows.Forms.TextBox
        Me.LeftmarginTxt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.RightMarginTxt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SaveMarginsCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.DisplayBackgroundEdge = False
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Nothing
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(1147, 693)
        Me.CrystalReportViewer1.TabIndex = 1
        '
        'TopMarginTxt
        '
        Me.TopMarginTxt.Location = New System.Drawing.Point(390, 4)
        Me.TopMarginTxt.Name = "TopMarginTxt"
        Me.TopMarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.TopMarginTxt.TabIndex = 2
        Me.TopMarginTxt.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(330, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Top Margin"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(440, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Bottom Margin"
        '
        'BottomMarginTxt
        '
        Me.BottomMarginTxt.Location = New System.Drawing.Point(515, 4)
        Me.BottomMarginTxt.Name = "BottomMarginTxt"
        Me.BottomMarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.BottomMarginTxt.TabIndex = 4
        Me.BottomMarginTxt.Text = ""
        '
        'LeftmarginTxt
        '
        Me.LeftmarginTxt.Location = New System.Drawing.Point(630, 4)
        Me.LeftmarginTxt.Name = "LeftmarginTxt"
        Me.LeftmarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.LeftmarginTxt.TabIndex = 6
        Me.LeftmarginTxt.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(565, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Left Margin"
        '
        'RightMarginTxt
        '
        Me.RightMarginTxt.Location = New System.Drawing.Point(750, 4)
        Me.RightMarginTxt.Name = "RightMarginTxt"
        Me.RightMarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.RightMarginTxt.TabIndex = 8
        Me.RightMarginTxt.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(680, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 15)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Right Margin"
        '
        'SaveMarginsCmd
        '
        Me.SaveMarginsCmd.ForeColor = System.Drawing.Color.ForestGreen
        Me.SaveMarginsCmd.Location = New System.Drawing.Point(815, 4)
        Me.SaveMarginsCmd.Name = "SaveMarginsCmd"
        Me.SaveMarginsCmd.Size = New System.Drawing.Size(85, 23)
        Me.SaveMarginsCmd.TabIndex = 10
        Me.SaveMarginsCmd.Text = "Save Margins"
        '
        'PrintLandscape
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1147, 693)
        Me.Controls.Add(Me.SaveMarginsCmd)
        Me.Controls.Add(Me.RightMarginTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LeftmarginTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BottomMarginTxt)
        Me.Controls.Add(Me.TopMarginTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Name = "PrintLandscape"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Landscape"
        Me.ResumeLayout(False)

    End Sub
End Class
