Partial Class DbOwnerConnectionFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents ConnStrLbl5 As System.Windows.Forms.Label
    Public WithEvents ConnStrLbl4 As System.Windows.Forms.Label
    Public WithEvents ConnStrLbl3 As System.Windows.Forms.Label
    Public WithEvents ConnStrLbl2 As System.Windows.Forms.Label
    Friend WithEvents TestAndSaveCmd As System.Windows.Forms.Button
    Public WithEvents ConnStr5 As System.Windows.Forms.TextBox
    Public WithEvents ConnStr4 As System.Windows.Forms.TextBox
    Public WithEvents ConnStr3 As System.Windows.Forms.TextBox
    Public WithEvents ConnStr2 As System.Windows.Forms.TextBox
    Public WithEvents ConnStr1 As System.Windows.Forms.TextBox
    Public WithEvents ConnStrLbl1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DbOwnerConnectionFrm))
        Me.ConnStrLbl5 = New System.Windows.Forms.Label
        Me.ConnStrLbl4 = New System.Windows.Forms.Label
        Me.ConnStrLbl3 = New System.Windows.Forms.Label
        Me.ConnStrLbl2 = New System.Windows.Forms.Label
        Me.ConnStr5 = New System.Windows.Forms.TextBox
        Me.ConnStr4 = New System.Windows.Forms.TextBox
        Me.ConnStr3 = New System.Windows.Forms.TextBox
        Me.ConnStr2 = New System.Windows.Forms.TextBox
        Me.ConnStr1 = New System.Windows.Forms.TextBox
        Me.ConnStrLbl1 = New System.Windows.Forms.Label
        Me.TestAndSaveCmd = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'ConnStrLbl5
        '
        Me.ConnStrLbl5.AccessibleDescription = resources.GetString("ConnStrLbl5.AccessibleDescription")
        Me.ConnStrLbl5.AccessibleName = resources.GetString("ConnStrLbl5.AccessibleName")
        Me.ConnStrLbl5.Anchor = CType(resources.GetObject("ConnStrLbl5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStrLbl5.AutoSize = CType(resources.GetObject("ConnStrLbl5.AutoSize"), Boolean)
        Me.ConnStrLbl5.BackColor = System.Drawing.SystemColors.Control
        Me.ConnStrLbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConnStrLbl5.Dock = CType(resources.GetObject("ConnStrLbl5.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStrLbl5.Enabled = CType(resources.GetObject("ConnStrLbl5.Enabled"), Boolean)
        Me.ConnStrLbl5.Font = CType(resources.GetObject("ConnStrLbl5.Font"), System.Drawing.Font)
        Me.ConnStrLbl5.ForeColor = System.Drawing.Color.Red
        Me.ConnStrLbl5.Image = CType(resources.GetObject("ConnStrLbl5.Image"), System.Drawing.Image)
        Me.ConnStrLbl5.ImageAlign = CType(resources.GetObject("ConnStrLbl5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl5.ImageIndex = CType(resources.GetObject("ConnStrLbl5.ImageIndex"), Integer)
        Me.ConnStrLbl5.ImeMode = CType(resources.GetObject("ConnStrLbl5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStrLbl5.Location = CType(resources.GetObject("ConnStrLbl5.Location"), System.Drawing.Point)
        Me.ConnStrLbl5.Name = "ConnStrLbl5"
        Me.ConnStrLbl5.RightToLeft = CType(resources.GetObject("ConnStrLbl5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStrLbl5.Size = CType(resources.GetObject("ConnStrLbl5.Size"), System.Drawing.Size)
        Me.ConnStrLbl5.TabIndex = CType(resources.GetObject("ConnStrLbl5.TabIndex"), Integer)
        Me.ConnStrLbl5.Text = resources.GetString("ConnStrLbl5.Text")
        Me.ConnStrLbl5.TextAlign = CType(resources.GetObject("ConnStrLbl5.TextAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl5.Visible = CType(resources.GetObject("ConnStrLbl5.Visible"), Boolean)
        '
        'ConnStrLbl4
        '
        Me.ConnStrLbl4.AccessibleDescription = resources.GetString("ConnStrLbl4.AccessibleDescription")
        Me.ConnStrLbl4.AccessibleName = resources.GetString("ConnStrLbl4.AccessibleName")
        Me.ConnStrLbl4.Anchor = CType(resources.GetObject("ConnStrLbl4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStrLbl4.AutoSize = CType(resources.GetObject("ConnStrLbl4.AutoSize"), Boolean)
        Me.ConnStrLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.ConnStrLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConnStrLbl4.Dock = CType(resources.GetObject("ConnStrLbl4.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStrLbl4.Enabled = CType(resources.GetObject("ConnStrLbl4.Enabled"), Boolean)
        Me.ConnStrLbl4.Font = CType(resources.GetObject("ConnStrLbl4.Font"), System.Drawing.Font)
        Me.ConnStrLbl4.ForeColor = System.Drawing.Color.Red
        Me.ConnStrLbl4.Image = CType(resources.GetObject("ConnStrLbl4.Image"), System.Drawing.Image)
        Me.ConnStrLbl4.ImageAlign = CType(resources.GetObject("ConnStrLbl4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl4.ImageIndex = CType(resources.GetObject("ConnStrLbl4.ImageIndex"), Integer)
        Me.ConnStrLbl4.ImeMode = CType(resources.GetObject("ConnStrLbl4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStrLbl4.Location = CType(resources.GetObject("ConnStrLbl4.Location"), System.Drawing.Point)
        Me.ConnStrLbl4.Name = "ConnStrLbl4"
        Me.ConnStrLbl4.RightToLeft = CType(resources.GetObject("ConnStrLbl4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStrLbl4.Size = CType(resources.GetObject("ConnStrLbl4.Size"), System.Drawing.Size)
        Me.ConnStrLbl4.TabIndex = CType(resources.GetObject("ConnStrLbl4.TabIndex"), Integer)
        Me.ConnStrLbl4.Text = resources.GetString("ConnStrLbl4.Text")
        Me.ConnStrLbl4.TextAlign = CType(resources.GetObject("ConnStrLbl4.TextAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl4.Visible = CType(resources.GetObject("ConnStrLbl4.Visible"), Boolean)
        '
        'ConnStrLbl3
        '
        Me.ConnStrLbl3.AccessibleDescription = resources.GetString("ConnStrLbl3.AccessibleDescription")
        Me.ConnStrLbl3.AccessibleName = resources.GetString("ConnStrLbl3.AccessibleName")
        Me.ConnStrLbl3.Anchor = CType(resources.GetObject("ConnStrLbl3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStrLbl3.AutoSize = CType(resources.GetObject("ConnStrLbl3.AutoSize"), Boolean)
        Me.ConnStrLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.ConnStrLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConnStrLbl3.Dock = CType(resources.GetObject("ConnStrLbl3.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStrLbl3.Enabled = CType(resources.GetObject("ConnStrLbl3.Enabled"), Boolean)
        Me.ConnStrLbl3.Font = CType(resources.GetObject("ConnStrLbl3.Font"), System.Drawing.Font)
        Me.ConnStrLbl3.ForeColor = System.Drawing.Color.Red
        Me.ConnStrLbl3.Image = CType(resources.GetObject("ConnStrLbl3.Image"), System.Drawing.Image)
        Me.ConnStrLbl3.ImageAlign = CType(resources.GetObject("ConnStrLbl3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl3.ImageIndex = CType(resources.GetObject("ConnStrLbl3.ImageIndex"), Integer)
        Me.ConnStrLbl3.ImeMode = CType(resources.GetObject("ConnStrLbl3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStrLbl3.Location = CType(resources.GetObject("ConnStrLbl3.Location"), System.Drawing.Point)
        Me.ConnStrLbl3.Name = "ConnStrLbl3"
        Me.ConnStrLbl3.RightToLeft = CType(resources.GetObject("ConnStrLbl3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStrLbl3.Size = CType(resources.GetObject("ConnStrLbl3.Size"), System.Drawing.Size)
        Me.ConnStrLbl3.TabIndex = CType(resources.GetObject("ConnStrLbl3.TabIndex"), Integer)
        Me.ConnStrLbl3.Text = resources.GetString("ConnStrLbl3.Text")
        Me.ConnStrLbl3.TextAlign = CType(resources.GetObject("ConnStrLbl3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl3.Visible = CType(resources.GetObject("ConnStrLbl3.Visible"), Boolean)
        '
        'ConnStrLbl2
        '
        Me.ConnStrLbl2.AccessibleDescription = resources.GetString("ConnStrLbl2.AccessibleDescription")
        Me.ConnStrLbl2.AccessibleName = resources.GetString("ConnStrLbl2.AccessibleName")
        Me.ConnStrLbl2.Anchor = CType(resources.GetObject("ConnStrLbl2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStrLbl2.AutoSize = CType(resources.GetObject("ConnStrLbl2.AutoSize"), Boolean)
        Me.ConnStrLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.ConnStrLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConnStrLbl2.Dock = CType(resources.GetObject("ConnStrLbl2.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStrLbl2.Enabled = CType(resources.GetObject("ConnStrLbl2.Enabled"), Boolean)
        Me.ConnStrLbl2.Font = CType(resources.GetObject("ConnStrLbl2.Font"), System.Drawing.Font)
        Me.ConnStrLbl2.ForeColor = System.Drawing.Color.Red
        Me.ConnStrLbl2.Image = CType(resources.GetObject("ConnStrLbl2.Image"), System.Drawing.Image)
        Me.ConnStrLbl2.ImageAlign = CType(resources.GetObject("ConnStrLbl2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl2.ImageIndex = CType(resources.GetObject("ConnStrLbl2.ImageIndex"), Integer)
        Me.ConnStrLbl2.ImeMode = CType(resources.GetObject("ConnStrLbl2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStrLbl2.Location = CType(resources.GetObject("ConnStrLbl2.Location"), System.Drawing.Point)
        Me.ConnStrLbl2.Name = "ConnStrLbl2"
        Me.ConnStrLbl2.RightToLeft = CType(resources.GetObject("ConnStrLbl2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStrLbl2.Size = CType(resources.GetObject("ConnStrLbl2.Size"), System.Drawing.Size)
        Me.ConnStrLbl2.TabIndex = CType(resources.GetObject("ConnStrLbl2.TabIndex"), Integer)
        Me.ConnStrLbl2.Text = resources.GetString("ConnStrLbl2.Text")
        Me.ConnStrLbl2.TextAlign = CType(resources.GetObject("ConnStrLbl2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl2.Visible = CType(resources.GetObject("ConnStrLbl2.Visible"), Boolean)
        '
        'ConnStr5
        '
        Me.ConnStr5.AccessibleDescription = resources.GetString("ConnStr5.AccessibleDescription")
        Me.ConnStr5.AccessibleName = resources.GetString("ConnStr5.AccessibleName")
        Me.ConnStr5.Anchor = CType(resources.GetObject("ConnStr5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStr5.AutoSize = CType(resources.GetObject("ConnStr5.AutoSize"), Boolean)
        Me.ConnStr5.BackColor = System.Drawing.SystemColors.Window
        Me.ConnStr5.BackgroundImage = CType(resources.GetObject("ConnStr5.BackgroundImage"), System.Drawing.Image)
        Me.ConnStr5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ConnStr5.Dock = CType(resources.GetObject("ConnStr5.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStr5.Enabled = CType(resources.GetObject("ConnStr5.Enabled"), Boolean)
        Me.ConnStr5.Font = CType(resources.GetObject("ConnStr5.Font"), System.Drawing.Font)
        Me.ConnStr5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConnStr5.ImeMode = CType(resources.GetObject("ConnStr5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStr5.Location = CType(resources.GetObject("ConnStr5.Location"), System.Drawing.Point)
        Me.ConnStr5.MaxLength = CType(resources.GetObject("ConnStr5.MaxLength"), Integer)
        Me.ConnStr5.Multiline = CType(resources.GetObject("ConnStr5.Multiline"), Boolean)
        Me.ConnStr5.Name = "ConnStr5"
        Me.ConnStr5.PasswordChar = CType(resources.GetObject("ConnStr5.PasswordChar"), Char)
        Me.ConnStr5.ReadOnly = True
        Me.ConnStr5.RightToLeft = CType(resources.GetObject("ConnStr5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStr5.ScrollBars = CType(resources.GetObject("ConnStr5.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ConnStr5.Size = CType(resources.GetObject("ConnStr5.Size"), System.Drawing.Size)
        Me.ConnStr5.TabIndex = CType(resources.GetObject("ConnStr5.TabIndex"), Integer)
        Me.ConnStr5.Text = resources.GetString("ConnStr5.Text")
        Me.ConnStr5.TextAlign = CType(resources.GetObject("ConnStr5.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ConnStr5.Visible = CType(resources.GetObject("ConnStr5.Visible"), Boolean)
        Me.ConnStr5.WordWrap = CType(resources.GetObject("ConnStr5.WordWrap"), Boolean)
        '
        'ConnStr4
        '
        Me.ConnStr4.AccessibleDescription = resources.GetString("ConnStr4.AccessibleDescription")
        Me.ConnStr4.AccessibleName = resources.GetString("ConnStr4.AccessibleName")
        Me.ConnStr4.Anchor = CType(resources.GetObject("ConnStr4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStr4.AutoSize = CType(resources.GetObject("ConnStr4.AutoSize"), Boolean)
        Me.ConnStr4.BackColor = System.Drawing.SystemColors.Window
        Me.ConnStr4.BackgroundImage = CType(resources.GetObject("ConnStr4.BackgroundImage"), System.Drawing.Image)
        Me.ConnStr4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ConnStr4.Dock = CType(resources.GetObject("ConnStr4.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStr4.Enabled = CType(resources.GetObject("ConnStr4.Enabled"), Boolean)
        Me.ConnStr4.Font = CType(resources.GetObject("ConnStr4.Font"), System.Drawing.Font)
        Me.ConnStr4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConnStr4.ImeMode = CType(resources.GetObject("ConnStr4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStr4.Location = CType(resources.GetObject("ConnStr4.Location"), System.Drawing.Point)
        Me.ConnStr4.MaxLength = CType(resources.GetObject("ConnStr4.MaxLength"), Integer)
        Me.ConnStr4.Multiline = CType(resources.GetObject("ConnStr4.Multiline"), Boolean)
        Me.ConnStr4.Name = "ConnStr4"
        Me.ConnStr4.PasswordChar = CType(resources.GetObject("ConnStr4.PasswordChar"), Char)
        Me.ConnStr4.ReadOnly = True
        Me.ConnStr4.RightToLeft = CType(resources.GetObject("ConnStr4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStr4.ScrollBars = CType(resources.GetObject("ConnStr4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ConnStr4.Size = CType(resources.GetObject("ConnStr4.Size"), System.Drawing.Size)
        Me.ConnStr4.TabIndex = CType(resources.GetObject("ConnStr4.TabIndex"), Integer)
        Me.ConnStr4.Text = resources.GetString("ConnStr4.Text")
        Me.ConnStr4.TextAlign = CType(resources.GetObject("ConnStr4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ConnStr4.Visible = CType(resources.GetObject("ConnStr4.Visible"), Boolean)
        Me.ConnStr4.WordWrap = CType(resources.GetObject("ConnStr4.WordWrap"), Boolean)
        '
        'ConnStr3
        '
        Me.ConnStr3.AccessibleDescription = resources.GetString("ConnStr3.AccessibleDescription")
        Me.ConnStr3.AccessibleName = resources.GetString("ConnStr3.AccessibleName")
        Me.ConnStr3.Anchor = CType(resources.GetObject("ConnStr3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStr3.AutoSize = CType(resources.GetObject("ConnStr3.AutoSize"), Boolean)
        Me.ConnStr3.BackColor = System.Drawing.SystemColors.Window
        Me.ConnStr3.BackgroundImage = CType(resources.GetObject("ConnStr3.BackgroundImage"), System.Drawing.Image)
        Me.ConnStr3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ConnStr3.Dock = CType(resources.GetObject("ConnStr3.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStr3.Enabled = CType(resources.GetObject("ConnStr3.Enabled"), Boolean)
        Me.ConnStr3.Font = CType(resources.GetObject("ConnStr3.Font"), System.Drawing.Font)
        Me.ConnStr3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConnStr3.ImeMode = CType(resources.GetObject("ConnStr3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStr3.Location = CType(resources.GetObject("ConnStr3.Location"), System.Drawing.Point)
        Me.ConnStr3.MaxLength = CType(resources.GetObject("ConnStr3.MaxLength"), Integer)
        Me.ConnStr3.Multiline = CType(resources.GetObject("ConnStr3.Multiline"), Boolean)
        Me.ConnStr3.Name = "ConnStr3"
        Me.ConnStr3.PasswordChar = CType(resources.GetObject("ConnStr3.PasswordChar"), Char)
        Me.ConnStr3.ReadOnly = True
        Me.ConnStr3.RightToLeft = CType(resources.GetObject("ConnStr3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStr3.ScrollBars = CType(resources.GetObject("ConnStr3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ConnStr3.Size = CType(resources.GetObject("ConnStr3.Size"), System.Drawing.Size)
        Me.ConnStr3.TabIndex = CType(resources.GetObject("ConnStr3.TabIndex"), Integer)
        Me.ConnStr3.Text = resources.GetString("ConnStr3.Text")
        Me.ConnStr3.TextAlign = CType(resources.GetObject("ConnStr3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ConnStr3.Visible = CType(resources.GetObject("ConnStr3.Visible"), Boolean)
        Me.ConnStr3.WordWrap = CType(resources.GetObject("ConnStr3.WordWrap"), Boolean)
        '
        'ConnStr2
        '
        Me.ConnStr2.AccessibleDescription = resources.GetString("ConnStr2.AccessibleDescription")
        Me.ConnStr2.AccessibleName = resources.GetString("ConnStr2.AccessibleName")
        Me.ConnStr2.Anchor = CType(resources.GetObject("ConnStr2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStr2.AutoSize = CType(resources.GetObject("ConnStr2.AutoSize"), Boolean)
        Me.ConnStr2.BackColor = System.Drawing.SystemColors.Window
        Me.ConnStr2.BackgroundImage = CType(resources.GetObject("ConnStr2.BackgroundImage"), System.Drawing.Image)
        Me.ConnStr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ConnStr2.Dock = CType(resources.GetObject("ConnStr2.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStr2.Enabled = CType(resources.GetObject("ConnStr2.Enabled"), Boolean)
        Me.ConnStr2.Font = CType(resources.GetObject("ConnStr2.Font"), System.Drawing.Font)
        Me.ConnStr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConnStr2.ImeMode = CType(resources.GetObject("ConnStr2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStr2.Location = CType(resources.GetObject("ConnStr2.Location"), System.Drawing.Point)
        Me.ConnStr2.MaxLength = CType(resources.GetObject("ConnStr2.MaxLength"), Integer)
        Me.ConnStr2.Multiline = CType(resources.GetObject("ConnStr2.Multiline"), Boolean)
        Me.ConnStr2.Name = "ConnStr2"
        Me.ConnStr2.PasswordChar = CType(resources.GetObject("ConnStr2.PasswordChar"), Char)
        Me.ConnStr2.ReadOnly = True
        Me.ConnStr2.RightToLeft = CType(resources.GetObject("ConnStr2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStr2.ScrollBars = CType(resources.GetObject("ConnStr2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ConnStr2.Size = CType(resources.GetObject("ConnStr2.Size"), System.Drawing.Size)
        Me.ConnStr2.TabIndex = CType(resources.GetObject("ConnStr2.TabIndex"), Integer)
        Me.ConnStr2.Text = resources.GetString("ConnStr2.Text")
        Me.ConnStr2.TextAlign = CType(resources.GetObject("ConnStr2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ConnStr2.Visible = CType(resources.GetObject("ConnStr2.Visible"), Boolean)
        Me.ConnStr2.WordWrap = CType(resources.GetObject("ConnStr2.WordWrap"), Boolean)
        '
        'ConnStr1
        '
        Me.ConnStr1.AccessibleDescription = resources.GetString("ConnStr1.AccessibleDescription")
        Me.ConnStr1.AccessibleName = resources.GetString("ConnStr1.AccessibleName")
        Me.ConnStr1.Anchor = CType(resources.GetObject("ConnStr1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStr1.AutoSize = CType(resources.GetObject("ConnStr1.AutoSize"), Boolean)
        Me.ConnStr1.BackColor = System.Drawing.SystemColors.Window
        Me.ConnStr1.BackgroundImage = CType(resources.GetObject("ConnStr1.BackgroundImage"), System.Drawing.Image)
        Me.ConnStr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ConnStr1.Dock = CType(resources.GetObject("ConnStr1.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStr1.Enabled = CType(resources.GetObject("ConnStr1.Enabled"), Boolean)
        Me.ConnStr1.Font = CType(resources.GetObject("ConnStr1.Font"), System.Drawing.Font)
        Me.ConnStr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConnStr1.ImeMode = CType(resources.GetObject("ConnStr1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStr1.Location = CType(resources.GetObject("ConnStr1.Location"), System.Drawing.Point)
        Me.ConnStr1.MaxLength = CType(resources.GetObject("ConnStr1.MaxLength"), Integer)
        Me.ConnStr1.Multiline = CType(resources.GetObject("ConnStr1.Multiline"), Boolean)
        Me.ConnStr1.Name = "ConnStr1"
        Me.ConnStr1.PasswordChar = CType(resources.GetObject("ConnStr1.PasswordChar"), Char)
        Me.ConnStr1.ReadOnly = True
        Me.ConnStr1.RightToLeft = CType(resources.GetObject("ConnStr1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStr1.ScrollBars = CType(resources.GetObject("ConnStr1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.ConnStr1.Size = CType(resources.GetObject("ConnStr1.Size"), System.Drawing.Size)
        Me.ConnStr1.TabIndex = CType(resources.GetObject("ConnStr1.TabIndex"), Integer)
        Me.ConnStr1.Text = resources.GetString("ConnStr1.Text")
        Me.ConnStr1.TextAlign = CType(resources.GetObject("ConnStr1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.ConnStr1.Visible = CType(resources.GetObject("ConnStr1.Visible"), Boolean)
        Me.ConnStr1.WordWrap = CType(resources.GetObject("ConnStr1.WordWrap"), Boolean)
        '
        'ConnStrLbl1
        '
        Me.ConnStrLbl1.AccessibleDescription = resources.GetString("ConnStrLbl1.AccessibleDescription")
        Me.ConnStrLbl1.AccessibleName = resources.GetString("ConnStrLbl1.AccessibleName")
        Me.ConnStrLbl1.Anchor = CType(resources.GetObject("ConnStrLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ConnStrLbl1.AutoSize = CType(resources.GetObject("ConnStrLbl1.AutoSize"), Boolean)
        Me.ConnStrLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.ConnStrLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConnStrLbl1.Dock = CType(resources.GetObject("ConnStrLbl1.Dock"), System.Windows.Forms.DockStyle)
        Me.ConnStrLbl1.Enabled = CType(resources.GetObject("ConnStrLbl1.Enabled"), Boolean)
        Me.ConnStrLbl1.Font = CType(resources.GetObject("ConnStrLbl1.Font"), System.Drawing.Font)
        Me.ConnStrLbl1.ForeColor = System.Drawing.Color.Red
        Me.ConnStrLbl1.Image = CType(resources.GetObject("ConnStrLbl1.Image"), System.Drawing.Image)
        Me.ConnStrLbl1.ImageAlign = CType(resources.GetObject("ConnStrLbl1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl1.ImageIndex = CType(resources.GetObject("ConnStrLbl1.ImageIndex"), Integer)
        Me.ConnStrLbl1.ImeMode = CType(resources.GetObject("ConnStrLbl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ConnStrLbl1.Location = CType(resources.GetObject("ConnStrLbl1.Location"), System.Drawing.Point)
        Me.ConnStrLbl1.Name = "ConnStrLbl1"
        Me.ConnStrLbl1.RightToLeft = CType(resources.GetObject("ConnStrLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ConnStrLbl1.Size = CType(resources.GetObject("ConnStrLbl1.Size"), System.Drawing.Size)
        Me.ConnStrLbl1.TabIndex = CType(resources.GetObject("ConnStrLbl1.TabIndex"), Integer)
        Me.ConnStrLbl1.Text = resources.GetString("ConnStrLbl1.Text")
        Me.ConnStrLbl1.TextAlign = CType(resources.GetObject("ConnStrLbl1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ConnStrLbl1.Visible = CType(resources.GetObject("ConnStrLbl1.Visible"), Boolean)
        '
        'TestAndSaveCmd
        '
        Me.TestAndSaveCmd.AccessibleDescription = resources.GetString("TestAndSaveCmd.AccessibleDescription")
        Me.TestAndSaveCmd.AccessibleName = resources.GetString("TestAndSaveCmd.AccessibleName")
        Me.TestAndSaveCmd.Anchor = CType(resources.GetObject("TestAndSaveCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TestAndSaveCmd.BackgroundImage = CType(resources.GetObject("TestAndSaveCmd.BackgroundImage"), System.Drawing.Image)
        Me.TestAndSaveCmd.Dock = CType(resources.GetObject("TestAndSaveCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.TestAndSaveCmd.Enabled = CType(resources.GetObject("TestAndSaveCmd.Enabled"), Boolean)
        Me.TestAndSaveCmd.FlatStyle = CType(resources.GetObject("TestAndSaveCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.TestAndSaveCmd.Font = CType(resources.GetObject("TestAndSaveCmd.Font"), System.Drawing.Font)
        Me.TestAndSaveCmd.Image = CType(resources.GetObject("TestAndSaveCmd.Image"), System.Drawing.Image)
        Me.TestAndSaveCmd.ImageAlign = CType(resources.GetObject("TestAndSaveCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.TestAndSaveCmd.ImageIndex = CType(resources.GetObject("TestAndSaveCmd.ImageIndex"), Integer)
        Me.TestAndSaveCmd.ImeMode = CType(resources.GetObject("TestAndSaveCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TestAndSaveCmd.Location = CType(resources.GetObject("TestAndSaveCmd.Location"), System.Drawing.Point)
        Me.TestAndSaveCmd.Name = "TestAndSaveCmd"
        Me.TestAndSaveCmd.RightToLeft = CType(resources.GetObject("TestAndSaveCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TestAndSaveCmd.Size = CType(resources.GetObject("TestAndSaveCmd.Size"), System.Drawing.Size)
        Me.TestAndSaveCmd.TabIndex = CType(resources.GetObject("TestAndSaveCmd.TabIndex"), Integer)
        Me.TestAndSaveCmd.Text = resources.GetString("TestAndSaveCmd.Text")
        Me.TestAndSaveCmd.TextAlign = CType(resources.GetObject("TestAndSaveCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.TestAndSaveCmd.Visible = CType(resources.GetObject("TestAndSaveCmd.Visible"), Boolean)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.AccessibleDescription = resources.GetString("ProgressBar1.AccessibleDescription")
        Me.ProgressBar1.AccessibleName = resources.GetString("ProgressBar1.AccessibleName")
        Me.ProgressBar1.Anchor = CType(resources.GetObject("ProgressBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.BackgroundImage = CType(resources.GetObject("ProgressBar1.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBar1.Dock = CType(resources.GetObject("ProgressBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBar1.Enabled = CType(resources.GetObject("ProgressBar1.Enabled"), Boolean)
        Me.ProgressBar1.Font = CType(resources.GetObject("ProgressBar1.Font"), System.Drawing.Font)
        Me.ProgressBar1.ImeMode = CType(resources.GetObject("ProgressBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBar1.Location = CType(resources.GetObject("ProgressBar1.Location"), System.Drawing.Point)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.RightToLeft = CType(resources.GetObject("ProgressBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBar1.Size = CType(resources.GetObject("ProgressBar1.Size"), System.Drawing.Size)
        Me.ProgressBar1.TabIndex = CType(resources.GetObject("ProgressBar1.TabIndex"), Integer)
        Me.ProgressBar1.Text = resources.GetString("ProgressBar1.Text")
        Me.ProgressBar1.Visible = CType(resources.GetObject("ProgressBar1.Visible"), Boolean)
        '
        'DbOwnerConnectionFrm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TestAndSaveCmd)
        Me.Controls.Add(Me.ConnStrLbl5)
        Me.Controls.Add(Me.ConnStrLbl4)
        Me.Controls.Add(Me.ConnStrLbl3)
        Me.Controls.Add(Me.ConnStrLbl2)
        Me.Controls.Add(Me.ConnStr5)
        Me.Controls.Add(Me.ConnStr4)
        Me.Controls.Add(Me.ConnStr3)
        Me.Controls.Add(Me.ConnStr2)
        Me.Controls.Add(Me.ConnStr1)
        Me.Controls.Add(Me.ConnStrLbl1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "DbOwnerConnectionFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
