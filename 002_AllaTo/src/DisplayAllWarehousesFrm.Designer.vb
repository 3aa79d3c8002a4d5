Partial Public Class DisplayAllWarehousesFrm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DisplayAllWarehousesFrm))
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DBGrid1
        '
        Me.DBGrid1.AccessibleDescription = resources.GetString("DBGrid1.AccessibleDescription")
        Me.DBGrid1.AccessibleName = resources.GetString("DBGrid1.AccessibleName")
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.Anchor = CType(resources.GetObject("DBGrid1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.DBGrid1.BackgroundImage = CType(resources.GetObject("DBGrid1.BackgroundImage"), System.Drawing.Image)
        Me.DBGrid1.CaptionFont = CType(resources.GetObject("DBGrid1.CaptionFont"), System.Drawing.Font)
        Me.DBGrid1.CaptionText = resources.GetString("DBGrid1.CaptionText")
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.Dock = CType(resources.GetObject("DBGrid1.Dock"), System.Windows.Forms.DockStyle)
        Me.DBGrid1.Enabled = CType(resources.GetObject("DBGrid1.Enabled"), Boolean)
        Me.DBGrid1.Font = CType(resources.GetObject("DBGrid1.Font"), System.Drawing.Font)
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.ImeMode = CType(resources.GetObject("DBGrid1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.DBGrid1.Location = CType(resources.GetObject("DBGrid1.Location"), System.Drawing.Point)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.RightToLeft = CType(resources.GetObject("DBGrid1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.DBGrid1.Size = CType(resources.GetObject("DBGrid1.Size"), System.Drawing.Size)
        Me.DBGrid1.TabIndex = CType(resources.GetObject("DBGrid1.TabIndex"), Integer)
        Me.DBGrid1.Visible = CType(resources.GetObject("DBGrid1.Visible"), Boolean)
        '
        'DisplayAllWarehousesFrm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.DBGrid1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "DisplayAllWarehousesFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region 'Windows Form Designer generated code 

End Class
