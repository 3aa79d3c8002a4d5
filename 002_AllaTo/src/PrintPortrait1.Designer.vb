<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintPortrait1
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SaveMarginsCmd = New System.Windows.Forms.Button()
        Me.RightMarginTxt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LeftmarginTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BottomMarginTxt = New System.Windows.Forms.TextBox()
        Me.TopMarginTxt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Nothing
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(897, 693)
        Me.CrystalReportViewer1.TabIndex = 0
        '
        'SaveMarginsCmd
        '
        Me.SaveMarginsCmd.ForeColor = System.Drawing.Color.ForestGreen
        Me.SaveMarginsCmd.Location = New System.Drawing.Point(795, 4)
        Me.SaveMarginsCmd.Name = "SaveMarginsCmd"
        Me.SaveMarginsCmd.Size = New System.Drawing.Size(85, 23)
        Me.SaveMarginsCmd.TabIndex = 20
        Me.SaveMarginsCmd.Text = "Save Margins"
        '
        'RightMarginTxt
        '
        Me.RightMarginTxt.Location = New System.Drawing.Point(730, 4)
        Me.RightMarginTxt.Name = "RightMarginTxt"
        Me.RightMarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.RightMarginTxt.TabIndex = 18
        Me.RightMarginTxt.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(660, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 15)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Right Margin"
        '
        'LeftmarginTxt
        '
        Me.LeftmarginTxt.Location = New System.Drawing.Point(610, 4)
        Me.LeftmarginTxt.Name = "LeftmarginTxt"
        Me.LeftmarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.LeftmarginTxt.TabIndex = 16
        Me.LeftmarginTxt.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(545, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Left Margin"
        '
        'BottomMarginTxt
        '
        Me.BottomMarginTxt.Location = New System.Drawing.Point(495, 4)
        Me.BottomMarginTxt.Name = "BottomMarginTxt"
        Me.BottomMarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.BottomMarginTxt.TabIndex = 14
        Me.BottomMarginTxt.Text = ""
        '
        'TopMarginTxt
        '
        Me.TopMarginTxt.Location = New System.Drawing.Point(370, 4)
        Me.TopMarginTxt.Name = "TopMarginTxt"
        Me.TopMarginTxt.Size = New System.Drawing.Size(45, 20)
        Me.TopMarginTxt.TabIndex = 12
        Me.TopMarginTxt.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(420, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Bottom Margin"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(310, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Top Margin"
        '
        'PrintPortrait1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(897, 693)
        Me.Controls.Add(SaveMarginsCmd)
        Me.Controls.Add(RightMarginTxt)
        Me.Controls.Add(LeftmarginTxt)
        Me.Controls.Add(BottomMarginTxt)
        Me.Controls.Add(TopMarginTxt)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(CrystalReportViewer1)
        Me.Name = "PrintPortrait1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Portrait1 Report Display"
        Me.ResumeLayout(False)

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
#End Region
    Friend WithEvents SaveMarginsCmd As System.Windows.Forms.Button
    Friend WithEvents RightMarginTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LeftmarginTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BottomMarginTxt As System.Windows.Forms.TextBox
    Friend WithEvents TopMarginTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
