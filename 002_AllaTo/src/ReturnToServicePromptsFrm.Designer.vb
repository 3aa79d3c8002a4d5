<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReturnToServicePromptsFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SaveCmd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OkPromptTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NOTOkPromptTxt As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.OkPromptTxt = New System.Windows.Forms.TextBox
        Me.NOTOkPromptTxt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'SaveCmd
        '
        Me.SaveCmd.Location = New System.Drawing.Point(150, 115)
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.Size = New System.Drawing.Size(110, 30)
        Me.SaveCmd.TabIndex = 0
        Me.SaveCmd.Text = "Set and Close"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(140, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ok to Return to Service Prompt"
        '
        'OkPromptTxt
        '
        Me.OkPromptTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.OkPromptTxt.Location = New System.Drawing.Point(10, 25)
        Me.OkPromptTxt.MaxLength = 50
        Me.OkPromptTxt.Name = "OkPromptTxt"
        Me.OkPromptTxt.Size = New System.Drawing.Size(420, 20)
        Me.OkPromptTxt.TabIndex = 2
        Me.OkPromptTxt.Text = ""
        '
        'NOTOkPromptTxt
        '
        Me.NOTOkPromptTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.NOTOkPromptTxt.Location = New System.Drawing.Point(11, 76)
        Me.NOTOkPromptTxt.MaxLength = 50
        Me.NOTOkPromptTxt.Name = "NOTOkPromptTxt"
        Me.NOTOkPromptTxt.Size = New System.Drawing.Size(420, 20)
        Me.NOTOkPromptTxt.TabIndex = 4
        Me.NOTOkPromptTxt.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(125, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(194, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "NOT Ok to Return to Service Prompt"
        '
        'ReturnToServicePromptsFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(442, 153)
        Me.Controls.Add(Me.NOTOkPromptTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OkPromptTxt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SaveCmd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ReturnToServicePromptsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Return To Service Prompts Menu"
        Me.ResumeLayout(False)

    End Sub

End Class
