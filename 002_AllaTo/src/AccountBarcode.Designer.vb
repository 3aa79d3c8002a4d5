Partial Class AccountBarcode
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents PrintItCmd As System.Windows.Forms.Button
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents AxMSComm1 As AxMSCommLib.AxMSComm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintItCmd = New System.Windows.Forms.Button
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.AxMSComm1 = New AxMSCommLib.AxMSComm
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Accounts"
        '
        'List1
        '
        Me.List1.Location = New System.Drawing.Point(12, 32)
        Me.List1.Name = "List1"
        Me.List1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List1.Size = New System.Drawing.Size(260, 186)
        Me.List1.TabIndex = 1
        '
        'PrintItCmd
        '
        Me.PrintItCmd.Location = New System.Drawing.Point(12, 228)
        Me.PrintItCmd.Name = "PrintItCmd"
        Me.PrintItCmd.Size = New System.Drawing.Size(120, 26)
        Me.PrintItCmd.TabIndex = 2
        Me.PrintItCmd.Text = "Print Labels"
        '
        'AxMSComm1
        '
        Me.AxMSComm1.Location = New System.Drawing.Point(240, 224)
        Me.AxMSComm1.Name = "AxMSComm1"
        Me.AxMSComm1.Size = New System.Drawing.Size(32, 32)
        '
        'AccountBarcode
        '
        Me.ClientSize = New System.Drawing.Size(284, 266)
        Me.Controls.Add(Me.AxMSComm1)
        Me.Controls.Add(Me.PrintItCmd)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "AccountBarcode"
        Me.Text = "Generate Account Barcode Form"
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
