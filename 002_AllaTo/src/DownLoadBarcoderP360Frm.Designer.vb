<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownLoadBarcoderP360Frm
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
        Me.InfoLbl = New System.Windows.Forms.Label
        Me.ScanLst = New System.Windows.Forms.ListBox
        Me.ApplyCmd = New System.Windows.Forms.Button
        Me.DownloadCmd = New System.Windows.Forms.Button
        Me.CloseCmd = New System.Windows.Forms.Button
        Me.AxMSComm1 = New AxMSCommLib.AxMSComm
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InfoLbl
        '
        Me.InfoLbl.Location = New System.Drawing.Point(12, 12)
        Me.InfoLbl.Name = "InfoLbl"
        Me.InfoLbl.Size = New System.Drawing.Size(396, 32)
        Me.InfoLbl.TabIndex = 0
        Me.InfoLbl.Text = "Press Download, then send the stored scans from the scanner"
        '
        'ScanLst
        '
        Me.ScanLst.Location = New System.Drawing.Point(12, 48)
        Me.ScanLst.Name = "ScanLst"
        Me.ScanLst.Size = New System.Drawing.Size(396, 290)
        Me.ScanLst.TabIndex = 1
        '
        'ApplyCmd
        '
        Me.ApplyCmd.Location = New System.Drawing.Point(88, 352)
        Me.ApplyCmd.Name = "ApplyCmd"
        Me.ApplyCmd.Size = New System.Drawing.Size(100, 30)
        Me.ApplyCmd.TabIndex = 4
        Me.ApplyCmd.Text = "Apply Scans"
        Me.ApplyCmd.UseVisualStyleBackColor = True
        '
        'DownloadCmd
        '
        Me.DownloadCmd.Location = New System.Drawing.Point(198, 352)
        Me.DownloadCmd.Name = "DownloadCmd"
        Me.DownloadCmd.Size = New System.Drawing.Size(100, 30)
        Me.DownloadCmd.TabIndex = 2
        Me.DownloadCmd.Text = "Download"
        Me.DownloadCmd.UseVisualStyleBackColor = True
        '
        'CloseCmd
        '
        Me.CloseCmd.Location = New System.Drawing.Point(308, 352)
        Me.CloseCmd.Name = "CloseCmd"
        Me.CloseCmd.Size = New System.Drawing.Size(100, 30)
        Me.CloseCmd.TabIndex = 3
        Me.CloseCmd.Text = "Close"
        Me.CloseCmd.UseVisualStyleBackColor = True
        '
        'DownLoadBarcoderP360Frm
        '
        Me.CancelButton = Me.CloseCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 400)
        Me.Controls.Add(Me.CloseCmd)
        Me.Controls.Add(Me.DownloadCmd)
        Me.Controls.Add(Me.ApplyCmd)
        Me.Controls.Add(Me.ScanLst)
        Me.Controls.Add(Me.InfoLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DownLoadBarcoderP360Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload Remote Data (Symbol P360)"
        '
        'AxMSComm1
        '
        Me.AxMSComm1.Location = New System.Drawing.Point(0, 0)
        Me.AxMSComm1.Name = "AxMSComm1"
        Me.AxMSComm1.Size = New System.Drawing.Size(38, 38)
        Me.AxMSComm1.Visible = False
        Me.Controls.Add(Me.AxMSComm1)
        CType(Me.AxMSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InfoLbl As System.Windows.Forms.Label
    Friend WithEvents ApplyCmd As System.Windows.Forms.Button
    Friend WithEvents ScanLst As System.Windows.Forms.ListBox
    Friend WithEvents DownloadCmd As System.Windows.Forms.Button
    Friend WithEvents CloseCmd As System.Windows.Forms.Button
    Friend WithEvents AxMSComm1 As AxMSCommLib.AxMSComm
End Class
