Option Strict Off
Option Explicit On
Partial Class ChangeDefaultWarehouse
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChangeDefaultWarehouse))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ChangeCmd = New System.Windows.Forms.Button
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.CurrentDefaultWarehouseLbl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ChangeCmd
        '
        Me.ChangeCmd.AccessibleDescription = resources.GetString("ChangeCmd.AccessibleDescription")
        Me.ChangeCmd.AccessibleName = resources.GetString("ChangeCmd.AccessibleName")
        Me.ChangeCmd.Anchor = CType(resources.GetObject("ChangeCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ChangeCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ChangeCmd.BackgroundImage = CType(resources.GetObject("ChangeCmd.BackgroundImage"), System.Drawing.Image)
        Me.ChangeCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChangeCmd.Dock = CType(resources.GetObject("ChangeCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.ChangeCmd.Enabled = CType(resources.GetObject("ChangeCmd.Enabled"), Boolean)
        Me.ChangeCmd.FlatStyle = CType(resources.GetObject("ChangeCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ChangeCmd.Font = CType(resources.GetObject("ChangeCmd.Font"), System.Drawing.Font)
        Me.ChangeCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChangeCmd.Image = CType(resources.GetObject("ChangeCmd.Image"), System.Drawing.Image)
        Me.ChangeCmd.ImageAlign = CType(resources.GetObject("ChangeCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ChangeCmd.ImageIndex = CType(resources.GetObject("ChangeCmd.ImageIndex"), Integer)
        Me.ChangeCmd.ImeMode = CType(resources.GetObject("ChangeCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ChangeCmd.Location = CType(resources.GetObject("ChangeCmd.Location"), System.Drawing.Point)
        Me.ChangeCmd.Name = "ChangeCmd"
        Me.ChangeCmd.RightToLeft = CType(resources.GetObject("ChangeCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ChangeCmd.Size = CType(resources.GetObject("ChangeCmd.Size"), System.Drawing.Size)
        Me.ChangeCmd.TabIndex = CType(resources.GetObject("ChangeCmd.TabIndex"), Integer)
        Me.ChangeCmd.Text = resources.GetString("ChangeCmd.Text")
        Me.ChangeCmd.TextAlign = CType(resources.GetObject("ChangeCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ChangeCmd, resources.GetString("ChangeCmd.ToolTip"))
        Me.ChangeCmd.Visible = CType(resources.GetObject("ChangeCmd.Visible"), Boolean)
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.AccessibleDescription = resources.GetString("WarehouseCmb.AccessibleDescription")
        Me.WarehouseCmb.AccessibleName = resources.GetString("WarehouseCmb.AccessibleName")
        Me.WarehouseCmb.Anchor = CType(resources.GetObject("WarehouseCmb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.WarehouseCmb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WarehouseCmb.BackgroundImage = CType(resources.GetObject("WarehouseCmb.BackgroundImage"), System.Drawing.Image)
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.Dock = CType(resources.GetObject("WarehouseCmb.Dock"), System.Windows.Forms.DockStyle)
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WarehouseCmb.Enabled = CType(resources.GetObject("WarehouseCmb.Enabled"), Boolean)
        Me.WarehouseCmb.Font = CType(resources.GetObject("WarehouseCmb.Font"), System.Drawing.Font)
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.ImeMode = CType(resources.GetObject("WarehouseCmb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.WarehouseCmb.IntegralHeight = CType(resources.GetObject("WarehouseCmb.IntegralHeight"), Boolean)
        Me.WarehouseCmb.ItemHeight = CType(resources.GetObject("WarehouseCmb.ItemHeight"), Integer)
        Me.WarehouseCmb.Location = CType(resources.GetObject("WarehouseCmb.Location"), System.Drawing.Point)
        Me.WarehouseCmb.MaxDropDownItems = CType(resources.GetObject("WarehouseCmb.MaxDropDownItems"), Integer)
        Me.WarehouseCmb.MaxLength = CType(resources.GetObject("WarehouseCmb.MaxLength"), Integer)
        Me.WarehouseCmb.Name = "WarehouseCmb"
        Me.WarehouseCmb.RightToLeft = CType(resources.GetObject("WarehouseCmb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.WarehouseCmb.Size = CType(resources.GetObject("WarehouseCmb.Size"), System.Drawing.Size)
        Me.WarehouseCmb.TabIndex = CType(resources.GetObject("WarehouseCmb.TabIndex"), Integer)
        Me.WarehouseCmb.Text = resources.GetString("WarehouseCmb.Text")
        Me.ToolTip1.SetToolTip(Me.WarehouseCmb, resources.GetString("WarehouseCmb.ToolTip"))
        Me.WarehouseCmb.Visible = CType(resources.GetObject("WarehouseCmb.Visible"), Boolean)
        '
        'CurrentDefaultWarehouseLbl
        '
        Me.CurrentDefaultWarehouseLbl.AccessibleDescription = resources.GetString("CurrentDefaultWarehouseLbl.AccessibleDescription")
        Me.CurrentDefaultWarehouseLbl.AccessibleName = resources.GetString("CurrentDefaultWarehouseLbl.AccessibleName")
        Me.CurrentDefaultWarehouseLbl.Anchor = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CurrentDefaultWarehouseLbl.AutoSize = CType(resources.GetObject("CurrentDefaultWarehouseLbl.AutoSize"), Boolean)
        Me.CurrentDefaultWarehouseLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CurrentDefaultWarehouseLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrentDefaultWarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CurrentDefaultWarehouseLbl.Dock = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.CurrentDefaultWarehouseLbl.Enabled = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Enabled"), Boolean)
        Me.CurrentDefaultWarehouseLbl.Font = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Font"), System.Drawing.Font)
        Me.CurrentDefaultWarehouseLbl.ForeColor = System.Drawing.Color.Red
        Me.CurrentDefaultWarehouseLbl.Image = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Image"), System.Drawing.Image)
        Me.CurrentDefaultWarehouseLbl.ImageAlign = CType(resources.GetObject("CurrentDefaultWarehouseLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CurrentDefaultWarehouseLbl.ImageIndex = CType(resources.GetObject("CurrentDefaultWarehouseLbl.ImageIndex"), Integer)
        Me.CurrentDefaultWarehouseLbl.ImeMode = CType(resources.GetObject("CurrentDefaultWarehouseLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CurrentDefaultWarehouseLbl.Location = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Location"), System.Drawing.Point)
        Me.CurrentDefaultWarehouseLbl.Name = "CurrentDefaultWarehouseLbl"
        Me.CurrentDefaultWarehouseLbl.RightToLeft = CType(resources.GetObject("CurrentDefaultWarehouseLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CurrentDefaultWarehouseLbl.Size = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Size"), System.Drawing.Size)
        Me.CurrentDefaultWarehouseLbl.TabIndex = CType(resources.GetObject("CurrentDefaultWarehouseLbl.TabIndex"), Integer)
        Me.CurrentDefaultWarehouseLbl.Text = resources.GetString("CurrentDefaultWarehouseLbl.Text")
        Me.CurrentDefaultWarehouseLbl.TextAlign = CType(resources.GetObject("CurrentDefaultWarehouseLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.CurrentDefaultWarehouseLbl, resources.GetString("CurrentDefaultWarehouseLbl.ToolTip"))
        Me.CurrentDefaultWarehouseLbl.Visible = CType(resources.GetObject("CurrentDefaultWarehouseLbl.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.AccessibleDescription = resources.GetString("WarehouseLbl.AccessibleDescription")
        Me.WarehouseLbl.AccessibleName = resources.GetString("WarehouseLbl.AccessibleName")
        Me.WarehouseLbl.Anchor = CType(resources.GetObject("WarehouseLbl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.WarehouseLbl.AutoSize = CType(resources.GetObject("WarehouseLbl.AutoSize"), Boolean)
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseLbl.Dock = CType(resources.GetObject("WarehouseLbl.Dock"), System.Windows.Forms.DockStyle)
        Me.WarehouseLbl.Enabled = CType(resources.GetObject("WarehouseLbl.Enabled"), Boolean)
        Me.WarehouseLbl.Font = CType(resources.GetObject("WarehouseLbl.Font"), System.Drawing.Font)
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Image = CType(resources.GetObject("WarehouseLbl.Image"), System.Drawing.Image)
        Me.WarehouseLbl.ImageAlign = CType(resources.GetObject("WarehouseLbl.ImageAlign"), System.Drawing.ContentAlignment)
        Me.WarehouseLbl.ImageIndex = CType(resources.GetObject("WarehouseLbl.ImageIndex"), Integer)
        Me.WarehouseLbl.ImeMode = CType(resources.GetObject("WarehouseLbl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.WarehouseLbl.Location = CType(resources.GetObject("WarehouseLbl.Location"), System.Drawing.Point)
        Me.WarehouseLbl.Name = "WarehouseLbl"
        Me.WarehouseLbl.RightToLeft = CType(resources.GetObject("WarehouseLbl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.WarehouseLbl.Size = CType(resources.GetObject("WarehouseLbl.Size"), System.Drawing.Size)
        Me.WarehouseLbl.TabIndex = CType(resources.GetObject("WarehouseLbl.TabIndex"), Integer)
        Me.WarehouseLbl.Text = resources.GetString("WarehouseLbl.Text")
        Me.WarehouseLbl.TextAlign = CType(resources.GetObject("WarehouseLbl.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.WarehouseLbl, resources.GetString("WarehouseLbl.ToolTip"))
        Me.WarehouseLbl.Visible = CType(resources.GetObject("WarehouseLbl.Visible"), Boolean)
        '
        'ChangeDefaultWarehouse
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ChangeCmd)
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.CurrentDefaultWarehouseLbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ChangeDefaultWarehouse"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ChangeCmd As System.Windows.Forms.Button
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents CurrentDefaultWarehouseLbl As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
#End Region
End Class
