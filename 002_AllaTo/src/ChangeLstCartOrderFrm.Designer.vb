Option Strict Off
Option Explicit On
Partial Friend Class ChangeLstCartOrderFrm
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChangeLstCartOrderFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.CartOrderNumTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'SaveCmd
        '
        Me.SaveCmd.AccessibleDescription = resources.GetString("SaveCmd.AccessibleDescription")
        Me.SaveCmd.AccessibleName = resources.GetString("SaveCmd.AccessibleName")
        Me.SaveCmd.Anchor = CType(resources.GetObject("SaveCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SaveCmd.BackColor = System.Drawing.SystemColors.Control
        Me.SaveCmd.BackgroundImage = CType(resources.GetObject("SaveCmd.BackgroundImage"), System.Drawing.Image)
        Me.SaveCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveCmd.Dock = CType(resources.GetObject("SaveCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.SaveCmd.Enabled = CType(resources.GetObject("SaveCmd.Enabled"), Boolean)
        Me.SaveCmd.FlatStyle = CType(resources.GetObject("SaveCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SaveCmd.Font = CType(resources.GetObject("SaveCmd.Font"), System.Drawing.Font)
        Me.SaveCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveCmd.Image = CType(resources.GetObject("SaveCmd.Image"), System.Drawing.Image)
        Me.SaveCmd.ImageAlign = CType(resources.GetObject("SaveCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SaveCmd.ImageIndex = CType(resources.GetObject("SaveCmd.ImageIndex"), Integer)
        Me.SaveCmd.ImeMode = CType(resources.GetObject("SaveCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SaveCmd.Location = CType(resources.GetObject("SaveCmd.Location"), System.Drawing.Point)
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.RightToLeft = CType(resources.GetObject("SaveCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SaveCmd.Size = CType(resources.GetObject("SaveCmd.Size"), System.Drawing.Size)
        Me.SaveCmd.TabIndex = CType(resources.GetObject("SaveCmd.TabIndex"), Integer)
        Me.SaveCmd.Text = resources.GetString("SaveCmd.Text")
        Me.SaveCmd.TextAlign = CType(resources.GetObject("SaveCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.SaveCmd, resources.GetString("SaveCmd.ToolTip"))
        Me.SaveCmd.Visible = CType(resources.GetObject("SaveCmd.Visible"), Boolean)
        '
        'CartOrderNumTxt
        '
        Me.CartOrderNumTxt.AcceptsReturn = True
        Me.CartOrderNumTxt.AccessibleDescription = resources.GetString("CartOrderNumTxt.AccessibleDescription")
        Me.CartOrderNumTxt.AccessibleName = resources.GetString("CartOrderNumTxt.AccessibleName")
        Me.CartOrderNumTxt.Anchor = CType(resources.GetObject("CartOrderNumTxt.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CartOrderNumTxt.AutoSize = CType(resources.GetObject("CartOrderNumTxt.AutoSize"), Boolean)
        Me.CartOrderNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CartOrderNumTxt.BackgroundImage = CType(resources.GetObject("CartOrderNumTxt.BackgroundImage"), System.Drawing.Image)
        Me.CartOrderNumTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CartOrderNumTxt.Dock = CType(resources.GetObject("CartOrderNumTxt.Dock"), System.Windows.Forms.DockStyle)
        Me.CartOrderNumTxt.Enabled = CType(resources.GetObject("CartOrderNumTxt.Enabled"), Boolean)
        Me.CartOrderNumTxt.Font = CType(resources.GetObject("CartOrderNumTxt.Font"), System.Drawing.Font)
        Me.CartOrderNumTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CartOrderNumTxt.ImeMode = CType(resources.GetObject("CartOrderNumTxt.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CartOrderNumTxt.Location = CType(resources.GetObject("CartOrderNumTxt.Location"), System.Drawing.Point)
        Me.CartOrderNumTxt.MaxLength = CType(resources.GetObject("CartOrderNumTxt.MaxLength"), Integer)
        Me.CartOrderNumTxt.Multiline = CType(resources.GetObject("CartOrderNumTxt.Multiline"), Boolean)
        Me.CartOrderNumTxt.Name = "CartOrderNumTxt"
        Me.CartOrderNumTxt.PasswordChar = CType(resources.GetObject("CartOrderNumTxt.PasswordChar"), Char)
        Me.CartOrderNumTxt.RightToLeft = CType(resources.GetObject("CartOrderNumTxt.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CartOrderNumTxt.ScrollBars = CType(resources.GetObject("CartOrderNumTxt.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CartOrderNumTxt.Size = CType(resources.GetObject("CartOrderNumTxt.Size"), System.Drawing.Size)
        Me.CartOrderNumTxt.TabIndex = CType(resources.GetObject("CartOrderNumTxt.TabIndex"), Integer)
        Me.CartOrderNumTxt.Text = resources.GetString("CartOrderNumTxt.Text")
        Me.CartOrderNumTxt.TextAlign = CType(resources.GetObject("CartOrderNumTxt.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ToolTip1.SetToolTip(Me.CartOrderNumTxt, resources.GetString("CartOrderNumTxt.ToolTip"))
        Me.CartOrderNumTxt.Visible = CType(resources.GetObject("CartOrderNumTxt.Visible"), Boolean)
        Me.CartOrderNumTxt.WordWrap = CType(resources.GetObject("CartOrderNumTxt.WordWrap"), Boolean)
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
        'ChangeLstCartOrderFrm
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
        Me.Controls.Add(Me.SaveCmd)
        Me.Controls.Add(Me.CartOrderNumTxt)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ChangeLstCartOrderFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ResumeLayout(False)

    End Sub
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
	Public WithEvents SaveCmd As System.Windows.Forms.Button
	Public WithEvents CartOrderNumTxt As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region 
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As ChangeLstCartOrderFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As ChangeLstCartOrderFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ChangeLstCartOrderFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ChangeLstCartOrderFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region 
End Class
