<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SQLImportFrm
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
        Me.ImportDataCmd = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ImportWholesaleXMLCmd = New System.Windows.Forms.Button()
        Me.ExportWholesaleXMlCmd = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.TableNamelbl = New System.Windows.Forms.Label()
        Me.EmptySQLSata = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImportDataCmd
        '
        Me.ImportDataCmd.BackColor = System.Drawing.Color.Red
        Me.ImportDataCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportDataCmd.ForeColor = System.Drawing.Color.Yellow
        Me.ImportDataCmd.Location = New System.Drawing.Point(15, 5)
        Me.ImportDataCmd.Name = "ImportDataCmd"
        Me.ImportDataCmd.Size = New System.Drawing.Size(313, 30)
        Me.ImportDataCmd.TabIndex = 0
        Me.ImportDataCmd.Text = "Destroy All Data"
        Me.ImportDataCmd.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EmptySQLSata)
        Me.GroupBox1.Controls.Add(Me.ImportWholesaleXMLCmd)
        Me.GroupBox1.Controls.Add(Me.ExportWholesaleXMlCmd)
        Me.GroupBox1.Location = New System.Drawing.Point(80, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 150)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'ImportWholesaleXMLCmd
        '
        Me.ImportWholesaleXMLCmd.BackColor = System.Drawing.Color.LightPink
        Me.ImportWholesaleXMLCmd.Location = New System.Drawing.Point(10, 65)
        Me.ImportWholesaleXMLCmd.Name = "ImportWholesaleXMLCmd"
        Me.ImportWholesaleXMLCmd.Size = New System.Drawing.Size(150, 30)
        Me.ImportWholesaleXMLCmd.TabIndex = 1
        Me.ImportWholesaleXMLCmd.Text = "Import Data from XML"
        Me.ImportWholesaleXMLCmd.UseVisualStyleBackColor = False
        Me.ImportWholesaleXMLCmd.Visible = False
        '
        'ExportWholesaleXMlCmd
        '
        Me.ExportWholesaleXMlCmd.Location = New System.Drawing.Point(10, 25)
        Me.ExportWholesaleXMlCmd.Name = "ExportWholesaleXMlCmd"
        Me.ExportWholesaleXMlCmd.Size = New System.Drawing.Size(150, 30)
        Me.ExportWholesaleXMlCmd.TabIndex = 0
        Me.ExportWholesaleXMlCmd.Text = "Export Data to XML"
        Me.ExportWholesaleXMlCmd.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 250)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(340, 15)
        Me.ProgressBar1.TabIndex = 2
        Me.ProgressBar1.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(5, 270)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(340, 15)
        Me.ProgressBar2.TabIndex = 3
        Me.ProgressBar2.Visible = False
        '
        'TableNamelbl
        '
        Me.TableNamelbl.Location = New System.Drawing.Point(30, 210)
        Me.TableNamelbl.Name = "TableNamelbl"
        Me.TableNamelbl.Size = New System.Drawing.Size(280, 15)
        Me.TableNamelbl.TabIndex = 4
        Me.TableNamelbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EmptySQLSata
        '
        Me.EmptySQLSata.BackColor = System.Drawing.Color.LightSteelBlue
        Me.EmptySQLSata.Location = New System.Drawing.Point(10, 105)
        Me.EmptySQLSata.Name = "EmptySQLSata"
        Me.EmptySQLSata.Size = New System.Drawing.Size(150, 30)
        Me.EmptySQLSata.TabIndex = 2
        Me.EmptySQLSata.Text = "Empty SQL Databases"
        Me.EmptySQLSata.UseVisualStyleBackColor = False
        Me.EmptySQLSata.Visible = False
        '
        'SQLImportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(349, 301)
        Me.Controls.Add(Me.TableNamelbl)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ImportDataCmd)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SQLImportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "SQLImport"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImportDataCmd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ImportWholesaleXMLCmd As System.Windows.Forms.Button
    Friend WithEvents ExportWholesaleXMlCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents TableNamelbl As System.Windows.Forms.Label
    Friend WithEvents EmptySQLSata As System.Windows.Forms.Button
End Class
