<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class GetCustomTxtFieldsFrm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GetCustomTxtFieldsFrm))
        Me.SubmitAndCloseCmd = New System.Windows.Forms.Button
        Me.CancelCmd = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CustomTxt5 = New System.Windows.Forms.TextBox
        Me.CustomLbl5 = New System.Windows.Forms.Label
        Me.CustomTxt4 = New System.Windows.Forms.TextBox
        Me.CustomLbl4 = New System.Windows.Forms.Label
        Me.CustomTxt3 = New System.Windows.Forms.TextBox
        Me.CustomLbl3 = New System.Windows.Forms.Label
        Me.CustomTxt2 = New System.Windows.Forms.TextBox
        Me.CustomLbl2 = New System.Windows.Forms.Label
        Me.CustomTxt1 = New System.Windows.Forms.TextBox
        Me.CustomLbl1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CustomPurchaseTxt4 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLbl4 = New System.Windows.Forms.Label
        Me.CustomPurchaseTxt3 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLbl3 = New System.Windows.Forms.Label
        Me.CustomPurchaseTxt2 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLbl2 = New System.Windows.Forms.Label
        Me.CustomPurchaseTxt1 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLbl1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CustomPurchaseLineTxt4 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLineLbl4 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineTxt3 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLineLbl3 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineTxt2 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLineLbl2 = New System.Windows.Forms.Label
        Me.CustomPurchaseLineTxt1 = New System.Windows.Forms.TextBox
        Me.CustomPurchaseLineLbl1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'SubmitAndCloseCmd
        '
        Me.SubmitAndCloseCmd.AccessibleDescription = resources.GetString("SubmitAndCloseCmd.AccessibleDescription")
        Me.SubmitAndCloseCmd.AccessibleName = resources.GetString("SubmitAndCloseCmd.AccessibleName")
        Me.SubmitAndCloseCmd.Anchor = CType(resources.GetObject("SubmitAndCloseCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SubmitAndCloseCmd.BackColor = System.Drawing.Color.LimeGreen
        Me.SubmitAndCloseCmd.BackgroundImage = CType(resources.GetObject("SubmitAndCloseCmd.BackgroundImage"), System.Drawing.Image)
        Me.SubmitAndCloseCmd.Dock = CType(resources.GetObject("SubmitAndCloseCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.SubmitAndCloseCmd.Enabled = CType(resources.GetObject("SubmitAndCloseCmd.Enabled"), Boolean)
        Me.SubmitAndCloseCmd.FlatStyle = CType(resources.GetObject("SubmitAndCloseCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.SubmitAndCloseCmd.Font = CType(resources.GetObject("SubmitAndCloseCmd.Font"), System.Drawing.Font)
        Me.SubmitAndCloseCmd.Image = CType(resources.GetObject("SubmitAndCloseCmd.Image"), System.Drawing.Image)
        Me.SubmitAndCloseCmd.ImageAlign = CType(resources.GetObject("SubmitAndCloseCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.SubmitAndCloseCmd.ImageIndex = CType(resources.GetObject("SubmitAndCloseCmd.ImageIndex"), Integer)
        Me.SubmitAndCloseCmd.ImeMode = CType(resources.GetObject("SubmitAndCloseCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SubmitAndCloseCmd.Location = CType(resources.GetObject("SubmitAndCloseCmd.Location"), System.Drawing.Point)
        Me.SubmitAndCloseCmd.Name = "SubmitAndCloseCmd"
        Me.SubmitAndCloseCmd.RightToLeft = CType(resources.GetObject("SubmitAndCloseCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SubmitAndCloseCmd.Size = CType(resources.GetObject("SubmitAndCloseCmd.Size"), System.Drawing.Size)
        Me.SubmitAndCloseCmd.TabIndex = CType(resources.GetObject("SubmitAndCloseCmd.TabIndex"), Integer)
        Me.SubmitAndCloseCmd.Text = resources.GetString("SubmitAndCloseCmd.Text")
        Me.SubmitAndCloseCmd.TextAlign = CType(resources.GetObject("SubmitAndCloseCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.SubmitAndCloseCmd.Visible = CType(resources.GetObject("SubmitAndCloseCmd.Visible"), Boolean)
        '
        'CancelCmd
        '
        Me.CancelCmd.AccessibleDescription = resources.GetString("CancelCmd.AccessibleDescription")
        Me.CancelCmd.AccessibleName = resources.GetString("CancelCmd.AccessibleName")
        Me.CancelCmd.Anchor = CType(resources.GetObject("CancelCmd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CancelCmd.BackColor = System.Drawing.Color.LightCoral
        Me.CancelCmd.BackgroundImage = CType(resources.GetObject("CancelCmd.BackgroundImage"), System.Drawing.Image)
        Me.CancelCmd.Dock = CType(resources.GetObject("CancelCmd.Dock"), System.Windows.Forms.DockStyle)
        Me.CancelCmd.Enabled = CType(resources.GetObject("CancelCmd.Enabled"), Boolean)
        Me.CancelCmd.FlatStyle = CType(resources.GetObject("CancelCmd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CancelCmd.Font = CType(resources.GetObject("CancelCmd.Font"), System.Drawing.Font)
        Me.CancelCmd.Image = CType(resources.GetObject("CancelCmd.Image"), System.Drawing.Image)
        Me.CancelCmd.ImageAlign = CType(resources.GetObject("CancelCmd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CancelCmd.ImageIndex = CType(resources.GetObject("CancelCmd.ImageIndex"), Integer)
        Me.CancelCmd.ImeMode = CType(resources.GetObject("CancelCmd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CancelCmd.Location = CType(resources.GetObject("CancelCmd.Location"), System.Drawing.Point)
        Me.CancelCmd.Name = "CancelCmd"
        Me.CancelCmd.RightToLeft = CType(resources.GetObject("CancelCmd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CancelCmd.Size = CType(resources.GetObject("CancelCmd.Size"), System.Drawing.Size)
        Me.CancelCmd.TabIndex = CType(resources.GetObject("CancelCmd.TabIndex"), Integer)
        Me.CancelCmd.Text = resources.GetString("CancelCmd.Text")
        Me.CancelCmd.TextAlign = CType(resources.GetObject("CancelCmd.TextAlign"), System.Drawing.ContentAlignment)
        Me.CancelCmd.Visible = CType(resources.GetObject("CancelCmd.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.CustomTxt5)
        Me.GroupBox1.Controls.Add(Me.CustomLbl5)
        Me.GroupBox1.Controls.Add(Me.CustomTxt4)
        Me.GroupBox1.Controls.Add(Me.CustomLbl4)
        Me.GroupBox1.Controls.Add(Me.CustomTxt3)
        Me.GroupBox1.Controls.Add(Me.CustomLbl3)
        Me.GroupBox1.Controls.Add(Me.CustomTxt2)
        Me.GroupBox1.Controls.Add(Me.CustomLbl2)
        Me.GroupBox1.Controls.Add(Me.CustomTxt1)
        Me.GroupBox1.Controls.Add(Me.CustomLbl1)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'CustomTxt5
        '
        Me.CustomTxt5.AcceptsReturn = True
        Me.CustomTxt5.AccessibleDescription = resources.GetString("CustomTxt5.AccessibleDescription")
        Me.CustomTxt5.AccessibleName = resources.GetString("CustomTxt5.AccessibleName")
        Me.CustomTxt5.Anchor = CType(resources.GetObject("CustomTxt5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomTxt5.AutoSize = CType(resources.GetObject("CustomTxt5.AutoSize"), Boolean)
        Me.CustomTxt5.BackColor = System.Drawing.Color.LightYellow
        Me.CustomTxt5.BackgroundImage = CType(resources.GetObject("CustomTxt5.BackgroundImage"), System.Drawing.Image)
        Me.CustomTxt5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt5.Dock = CType(resources.GetObject("CustomTxt5.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomTxt5.Enabled = CType(resources.GetObject("CustomTxt5.Enabled"), Boolean)
        Me.CustomTxt5.Font = CType(resources.GetObject("CustomTxt5.Font"), System.Drawing.Font)
        Me.CustomTxt5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt5.ImeMode = CType(resources.GetObject("CustomTxt5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomTxt5.Location = CType(resources.GetObject("CustomTxt5.Location"), System.Drawing.Point)
        Me.CustomTxt5.MaxLength = CType(resources.GetObject("CustomTxt5.MaxLength"), Integer)
        Me.CustomTxt5.Multiline = CType(resources.GetObject("CustomTxt5.Multiline"), Boolean)
        Me.CustomTxt5.Name = "CustomTxt5"
        Me.CustomTxt5.PasswordChar = CType(resources.GetObject("CustomTxt5.PasswordChar"), Char)
        Me.CustomTxt5.RightToLeft = CType(resources.GetObject("CustomTxt5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomTxt5.ScrollBars = CType(resources.GetObject("CustomTxt5.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomTxt5.Size = CType(resources.GetObject("CustomTxt5.Size"), System.Drawing.Size)
        Me.CustomTxt5.TabIndex = CType(resources.GetObject("CustomTxt5.TabIndex"), Integer)
        Me.CustomTxt5.Text = resources.GetString("CustomTxt5.Text")
        Me.CustomTxt5.TextAlign = CType(resources.GetObject("CustomTxt5.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomTxt5.Visible = CType(resources.GetObject("CustomTxt5.Visible"), Boolean)
        Me.CustomTxt5.WordWrap = CType(resources.GetObject("CustomTxt5.WordWrap"), Boolean)
        '
        'CustomLbl5
        '
        Me.CustomLbl5.AccessibleDescription = resources.GetString("CustomLbl5.AccessibleDescription")
        Me.CustomLbl5.AccessibleName = resources.GetString("CustomLbl5.AccessibleName")
        Me.CustomLbl5.Anchor = CType(resources.GetObject("CustomLbl5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomLbl5.AutoSize = CType(resources.GetObject("CustomLbl5.AutoSize"), Boolean)
        Me.CustomLbl5.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl5.Dock = CType(resources.GetObject("CustomLbl5.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomLbl5.Enabled = CType(resources.GetObject("CustomLbl5.Enabled"), Boolean)
        Me.CustomLbl5.Font = CType(resources.GetObject("CustomLbl5.Font"), System.Drawing.Font)
        Me.CustomLbl5.ForeColor = System.Drawing.Color.Blue
        Me.CustomLbl5.Image = CType(resources.GetObject("CustomLbl5.Image"), System.Drawing.Image)
        Me.CustomLbl5.ImageAlign = CType(resources.GetObject("CustomLbl5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl5.ImageIndex = CType(resources.GetObject("CustomLbl5.ImageIndex"), Integer)
        Me.CustomLbl5.ImeMode = CType(resources.GetObject("CustomLbl5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomLbl5.Location = CType(resources.GetObject("CustomLbl5.Location"), System.Drawing.Point)
        Me.CustomLbl5.Name = "CustomLbl5"
        Me.CustomLbl5.RightToLeft = CType(resources.GetObject("CustomLbl5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomLbl5.Size = CType(resources.GetObject("CustomLbl5.Size"), System.Drawing.Size)
        Me.CustomLbl5.TabIndex = CType(resources.GetObject("CustomLbl5.TabIndex"), Integer)
        Me.CustomLbl5.Text = resources.GetString("CustomLbl5.Text")
        Me.CustomLbl5.TextAlign = CType(resources.GetObject("CustomLbl5.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl5.Visible = CType(resources.GetObject("CustomLbl5.Visible"), Boolean)
        '
        'CustomTxt4
        '
        Me.CustomTxt4.AcceptsReturn = True
        Me.CustomTxt4.AccessibleDescription = resources.GetString("CustomTxt4.AccessibleDescription")
        Me.CustomTxt4.AccessibleName = resources.GetString("CustomTxt4.AccessibleName")
        Me.CustomTxt4.Anchor = CType(resources.GetObject("CustomTxt4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomTxt4.AutoSize = CType(resources.GetObject("CustomTxt4.AutoSize"), Boolean)
        Me.CustomTxt4.BackColor = System.Drawing.Color.LightYellow
        Me.CustomTxt4.BackgroundImage = CType(resources.GetObject("CustomTxt4.BackgroundImage"), System.Drawing.Image)
        Me.CustomTxt4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt4.Dock = CType(resources.GetObject("CustomTxt4.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomTxt4.Enabled = CType(resources.GetObject("CustomTxt4.Enabled"), Boolean)
        Me.CustomTxt4.Font = CType(resources.GetObject("CustomTxt4.Font"), System.Drawing.Font)
        Me.CustomTxt4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt4.ImeMode = CType(resources.GetObject("CustomTxt4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomTxt4.Location = CType(resources.GetObject("CustomTxt4.Location"), System.Drawing.Point)
        Me.CustomTxt4.MaxLength = CType(resources.GetObject("CustomTxt4.MaxLength"), Integer)
        Me.CustomTxt4.Multiline = CType(resources.GetObject("CustomTxt4.Multiline"), Boolean)
        Me.CustomTxt4.Name = "CustomTxt4"
        Me.CustomTxt4.PasswordChar = CType(resources.GetObject("CustomTxt4.PasswordChar"), Char)
        Me.CustomTxt4.RightToLeft = CType(resources.GetObject("CustomTxt4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomTxt4.ScrollBars = CType(resources.GetObject("CustomTxt4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomTxt4.Size = CType(resources.GetObject("CustomTxt4.Size"), System.Drawing.Size)
        Me.CustomTxt4.TabIndex = CType(resources.GetObject("CustomTxt4.TabIndex"), Integer)
        Me.CustomTxt4.Text = resources.GetString("CustomTxt4.Text")
        Me.CustomTxt4.TextAlign = CType(resources.GetObject("CustomTxt4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomTxt4.Visible = CType(resources.GetObject("CustomTxt4.Visible"), Boolean)
        Me.CustomTxt4.WordWrap = CType(resources.GetObject("CustomTxt4.WordWrap"), Boolean)
        '
        'CustomLbl4
        '
        Me.CustomLbl4.AccessibleDescription = resources.GetString("CustomLbl4.AccessibleDescription")
        Me.CustomLbl4.AccessibleName = resources.GetString("CustomLbl4.AccessibleName")
        Me.CustomLbl4.Anchor = CType(resources.GetObject("CustomLbl4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomLbl4.AutoSize = CType(resources.GetObject("CustomLbl4.AutoSize"), Boolean)
        Me.CustomLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl4.Dock = CType(resources.GetObject("CustomLbl4.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomLbl4.Enabled = CType(resources.GetObject("CustomLbl4.Enabled"), Boolean)
        Me.CustomLbl4.Font = CType(resources.GetObject("CustomLbl4.Font"), System.Drawing.Font)
        Me.CustomLbl4.ForeColor = System.Drawing.Color.Blue
        Me.CustomLbl4.Image = CType(resources.GetObject("CustomLbl4.Image"), System.Drawing.Image)
        Me.CustomLbl4.ImageAlign = CType(resources.GetObject("CustomLbl4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl4.ImageIndex = CType(resources.GetObject("CustomLbl4.ImageIndex"), Integer)
        Me.CustomLbl4.ImeMode = CType(resources.GetObject("CustomLbl4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomLbl4.Location = CType(resources.GetObject("CustomLbl4.Location"), System.Drawing.Point)
        Me.CustomLbl4.Name = "CustomLbl4"
        Me.CustomLbl4.RightToLeft = CType(resources.GetObject("CustomLbl4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomLbl4.Size = CType(resources.GetObject("CustomLbl4.Size"), System.Drawing.Size)
        Me.CustomLbl4.TabIndex = CType(resources.GetObject("CustomLbl4.TabIndex"), Integer)
        Me.CustomLbl4.Text = resources.GetString("CustomLbl4.Text")
        Me.CustomLbl4.TextAlign = CType(resources.GetObject("CustomLbl4.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl4.Visible = CType(resources.GetObject("CustomLbl4.Visible"), Boolean)
        '
        'CustomTxt3
        '
        Me.CustomTxt3.AcceptsReturn = True
        Me.CustomTxt3.AccessibleDescription = resources.GetString("CustomTxt3.AccessibleDescription")
        Me.CustomTxt3.AccessibleName = resources.GetString("CustomTxt3.AccessibleName")
        Me.CustomTxt3.Anchor = CType(resources.GetObject("CustomTxt3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomTxt3.AutoSize = CType(resources.GetObject("CustomTxt3.AutoSize"), Boolean)
        Me.CustomTxt3.BackColor = System.Drawing.Color.LightYellow
        Me.CustomTxt3.BackgroundImage = CType(resources.GetObject("CustomTxt3.BackgroundImage"), System.Drawing.Image)
        Me.CustomTxt3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt3.Dock = CType(resources.GetObject("CustomTxt3.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomTxt3.Enabled = CType(resources.GetObject("CustomTxt3.Enabled"), Boolean)
        Me.CustomTxt3.Font = CType(resources.GetObject("CustomTxt3.Font"), System.Drawing.Font)
        Me.CustomTxt3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt3.ImeMode = CType(resources.GetObject("CustomTxt3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomTxt3.Location = CType(resources.GetObject("CustomTxt3.Location"), System.Drawing.Point)
        Me.CustomTxt3.MaxLength = CType(resources.GetObject("CustomTxt3.MaxLength"), Integer)
        Me.CustomTxt3.Multiline = CType(resources.GetObject("CustomTxt3.Multiline"), Boolean)
        Me.CustomTxt3.Name = "CustomTxt3"
        Me.CustomTxt3.PasswordChar = CType(resources.GetObject("CustomTxt3.PasswordChar"), Char)
        Me.CustomTxt3.RightToLeft = CType(resources.GetObject("CustomTxt3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomTxt3.ScrollBars = CType(resources.GetObject("CustomTxt3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomTxt3.Size = CType(resources.GetObject("CustomTxt3.Size"), System.Drawing.Size)
        Me.CustomTxt3.TabIndex = CType(resources.GetObject("CustomTxt3.TabIndex"), Integer)
        Me.CustomTxt3.Text = resources.GetString("CustomTxt3.Text")
        Me.CustomTxt3.TextAlign = CType(resources.GetObject("CustomTxt3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomTxt3.Visible = CType(resources.GetObject("CustomTxt3.Visible"), Boolean)
        Me.CustomTxt3.WordWrap = CType(resources.GetObject("CustomTxt3.WordWrap"), Boolean)
        '
        'CustomLbl3
        '
        Me.CustomLbl3.AccessibleDescription = resources.GetString("CustomLbl3.AccessibleDescription")
        Me.CustomLbl3.AccessibleName = resources.GetString("CustomLbl3.AccessibleName")
        Me.CustomLbl3.Anchor = CType(resources.GetObject("CustomLbl3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomLbl3.AutoSize = CType(resources.GetObject("CustomLbl3.AutoSize"), Boolean)
        Me.CustomLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl3.Dock = CType(resources.GetObject("CustomLbl3.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomLbl3.Enabled = CType(resources.GetObject("CustomLbl3.Enabled"), Boolean)
        Me.CustomLbl3.Font = CType(resources.GetObject("CustomLbl3.Font"), System.Drawing.Font)
        Me.CustomLbl3.ForeColor = System.Drawing.Color.Blue
        Me.CustomLbl3.Image = CType(resources.GetObject("CustomLbl3.Image"), System.Drawing.Image)
        Me.CustomLbl3.ImageAlign = CType(resources.GetObject("CustomLbl3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl3.ImageIndex = CType(resources.GetObject("CustomLbl3.ImageIndex"), Integer)
        Me.CustomLbl3.ImeMode = CType(resources.GetObject("CustomLbl3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomLbl3.Location = CType(resources.GetObject("CustomLbl3.Location"), System.Drawing.Point)
        Me.CustomLbl3.Name = "CustomLbl3"
        Me.CustomLbl3.RightToLeft = CType(resources.GetObject("CustomLbl3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomLbl3.Size = CType(resources.GetObject("CustomLbl3.Size"), System.Drawing.Size)
        Me.CustomLbl3.TabIndex = CType(resources.GetObject("CustomLbl3.TabIndex"), Integer)
        Me.CustomLbl3.Text = resources.GetString("CustomLbl3.Text")
        Me.CustomLbl3.TextAlign = CType(resources.GetObject("CustomLbl3.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl3.Visible = CType(resources.GetObject("CustomLbl3.Visible"), Boolean)
        '
        'CustomTxt2
        '
        Me.CustomTxt2.AcceptsReturn = True
        Me.CustomTxt2.AccessibleDescription = resources.GetString("CustomTxt2.AccessibleDescription")
        Me.CustomTxt2.AccessibleName = resources.GetString("CustomTxt2.AccessibleName")
        Me.CustomTxt2.Anchor = CType(resources.GetObject("CustomTxt2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomTxt2.AutoSize = CType(resources.GetObject("CustomTxt2.AutoSize"), Boolean)
        Me.CustomTxt2.BackColor = System.Drawing.Color.LightYellow
        Me.CustomTxt2.BackgroundImage = CType(resources.GetObject("CustomTxt2.BackgroundImage"), System.Drawing.Image)
        Me.CustomTxt2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt2.Dock = CType(resources.GetObject("CustomTxt2.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomTxt2.Enabled = CType(resources.GetObject("CustomTxt2.Enabled"), Boolean)
        Me.CustomTxt2.Font = CType(resources.GetObject("CustomTxt2.Font"), System.Drawing.Font)
        Me.CustomTxt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt2.ImeMode = CType(resources.GetObject("CustomTxt2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomTxt2.Location = CType(resources.GetObject("CustomTxt2.Location"), System.Drawing.Point)
        Me.CustomTxt2.MaxLength = CType(resources.GetObject("CustomTxt2.MaxLength"), Integer)
        Me.CustomTxt2.Multiline = CType(resources.GetObject("CustomTxt2.Multiline"), Boolean)
        Me.CustomTxt2.Name = "CustomTxt2"
        Me.CustomTxt2.PasswordChar = CType(resources.GetObject("CustomTxt2.PasswordChar"), Char)
        Me.CustomTxt2.RightToLeft = CType(resources.GetObject("CustomTxt2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomTxt2.ScrollBars = CType(resources.GetObject("CustomTxt2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomTxt2.Size = CType(resources.GetObject("CustomTxt2.Size"), System.Drawing.Size)
        Me.CustomTxt2.TabIndex = CType(resources.GetObject("CustomTxt2.TabIndex"), Integer)
        Me.CustomTxt2.Text = resources.GetString("CustomTxt2.Text")
        Me.CustomTxt2.TextAlign = CType(resources.GetObject("CustomTxt2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomTxt2.Visible = CType(resources.GetObject("CustomTxt2.Visible"), Boolean)
        Me.CustomTxt2.WordWrap = CType(resources.GetObject("CustomTxt2.WordWrap"), Boolean)
        '
        'CustomLbl2
        '
        Me.CustomLbl2.AccessibleDescription = resources.GetString("CustomLbl2.AccessibleDescription")
        Me.CustomLbl2.AccessibleName = resources.GetString("CustomLbl2.AccessibleName")
        Me.CustomLbl2.Anchor = CType(resources.GetObject("CustomLbl2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomLbl2.AutoSize = CType(resources.GetObject("CustomLbl2.AutoSize"), Boolean)
        Me.CustomLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl2.Dock = CType(resources.GetObject("CustomLbl2.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomLbl2.Enabled = CType(resources.GetObject("CustomLbl2.Enabled"), Boolean)
        Me.CustomLbl2.Font = CType(resources.GetObject("CustomLbl2.Font"), System.Drawing.Font)
        Me.CustomLbl2.ForeColor = System.Drawing.Color.Blue
        Me.CustomLbl2.Image = CType(resources.GetObject("CustomLbl2.Image"), System.Drawing.Image)
        Me.CustomLbl2.ImageAlign = CType(resources.GetObject("CustomLbl2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl2.ImageIndex = CType(resources.GetObject("CustomLbl2.ImageIndex"), Integer)
        Me.CustomLbl2.ImeMode = CType(resources.GetObject("CustomLbl2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomLbl2.Location = CType(resources.GetObject("CustomLbl2.Location"), System.Drawing.Point)
        Me.CustomLbl2.Name = "CustomLbl2"
        Me.CustomLbl2.RightToLeft = CType(resources.GetObject("CustomLbl2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomLbl2.Size = CType(resources.GetObject("CustomLbl2.Size"), System.Drawing.Size)
        Me.CustomLbl2.TabIndex = CType(resources.GetObject("CustomLbl2.TabIndex"), Integer)
        Me.CustomLbl2.Text = resources.GetString("CustomLbl2.Text")
        Me.CustomLbl2.TextAlign = CType(resources.GetObject("CustomLbl2.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl2.Visible = CType(resources.GetObject("CustomLbl2.Visible"), Boolean)
        '
        'CustomTxt1
        '
        Me.CustomTxt1.AcceptsReturn = True
        Me.CustomTxt1.AccessibleDescription = resources.GetString("CustomTxt1.AccessibleDescription")
        Me.CustomTxt1.AccessibleName = resources.GetString("CustomTxt1.AccessibleName")
        Me.CustomTxt1.Anchor = CType(resources.GetObject("CustomTxt1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomTxt1.AutoSize = CType(resources.GetObject("CustomTxt1.AutoSize"), Boolean)
        Me.CustomTxt1.BackColor = System.Drawing.Color.LightYellow
        Me.CustomTxt1.BackgroundImage = CType(resources.GetObject("CustomTxt1.BackgroundImage"), System.Drawing.Image)
        Me.CustomTxt1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomTxt1.Dock = CType(resources.GetObject("CustomTxt1.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomTxt1.Enabled = CType(resources.GetObject("CustomTxt1.Enabled"), Boolean)
        Me.CustomTxt1.Font = CType(resources.GetObject("CustomTxt1.Font"), System.Drawing.Font)
        Me.CustomTxt1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomTxt1.ImeMode = CType(resources.GetObject("CustomTxt1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomTxt1.Location = CType(resources.GetObject("CustomTxt1.Location"), System.Drawing.Point)
        Me.CustomTxt1.MaxLength = CType(resources.GetObject("CustomTxt1.MaxLength"), Integer)
        Me.CustomTxt1.Multiline = CType(resources.GetObject("CustomTxt1.Multiline"), Boolean)
        Me.CustomTxt1.Name = "CustomTxt1"
        Me.CustomTxt1.PasswordChar = CType(resources.GetObject("CustomTxt1.PasswordChar"), Char)
        Me.CustomTxt1.RightToLeft = CType(resources.GetObject("CustomTxt1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomTxt1.ScrollBars = CType(resources.GetObject("CustomTxt1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomTxt1.Size = CType(resources.GetObject("CustomTxt1.Size"), System.Drawing.Size)
        Me.CustomTxt1.TabIndex = CType(resources.GetObject("CustomTxt1.TabIndex"), Integer)
        Me.CustomTxt1.Text = resources.GetString("CustomTxt1.Text")
        Me.CustomTxt1.TextAlign = CType(resources.GetObject("CustomTxt1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomTxt1.Visible = CType(resources.GetObject("CustomTxt1.Visible"), Boolean)
        Me.CustomTxt1.WordWrap = CType(resources.GetObject("CustomTxt1.WordWrap"), Boolean)
        '
        'CustomLbl1
        '
        Me.CustomLbl1.AccessibleDescription = resources.GetString("CustomLbl1.AccessibleDescription")
        Me.CustomLbl1.AccessibleName = resources.GetString("CustomLbl1.AccessibleName")
        Me.CustomLbl1.Anchor = CType(resources.GetObject("CustomLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomLbl1.AutoSize = CType(resources.GetObject("CustomLbl1.AutoSize"), Boolean)
        Me.CustomLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomLbl1.Dock = CType(resources.GetObject("CustomLbl1.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomLbl1.Enabled = CType(resources.GetObject("CustomLbl1.Enabled"), Boolean)
        Me.CustomLbl1.Font = CType(resources.GetObject("CustomLbl1.Font"), System.Drawing.Font)
        Me.CustomLbl1.ForeColor = System.Drawing.Color.Blue
        Me.CustomLbl1.Image = CType(resources.GetObject("CustomLbl1.Image"), System.Drawing.Image)
        Me.CustomLbl1.ImageAlign = CType(resources.GetObject("CustomLbl1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl1.ImageIndex = CType(resources.GetObject("CustomLbl1.ImageIndex"), Integer)
        Me.CustomLbl1.ImeMode = CType(resources.GetObject("CustomLbl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomLbl1.Location = CType(resources.GetObject("CustomLbl1.Location"), System.Drawing.Point)
        Me.CustomLbl1.Name = "CustomLbl1"
        Me.CustomLbl1.RightToLeft = CType(resources.GetObject("CustomLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomLbl1.Size = CType(resources.GetObject("CustomLbl1.Size"), System.Drawing.Size)
        Me.CustomLbl1.TabIndex = CType(resources.GetObject("CustomLbl1.TabIndex"), Integer)
        Me.CustomLbl1.Text = resources.GetString("CustomLbl1.Text")
        Me.CustomLbl1.TextAlign = CType(resources.GetObject("CustomLbl1.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomLbl1.Visible = CType(resources.GetObject("CustomLbl1.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseTxt4)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseLbl4)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseTxt3)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseLbl3)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseTxt2)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseLbl2)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseTxt1)
        Me.GroupBox2.Controls.Add(Me.CustomPurchaseLbl1)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'CustomPurchaseTxt4
        '
        Me.CustomPurchaseTxt4.AcceptsReturn = True
        Me.CustomPurchaseTxt4.AccessibleDescription = resources.GetString("CustomPurchaseTxt4.AccessibleDescription")
        Me.CustomPurchaseTxt4.AccessibleName = resources.GetString("CustomPurchaseTxt4.AccessibleName")
        Me.CustomPurchaseTxt4.Anchor = CType(resources.GetObject("CustomPurchaseTxt4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseTxt4.AutoSize = CType(resources.GetObject("CustomPurchaseTxt4.AutoSize"), Boolean)
        Me.CustomPurchaseTxt4.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseTxt4.BackgroundImage = CType(resources.GetObject("CustomPurchaseTxt4.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseTxt4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt4.Dock = CType(resources.GetObject("CustomPurchaseTxt4.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseTxt4.Enabled = CType(resources.GetObject("CustomPurchaseTxt4.Enabled"), Boolean)
        Me.CustomPurchaseTxt4.Font = CType(resources.GetObject("CustomPurchaseTxt4.Font"), System.Drawing.Font)
        Me.CustomPurchaseTxt4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt4.ImeMode = CType(resources.GetObject("CustomPurchaseTxt4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseTxt4.Location = CType(resources.GetObject("CustomPurchaseTxt4.Location"), System.Drawing.Point)
        Me.CustomPurchaseTxt4.MaxLength = CType(resources.GetObject("CustomPurchaseTxt4.MaxLength"), Integer)
        Me.CustomPurchaseTxt4.Multiline = CType(resources.GetObject("CustomPurchaseTxt4.Multiline"), Boolean)
        Me.CustomPurchaseTxt4.Name = "CustomPurchaseTxt4"
        Me.CustomPurchaseTxt4.PasswordChar = CType(resources.GetObject("CustomPurchaseTxt4.PasswordChar"), Char)
        Me.CustomPurchaseTxt4.RightToLeft = CType(resources.GetObject("CustomPurchaseTxt4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseTxt4.ScrollBars = CType(resources.GetObject("CustomPurchaseTxt4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseTxt4.Size = CType(resources.GetObject("CustomPurchaseTxt4.Size"), System.Drawing.Size)
        Me.CustomPurchaseTxt4.TabIndex = CType(resources.GetObject("CustomPurchaseTxt4.TabIndex"), Integer)
        Me.CustomPurchaseTxt4.Text = resources.GetString("CustomPurchaseTxt4.Text")
        Me.CustomPurchaseTxt4.TextAlign = CType(resources.GetObject("CustomPurchaseTxt4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseTxt4.Visible = CType(resources.GetObject("CustomPurchaseTxt4.Visible"), Boolean)
        Me.CustomPurchaseTxt4.WordWrap = CType(resources.GetObject("CustomPurchaseTxt4.WordWrap"), Boolean)
        '
        'CustomPurchaseLbl4
        '
        Me.CustomPurchaseLbl4.AccessibleDescription = resources.GetString("CustomPurchaseLbl4.AccessibleDescription")
        Me.CustomPurchaseLbl4.AccessibleName = resources.GetString("CustomPurchaseLbl4.AccessibleName")
        Me.CustomPurchaseLbl4.Anchor = CType(resources.GetObject("CustomPurchaseLbl4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLbl4.AutoSize = CType(resources.GetObject("CustomPurchaseLbl4.AutoSize"), Boolean)
        Me.CustomPurchaseLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl4.Dock = CType(resources.GetObject("CustomPurchaseLbl4.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLbl4.Enabled = CType(resources.GetObject("CustomPurchaseLbl4.Enabled"), Boolean)
        Me.CustomPurchaseLbl4.Font = CType(resources.GetObject("CustomPurchaseLbl4.Font"), System.Drawing.Font)
        Me.CustomPurchaseLbl4.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLbl4.Image = CType(resources.GetObject("CustomPurchaseLbl4.Image"), System.Drawing.Image)
        Me.CustomPurchaseLbl4.ImageAlign = CType(resources.GetObject("CustomPurchaseLbl4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl4.ImageIndex = CType(resources.GetObject("CustomPurchaseLbl4.ImageIndex"), Integer)
        Me.CustomPurchaseLbl4.ImeMode = CType(resources.GetObject("CustomPurchaseLbl4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLbl4.Location = CType(resources.GetObject("CustomPurchaseLbl4.Location"), System.Drawing.Point)
        Me.CustomPurchaseLbl4.Name = "CustomPurchaseLbl4"
        Me.CustomPurchaseLbl4.RightToLeft = CType(resources.GetObject("CustomPurchaseLbl4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLbl4.Size = CType(resources.GetObject("CustomPurchaseLbl4.Size"), System.Drawing.Size)
        Me.CustomPurchaseLbl4.TabIndex = CType(resources.GetObject("CustomPurchaseLbl4.TabIndex"), Integer)
        Me.CustomPurchaseLbl4.Text = resources.GetString("CustomPurchaseLbl4.Text")
        Me.CustomPurchaseLbl4.TextAlign = CType(resources.GetObject("CustomPurchaseLbl4.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl4.Visible = CType(resources.GetObject("CustomPurchaseLbl4.Visible"), Boolean)
        '
        'CustomPurchaseTxt3
        '
        Me.CustomPurchaseTxt3.AcceptsReturn = True
        Me.CustomPurchaseTxt3.AccessibleDescription = resources.GetString("CustomPurchaseTxt3.AccessibleDescription")
        Me.CustomPurchaseTxt3.AccessibleName = resources.GetString("CustomPurchaseTxt3.AccessibleName")
        Me.CustomPurchaseTxt3.Anchor = CType(resources.GetObject("CustomPurchaseTxt3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseTxt3.AutoSize = CType(resources.GetObject("CustomPurchaseTxt3.AutoSize"), Boolean)
        Me.CustomPurchaseTxt3.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseTxt3.BackgroundImage = CType(resources.GetObject("CustomPurchaseTxt3.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseTxt3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt3.Dock = CType(resources.GetObject("CustomPurchaseTxt3.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseTxt3.Enabled = CType(resources.GetObject("CustomPurchaseTxt3.Enabled"), Boolean)
        Me.CustomPurchaseTxt3.Font = CType(resources.GetObject("CustomPurchaseTxt3.Font"), System.Drawing.Font)
        Me.CustomPurchaseTxt3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt3.ImeMode = CType(resources.GetObject("CustomPurchaseTxt3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseTxt3.Location = CType(resources.GetObject("CustomPurchaseTxt3.Location"), System.Drawing.Point)
        Me.CustomPurchaseTxt3.MaxLength = CType(resources.GetObject("CustomPurchaseTxt3.MaxLength"), Integer)
        Me.CustomPurchaseTxt3.Multiline = CType(resources.GetObject("CustomPurchaseTxt3.Multiline"), Boolean)
        Me.CustomPurchaseTxt3.Name = "CustomPurchaseTxt3"
        Me.CustomPurchaseTxt3.PasswordChar = CType(resources.GetObject("CustomPurchaseTxt3.PasswordChar"), Char)
        Me.CustomPurchaseTxt3.RightToLeft = CType(resources.GetObject("CustomPurchaseTxt3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseTxt3.ScrollBars = CType(resources.GetObject("CustomPurchaseTxt3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseTxt3.Size = CType(resources.GetObject("CustomPurchaseTxt3.Size"), System.Drawing.Size)
        Me.CustomPurchaseTxt3.TabIndex = CType(resources.GetObject("CustomPurchaseTxt3.TabIndex"), Integer)
        Me.CustomPurchaseTxt3.Text = resources.GetString("CustomPurchaseTxt3.Text")
        Me.CustomPurchaseTxt3.TextAlign = CType(resources.GetObject("CustomPurchaseTxt3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseTxt3.Visible = CType(resources.GetObject("CustomPurchaseTxt3.Visible"), Boolean)
        Me.CustomPurchaseTxt3.WordWrap = CType(resources.GetObject("CustomPurchaseTxt3.WordWrap"), Boolean)
        '
        'CustomPurchaseLbl3
        '
        Me.CustomPurchaseLbl3.AccessibleDescription = resources.GetString("CustomPurchaseLbl3.AccessibleDescription")
        Me.CustomPurchaseLbl3.AccessibleName = resources.GetString("CustomPurchaseLbl3.AccessibleName")
        Me.CustomPurchaseLbl3.Anchor = CType(resources.GetObject("CustomPurchaseLbl3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLbl3.AutoSize = CType(resources.GetObject("CustomPurchaseLbl3.AutoSize"), Boolean)
        Me.CustomPurchaseLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl3.Dock = CType(resources.GetObject("CustomPurchaseLbl3.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLbl3.Enabled = CType(resources.GetObject("CustomPurchaseLbl3.Enabled"), Boolean)
        Me.CustomPurchaseLbl3.Font = CType(resources.GetObject("CustomPurchaseLbl3.Font"), System.Drawing.Font)
        Me.CustomPurchaseLbl3.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLbl3.Image = CType(resources.GetObject("CustomPurchaseLbl3.Image"), System.Drawing.Image)
        Me.CustomPurchaseLbl3.ImageAlign = CType(resources.GetObject("CustomPurchaseLbl3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl3.ImageIndex = CType(resources.GetObject("CustomPurchaseLbl3.ImageIndex"), Integer)
        Me.CustomPurchaseLbl3.ImeMode = CType(resources.GetObject("CustomPurchaseLbl3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLbl3.Location = CType(resources.GetObject("CustomPurchaseLbl3.Location"), System.Drawing.Point)
        Me.CustomPurchaseLbl3.Name = "CustomPurchaseLbl3"
        Me.CustomPurchaseLbl3.RightToLeft = CType(resources.GetObject("CustomPurchaseLbl3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLbl3.Size = CType(resources.GetObject("CustomPurchaseLbl3.Size"), System.Drawing.Size)
        Me.CustomPurchaseLbl3.TabIndex = CType(resources.GetObject("CustomPurchaseLbl3.TabIndex"), Integer)
        Me.CustomPurchaseLbl3.Text = resources.GetString("CustomPurchaseLbl3.Text")
        Me.CustomPurchaseLbl3.TextAlign = CType(resources.GetObject("CustomPurchaseLbl3.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl3.Visible = CType(resources.GetObject("CustomPurchaseLbl3.Visible"), Boolean)
        '
        'CustomPurchaseTxt2
        '
        Me.CustomPurchaseTxt2.AcceptsReturn = True
        Me.CustomPurchaseTxt2.AccessibleDescription = resources.GetString("CustomPurchaseTxt2.AccessibleDescription")
        Me.CustomPurchaseTxt2.AccessibleName = resources.GetString("CustomPurchaseTxt2.AccessibleName")
        Me.CustomPurchaseTxt2.Anchor = CType(resources.GetObject("CustomPurchaseTxt2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseTxt2.AutoSize = CType(resources.GetObject("CustomPurchaseTxt2.AutoSize"), Boolean)
        Me.CustomPurchaseTxt2.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseTxt2.BackgroundImage = CType(resources.GetObject("CustomPurchaseTxt2.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseTxt2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt2.Dock = CType(resources.GetObject("CustomPurchaseTxt2.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseTxt2.Enabled = CType(resources.GetObject("CustomPurchaseTxt2.Enabled"), Boolean)
        Me.CustomPurchaseTxt2.Font = CType(resources.GetObject("CustomPurchaseTxt2.Font"), System.Drawing.Font)
        Me.CustomPurchaseTxt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt2.ImeMode = CType(resources.GetObject("CustomPurchaseTxt2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseTxt2.Location = CType(resources.GetObject("CustomPurchaseTxt2.Location"), System.Drawing.Point)
        Me.CustomPurchaseTxt2.MaxLength = CType(resources.GetObject("CustomPurchaseTxt2.MaxLength"), Integer)
        Me.CustomPurchaseTxt2.Multiline = CType(resources.GetObject("CustomPurchaseTxt2.Multiline"), Boolean)
        Me.CustomPurchaseTxt2.Name = "CustomPurchaseTxt2"
        Me.CustomPurchaseTxt2.PasswordChar = CType(resources.GetObject("CustomPurchaseTxt2.PasswordChar"), Char)
        Me.CustomPurchaseTxt2.RightToLeft = CType(resources.GetObject("CustomPurchaseTxt2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseTxt2.ScrollBars = CType(resources.GetObject("CustomPurchaseTxt2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseTxt2.Size = CType(resources.GetObject("CustomPurchaseTxt2.Size"), System.Drawing.Size)
        Me.CustomPurchaseTxt2.TabIndex = CType(resources.GetObject("CustomPurchaseTxt2.TabIndex"), Integer)
        Me.CustomPurchaseTxt2.Text = resources.GetString("CustomPurchaseTxt2.Text")
        Me.CustomPurchaseTxt2.TextAlign = CType(resources.GetObject("CustomPurchaseTxt2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseTxt2.Visible = CType(resources.GetObject("CustomPurchaseTxt2.Visible"), Boolean)
        Me.CustomPurchaseTxt2.WordWrap = CType(resources.GetObject("CustomPurchaseTxt2.WordWrap"), Boolean)
        '
        'CustomPurchaseLbl2
        '
        Me.CustomPurchaseLbl2.AccessibleDescription = resources.GetString("CustomPurchaseLbl2.AccessibleDescription")
        Me.CustomPurchaseLbl2.AccessibleName = resources.GetString("CustomPurchaseLbl2.AccessibleName")
        Me.CustomPurchaseLbl2.Anchor = CType(resources.GetObject("CustomPurchaseLbl2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLbl2.AutoSize = CType(resources.GetObject("CustomPurchaseLbl2.AutoSize"), Boolean)
        Me.CustomPurchaseLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl2.Dock = CType(resources.GetObject("CustomPurchaseLbl2.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLbl2.Enabled = CType(resources.GetObject("CustomPurchaseLbl2.Enabled"), Boolean)
        Me.CustomPurchaseLbl2.Font = CType(resources.GetObject("CustomPurchaseLbl2.Font"), System.Drawing.Font)
        Me.CustomPurchaseLbl2.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLbl2.Image = CType(resources.GetObject("CustomPurchaseLbl2.Image"), System.Drawing.Image)
        Me.CustomPurchaseLbl2.ImageAlign = CType(resources.GetObject("CustomPurchaseLbl2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl2.ImageIndex = CType(resources.GetObject("CustomPurchaseLbl2.ImageIndex"), Integer)
        Me.CustomPurchaseLbl2.ImeMode = CType(resources.GetObject("CustomPurchaseLbl2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLbl2.Location = CType(resources.GetObject("CustomPurchaseLbl2.Location"), System.Drawing.Point)
        Me.CustomPurchaseLbl2.Name = "CustomPurchaseLbl2"
        Me.CustomPurchaseLbl2.RightToLeft = CType(resources.GetObject("CustomPurchaseLbl2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLbl2.Size = CType(resources.GetObject("CustomPurchaseLbl2.Size"), System.Drawing.Size)
        Me.CustomPurchaseLbl2.TabIndex = CType(resources.GetObject("CustomPurchaseLbl2.TabIndex"), Integer)
        Me.CustomPurchaseLbl2.Text = resources.GetString("CustomPurchaseLbl2.Text")
        Me.CustomPurchaseLbl2.TextAlign = CType(resources.GetObject("CustomPurchaseLbl2.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl2.Visible = CType(resources.GetObject("CustomPurchaseLbl2.Visible"), Boolean)
        '
        'CustomPurchaseTxt1
        '
        Me.CustomPurchaseTxt1.AcceptsReturn = True
        Me.CustomPurchaseTxt1.AccessibleDescription = resources.GetString("CustomPurchaseTxt1.AccessibleDescription")
        Me.CustomPurchaseTxt1.AccessibleName = resources.GetString("CustomPurchaseTxt1.AccessibleName")
        Me.CustomPurchaseTxt1.Anchor = CType(resources.GetObject("CustomPurchaseTxt1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseTxt1.AutoSize = CType(resources.GetObject("CustomPurchaseTxt1.AutoSize"), Boolean)
        Me.CustomPurchaseTxt1.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseTxt1.BackgroundImage = CType(resources.GetObject("CustomPurchaseTxt1.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseTxt1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseTxt1.Dock = CType(resources.GetObject("CustomPurchaseTxt1.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseTxt1.Enabled = CType(resources.GetObject("CustomPurchaseTxt1.Enabled"), Boolean)
        Me.CustomPurchaseTxt1.Font = CType(resources.GetObject("CustomPurchaseTxt1.Font"), System.Drawing.Font)
        Me.CustomPurchaseTxt1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseTxt1.ImeMode = CType(resources.GetObject("CustomPurchaseTxt1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseTxt1.Location = CType(resources.GetObject("CustomPurchaseTxt1.Location"), System.Drawing.Point)
        Me.CustomPurchaseTxt1.MaxLength = CType(resources.GetObject("CustomPurchaseTxt1.MaxLength"), Integer)
        Me.CustomPurchaseTxt1.Multiline = CType(resources.GetObject("CustomPurchaseTxt1.Multiline"), Boolean)
        Me.CustomPurchaseTxt1.Name = "CustomPurchaseTxt1"
        Me.CustomPurchaseTxt1.PasswordChar = CType(resources.GetObject("CustomPurchaseTxt1.PasswordChar"), Char)
        Me.CustomPurchaseTxt1.RightToLeft = CType(resources.GetObject("CustomPurchaseTxt1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseTxt1.ScrollBars = CType(resources.GetObject("CustomPurchaseTxt1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseTxt1.Size = CType(resources.GetObject("CustomPurchaseTxt1.Size"), System.Drawing.Size)
        Me.CustomPurchaseTxt1.TabIndex = CType(resources.GetObject("CustomPurchaseTxt1.TabIndex"), Integer)
        Me.CustomPurchaseTxt1.Text = resources.GetString("CustomPurchaseTxt1.Text")
        Me.CustomPurchaseTxt1.TextAlign = CType(resources.GetObject("CustomPurchaseTxt1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseTxt1.Visible = CType(resources.GetObject("CustomPurchaseTxt1.Visible"), Boolean)
        Me.CustomPurchaseTxt1.WordWrap = CType(resources.GetObject("CustomPurchaseTxt1.WordWrap"), Boolean)
        '
        'CustomPurchaseLbl1
        '
        Me.CustomPurchaseLbl1.AccessibleDescription = resources.GetString("CustomPurchaseLbl1.AccessibleDescription")
        Me.CustomPurchaseLbl1.AccessibleName = resources.GetString("CustomPurchaseLbl1.AccessibleName")
        Me.CustomPurchaseLbl1.Anchor = CType(resources.GetObject("CustomPurchaseLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLbl1.AutoSize = CType(resources.GetObject("CustomPurchaseLbl1.AutoSize"), Boolean)
        Me.CustomPurchaseLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLbl1.Dock = CType(resources.GetObject("CustomPurchaseLbl1.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLbl1.Enabled = CType(resources.GetObject("CustomPurchaseLbl1.Enabled"), Boolean)
        Me.CustomPurchaseLbl1.Font = CType(resources.GetObject("CustomPurchaseLbl1.Font"), System.Drawing.Font)
        Me.CustomPurchaseLbl1.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLbl1.Image = CType(resources.GetObject("CustomPurchaseLbl1.Image"), System.Drawing.Image)
        Me.CustomPurchaseLbl1.ImageAlign = CType(resources.GetObject("CustomPurchaseLbl1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl1.ImageIndex = CType(resources.GetObject("CustomPurchaseLbl1.ImageIndex"), Integer)
        Me.CustomPurchaseLbl1.ImeMode = CType(resources.GetObject("CustomPurchaseLbl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLbl1.Location = CType(resources.GetObject("CustomPurchaseLbl1.Location"), System.Drawing.Point)
        Me.CustomPurchaseLbl1.Name = "CustomPurchaseLbl1"
        Me.CustomPurchaseLbl1.RightToLeft = CType(resources.GetObject("CustomPurchaseLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLbl1.Size = CType(resources.GetObject("CustomPurchaseLbl1.Size"), System.Drawing.Size)
        Me.CustomPurchaseLbl1.TabIndex = CType(resources.GetObject("CustomPurchaseLbl1.TabIndex"), Integer)
        Me.CustomPurchaseLbl1.Text = resources.GetString("CustomPurchaseLbl1.Text")
        Me.CustomPurchaseLbl1.TextAlign = CType(resources.GetObject("CustomPurchaseLbl1.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLbl1.Visible = CType(resources.GetObject("CustomPurchaseLbl1.Visible"), Boolean)
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = resources.GetString("GroupBox3.AccessibleDescription")
        Me.GroupBox3.AccessibleName = resources.GetString("GroupBox3.AccessibleName")
        Me.GroupBox3.Anchor = CType(resources.GetObject("GroupBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackgroundImage = CType(resources.GetObject("GroupBox3.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt4)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl4)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt3)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl3)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt2)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl2)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineTxt1)
        Me.GroupBox3.Controls.Add(Me.CustomPurchaseLineLbl1)
        Me.GroupBox3.Dock = CType(resources.GetObject("GroupBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox3.Enabled = CType(resources.GetObject("GroupBox3.Enabled"), Boolean)
        Me.GroupBox3.Font = CType(resources.GetObject("GroupBox3.Font"), System.Drawing.Font)
        Me.GroupBox3.ImeMode = CType(resources.GetObject("GroupBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox3.Location = CType(resources.GetObject("GroupBox3.Location"), System.Drawing.Point)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = CType(resources.GetObject("GroupBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox3.Size = CType(resources.GetObject("GroupBox3.Size"), System.Drawing.Size)
        Me.GroupBox3.TabIndex = CType(resources.GetObject("GroupBox3.TabIndex"), Integer)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = resources.GetString("GroupBox3.Text")
        Me.GroupBox3.Visible = CType(resources.GetObject("GroupBox3.Visible"), Boolean)
        '
        'CustomPurchaseLineTxt4
        '
        Me.CustomPurchaseLineTxt4.AcceptsReturn = True
        Me.CustomPurchaseLineTxt4.AccessibleDescription = resources.GetString("CustomPurchaseLineTxt4.AccessibleDescription")
        Me.CustomPurchaseLineTxt4.AccessibleName = resources.GetString("CustomPurchaseLineTxt4.AccessibleName")
        Me.CustomPurchaseLineTxt4.Anchor = CType(resources.GetObject("CustomPurchaseLineTxt4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineTxt4.AutoSize = CType(resources.GetObject("CustomPurchaseLineTxt4.AutoSize"), Boolean)
        Me.CustomPurchaseLineTxt4.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseLineTxt4.BackgroundImage = CType(resources.GetObject("CustomPurchaseLineTxt4.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseLineTxt4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt4.Dock = CType(resources.GetObject("CustomPurchaseLineTxt4.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineTxt4.Enabled = CType(resources.GetObject("CustomPurchaseLineTxt4.Enabled"), Boolean)
        Me.CustomPurchaseLineTxt4.Font = CType(resources.GetObject("CustomPurchaseLineTxt4.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineTxt4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt4.ImeMode = CType(resources.GetObject("CustomPurchaseLineTxt4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineTxt4.Location = CType(resources.GetObject("CustomPurchaseLineTxt4.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineTxt4.MaxLength = CType(resources.GetObject("CustomPurchaseLineTxt4.MaxLength"), Integer)
        Me.CustomPurchaseLineTxt4.Multiline = CType(resources.GetObject("CustomPurchaseLineTxt4.Multiline"), Boolean)
        Me.CustomPurchaseLineTxt4.Name = "CustomPurchaseLineTxt4"
        Me.CustomPurchaseLineTxt4.PasswordChar = CType(resources.GetObject("CustomPurchaseLineTxt4.PasswordChar"), Char)
        Me.CustomPurchaseLineTxt4.RightToLeft = CType(resources.GetObject("CustomPurchaseLineTxt4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineTxt4.ScrollBars = CType(resources.GetObject("CustomPurchaseLineTxt4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseLineTxt4.Size = CType(resources.GetObject("CustomPurchaseLineTxt4.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineTxt4.TabIndex = CType(resources.GetObject("CustomPurchaseLineTxt4.TabIndex"), Integer)
        Me.CustomPurchaseLineTxt4.Text = resources.GetString("CustomPurchaseLineTxt4.Text")
        Me.CustomPurchaseLineTxt4.TextAlign = CType(resources.GetObject("CustomPurchaseLineTxt4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseLineTxt4.Visible = CType(resources.GetObject("CustomPurchaseLineTxt4.Visible"), Boolean)
        Me.CustomPurchaseLineTxt4.WordWrap = CType(resources.GetObject("CustomPurchaseLineTxt4.WordWrap"), Boolean)
        '
        'CustomPurchaseLineLbl4
        '
        Me.CustomPurchaseLineLbl4.AccessibleDescription = resources.GetString("CustomPurchaseLineLbl4.AccessibleDescription")
        Me.CustomPurchaseLineLbl4.AccessibleName = resources.GetString("CustomPurchaseLineLbl4.AccessibleName")
        Me.CustomPurchaseLineLbl4.Anchor = CType(resources.GetObject("CustomPurchaseLineLbl4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineLbl4.AutoSize = CType(resources.GetObject("CustomPurchaseLineLbl4.AutoSize"), Boolean)
        Me.CustomPurchaseLineLbl4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl4.Dock = CType(resources.GetObject("CustomPurchaseLineLbl4.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineLbl4.Enabled = CType(resources.GetObject("CustomPurchaseLineLbl4.Enabled"), Boolean)
        Me.CustomPurchaseLineLbl4.Font = CType(resources.GetObject("CustomPurchaseLineLbl4.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineLbl4.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineLbl4.Image = CType(resources.GetObject("CustomPurchaseLineLbl4.Image"), System.Drawing.Image)
        Me.CustomPurchaseLineLbl4.ImageAlign = CType(resources.GetObject("CustomPurchaseLineLbl4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl4.ImageIndex = CType(resources.GetObject("CustomPurchaseLineLbl4.ImageIndex"), Integer)
        Me.CustomPurchaseLineLbl4.ImeMode = CType(resources.GetObject("CustomPurchaseLineLbl4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineLbl4.Location = CType(resources.GetObject("CustomPurchaseLineLbl4.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineLbl4.Name = "CustomPurchaseLineLbl4"
        Me.CustomPurchaseLineLbl4.RightToLeft = CType(resources.GetObject("CustomPurchaseLineLbl4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineLbl4.Size = CType(resources.GetObject("CustomPurchaseLineLbl4.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineLbl4.TabIndex = CType(resources.GetObject("CustomPurchaseLineLbl4.TabIndex"), Integer)
        Me.CustomPurchaseLineLbl4.Text = resources.GetString("CustomPurchaseLineLbl4.Text")
        Me.CustomPurchaseLineLbl4.TextAlign = CType(resources.GetObject("CustomPurchaseLineLbl4.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl4.Visible = CType(resources.GetObject("CustomPurchaseLineLbl4.Visible"), Boolean)
        '
        'CustomPurchaseLineTxt3
        '
        Me.CustomPurchaseLineTxt3.AcceptsReturn = True
        Me.CustomPurchaseLineTxt3.AccessibleDescription = resources.GetString("CustomPurchaseLineTxt3.AccessibleDescription")
        Me.CustomPurchaseLineTxt3.AccessibleName = resources.GetString("CustomPurchaseLineTxt3.AccessibleName")
        Me.CustomPurchaseLineTxt3.Anchor = CType(resources.GetObject("CustomPurchaseLineTxt3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineTxt3.AutoSize = CType(resources.GetObject("CustomPurchaseLineTxt3.AutoSize"), Boolean)
        Me.CustomPurchaseLineTxt3.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseLineTxt3.BackgroundImage = CType(resources.GetObject("CustomPurchaseLineTxt3.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseLineTxt3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt3.Dock = CType(resources.GetObject("CustomPurchaseLineTxt3.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineTxt3.Enabled = CType(resources.GetObject("CustomPurchaseLineTxt3.Enabled"), Boolean)
        Me.CustomPurchaseLineTxt3.Font = CType(resources.GetObject("CustomPurchaseLineTxt3.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineTxt3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt3.ImeMode = CType(resources.GetObject("CustomPurchaseLineTxt3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineTxt3.Location = CType(resources.GetObject("CustomPurchaseLineTxt3.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineTxt3.MaxLength = CType(resources.GetObject("CustomPurchaseLineTxt3.MaxLength"), Integer)
        Me.CustomPurchaseLineTxt3.Multiline = CType(resources.GetObject("CustomPurchaseLineTxt3.Multiline"), Boolean)
        Me.CustomPurchaseLineTxt3.Name = "CustomPurchaseLineTxt3"
        Me.CustomPurchaseLineTxt3.PasswordChar = CType(resources.GetObject("CustomPurchaseLineTxt3.PasswordChar"), Char)
        Me.CustomPurchaseLineTxt3.RightToLeft = CType(resources.GetObject("CustomPurchaseLineTxt3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineTxt3.ScrollBars = CType(resources.GetObject("CustomPurchaseLineTxt3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseLineTxt3.Size = CType(resources.GetObject("CustomPurchaseLineTxt3.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineTxt3.TabIndex = CType(resources.GetObject("CustomPurchaseLineTxt3.TabIndex"), Integer)
        Me.CustomPurchaseLineTxt3.Text = resources.GetString("CustomPurchaseLineTxt3.Text")
        Me.CustomPurchaseLineTxt3.TextAlign = CType(resources.GetObject("CustomPurchaseLineTxt3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseLineTxt3.Visible = CType(resources.GetObject("CustomPurchaseLineTxt3.Visible"), Boolean)
        Me.CustomPurchaseLineTxt3.WordWrap = CType(resources.GetObject("CustomPurchaseLineTxt3.WordWrap"), Boolean)
        '
        'CustomPurchaseLineLbl3
        '
        Me.CustomPurchaseLineLbl3.AccessibleDescription = resources.GetString("CustomPurchaseLineLbl3.AccessibleDescription")
        Me.CustomPurchaseLineLbl3.AccessibleName = resources.GetString("CustomPurchaseLineLbl3.AccessibleName")
        Me.CustomPurchaseLineLbl3.Anchor = CType(resources.GetObject("CustomPurchaseLineLbl3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineLbl3.AutoSize = CType(resources.GetObject("CustomPurchaseLineLbl3.AutoSize"), Boolean)
        Me.CustomPurchaseLineLbl3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl3.Dock = CType(resources.GetObject("CustomPurchaseLineLbl3.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineLbl3.Enabled = CType(resources.GetObject("CustomPurchaseLineLbl3.Enabled"), Boolean)
        Me.CustomPurchaseLineLbl3.Font = CType(resources.GetObject("CustomPurchaseLineLbl3.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineLbl3.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineLbl3.Image = CType(resources.GetObject("CustomPurchaseLineLbl3.Image"), System.Drawing.Image)
        Me.CustomPurchaseLineLbl3.ImageAlign = CType(resources.GetObject("CustomPurchaseLineLbl3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl3.ImageIndex = CType(resources.GetObject("CustomPurchaseLineLbl3.ImageIndex"), Integer)
        Me.CustomPurchaseLineLbl3.ImeMode = CType(resources.GetObject("CustomPurchaseLineLbl3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineLbl3.Location = CType(resources.GetObject("CustomPurchaseLineLbl3.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineLbl3.Name = "CustomPurchaseLineLbl3"
        Me.CustomPurchaseLineLbl3.RightToLeft = CType(resources.GetObject("CustomPurchaseLineLbl3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineLbl3.Size = CType(resources.GetObject("CustomPurchaseLineLbl3.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineLbl3.TabIndex = CType(resources.GetObject("CustomPurchaseLineLbl3.TabIndex"), Integer)
        Me.CustomPurchaseLineLbl3.Text = resources.GetString("CustomPurchaseLineLbl3.Text")
        Me.CustomPurchaseLineLbl3.TextAlign = CType(resources.GetObject("CustomPurchaseLineLbl3.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl3.Visible = CType(resources.GetObject("CustomPurchaseLineLbl3.Visible"), Boolean)
        '
        'CustomPurchaseLineTxt2
        '
        Me.CustomPurchaseLineTxt2.AcceptsReturn = True
        Me.CustomPurchaseLineTxt2.AccessibleDescription = resources.GetString("CustomPurchaseLineTxt2.AccessibleDescription")
        Me.CustomPurchaseLineTxt2.AccessibleName = resources.GetString("CustomPurchaseLineTxt2.AccessibleName")
        Me.CustomPurchaseLineTxt2.Anchor = CType(resources.GetObject("CustomPurchaseLineTxt2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineTxt2.AutoSize = CType(resources.GetObject("CustomPurchaseLineTxt2.AutoSize"), Boolean)
        Me.CustomPurchaseLineTxt2.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseLineTxt2.BackgroundImage = CType(resources.GetObject("CustomPurchaseLineTxt2.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseLineTxt2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt2.Dock = CType(resources.GetObject("CustomPurchaseLineTxt2.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineTxt2.Enabled = CType(resources.GetObject("CustomPurchaseLineTxt2.Enabled"), Boolean)
        Me.CustomPurchaseLineTxt2.Font = CType(resources.GetObject("CustomPurchaseLineTxt2.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineTxt2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt2.ImeMode = CType(resources.GetObject("CustomPurchaseLineTxt2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineTxt2.Location = CType(resources.GetObject("CustomPurchaseLineTxt2.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineTxt2.MaxLength = CType(resources.GetObject("CustomPurchaseLineTxt2.MaxLength"), Integer)
        Me.CustomPurchaseLineTxt2.Multiline = CType(resources.GetObject("CustomPurchaseLineTxt2.Multiline"), Boolean)
        Me.CustomPurchaseLineTxt2.Name = "CustomPurchaseLineTxt2"
        Me.CustomPurchaseLineTxt2.PasswordChar = CType(resources.GetObject("CustomPurchaseLineTxt2.PasswordChar"), Char)
        Me.CustomPurchaseLineTxt2.RightToLeft = CType(resources.GetObject("CustomPurchaseLineTxt2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineTxt2.ScrollBars = CType(resources.GetObject("CustomPurchaseLineTxt2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseLineTxt2.Size = CType(resources.GetObject("CustomPurchaseLineTxt2.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineTxt2.TabIndex = CType(resources.GetObject("CustomPurchaseLineTxt2.TabIndex"), Integer)
        Me.CustomPurchaseLineTxt2.Text = resources.GetString("CustomPurchaseLineTxt2.Text")
        Me.CustomPurchaseLineTxt2.TextAlign = CType(resources.GetObject("CustomPurchaseLineTxt2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseLineTxt2.Visible = CType(resources.GetObject("CustomPurchaseLineTxt2.Visible"), Boolean)
        Me.CustomPurchaseLineTxt2.WordWrap = CType(resources.GetObject("CustomPurchaseLineTxt2.WordWrap"), Boolean)
        '
        'CustomPurchaseLineLbl2
        '
        Me.CustomPurchaseLineLbl2.AccessibleDescription = resources.GetString("CustomPurchaseLineLbl2.AccessibleDescription")
        Me.CustomPurchaseLineLbl2.AccessibleName = resources.GetString("CustomPurchaseLineLbl2.AccessibleName")
        Me.CustomPurchaseLineLbl2.Anchor = CType(resources.GetObject("CustomPurchaseLineLbl2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineLbl2.AutoSize = CType(resources.GetObject("CustomPurchaseLineLbl2.AutoSize"), Boolean)
        Me.CustomPurchaseLineLbl2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl2.Dock = CType(resources.GetObject("CustomPurchaseLineLbl2.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineLbl2.Enabled = CType(resources.GetObject("CustomPurchaseLineLbl2.Enabled"), Boolean)
        Me.CustomPurchaseLineLbl2.Font = CType(resources.GetObject("CustomPurchaseLineLbl2.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineLbl2.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineLbl2.Image = CType(resources.GetObject("CustomPurchaseLineLbl2.Image"), System.Drawing.Image)
        Me.CustomPurchaseLineLbl2.ImageAlign = CType(resources.GetObject("CustomPurchaseLineLbl2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl2.ImageIndex = CType(resources.GetObject("CustomPurchaseLineLbl2.ImageIndex"), Integer)
        Me.CustomPurchaseLineLbl2.ImeMode = CType(resources.GetObject("CustomPurchaseLineLbl2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineLbl2.Location = CType(resources.GetObject("CustomPurchaseLineLbl2.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineLbl2.Name = "CustomPurchaseLineLbl2"
        Me.CustomPurchaseLineLbl2.RightToLeft = CType(resources.GetObject("CustomPurchaseLineLbl2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineLbl2.Size = CType(resources.GetObject("CustomPurchaseLineLbl2.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineLbl2.TabIndex = CType(resources.GetObject("CustomPurchaseLineLbl2.TabIndex"), Integer)
        Me.CustomPurchaseLineLbl2.Text = resources.GetString("CustomPurchaseLineLbl2.Text")
        Me.CustomPurchaseLineLbl2.TextAlign = CType(resources.GetObject("CustomPurchaseLineLbl2.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl2.Visible = CType(resources.GetObject("CustomPurchaseLineLbl2.Visible"), Boolean)
        '
        'CustomPurchaseLineTxt1
        '
        Me.CustomPurchaseLineTxt1.AcceptsReturn = True
        Me.CustomPurchaseLineTxt1.AccessibleDescription = resources.GetString("CustomPurchaseLineTxt1.AccessibleDescription")
        Me.CustomPurchaseLineTxt1.AccessibleName = resources.GetString("CustomPurchaseLineTxt1.AccessibleName")
        Me.CustomPurchaseLineTxt1.Anchor = CType(resources.GetObject("CustomPurchaseLineTxt1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineTxt1.AutoSize = CType(resources.GetObject("CustomPurchaseLineTxt1.AutoSize"), Boolean)
        Me.CustomPurchaseLineTxt1.BackColor = System.Drawing.Color.LightYellow
        Me.CustomPurchaseLineTxt1.BackgroundImage = CType(resources.GetObject("CustomPurchaseLineTxt1.BackgroundImage"), System.Drawing.Image)
        Me.CustomPurchaseLineTxt1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CustomPurchaseLineTxt1.Dock = CType(resources.GetObject("CustomPurchaseLineTxt1.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineTxt1.Enabled = CType(resources.GetObject("CustomPurchaseLineTxt1.Enabled"), Boolean)
        Me.CustomPurchaseLineTxt1.Font = CType(resources.GetObject("CustomPurchaseLineTxt1.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineTxt1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomPurchaseLineTxt1.ImeMode = CType(resources.GetObject("CustomPurchaseLineTxt1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineTxt1.Location = CType(resources.GetObject("CustomPurchaseLineTxt1.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineTxt1.MaxLength = CType(resources.GetObject("CustomPurchaseLineTxt1.MaxLength"), Integer)
        Me.CustomPurchaseLineTxt1.Multiline = CType(resources.GetObject("CustomPurchaseLineTxt1.Multiline"), Boolean)
        Me.CustomPurchaseLineTxt1.Name = "CustomPurchaseLineTxt1"
        Me.CustomPurchaseLineTxt1.PasswordChar = CType(resources.GetObject("CustomPurchaseLineTxt1.PasswordChar"), Char)
        Me.CustomPurchaseLineTxt1.RightToLeft = CType(resources.GetObject("CustomPurchaseLineTxt1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineTxt1.ScrollBars = CType(resources.GetObject("CustomPurchaseLineTxt1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.CustomPurchaseLineTxt1.Size = CType(resources.GetObject("CustomPurchaseLineTxt1.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineTxt1.TabIndex = CType(resources.GetObject("CustomPurchaseLineTxt1.TabIndex"), Integer)
        Me.CustomPurchaseLineTxt1.Text = resources.GetString("CustomPurchaseLineTxt1.Text")
        Me.CustomPurchaseLineTxt1.TextAlign = CType(resources.GetObject("CustomPurchaseLineTxt1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.CustomPurchaseLineTxt1.Visible = CType(resources.GetObject("CustomPurchaseLineTxt1.Visible"), Boolean)
        Me.CustomPurchaseLineTxt1.WordWrap = CType(resources.GetObject("CustomPurchaseLineTxt1.WordWrap"), Boolean)
        '
        'CustomPurchaseLineLbl1
        '
        Me.CustomPurchaseLineLbl1.AccessibleDescription = resources.GetString("CustomPurchaseLineLbl1.AccessibleDescription")
        Me.CustomPurchaseLineLbl1.AccessibleName = resources.GetString("CustomPurchaseLineLbl1.AccessibleName")
        Me.CustomPurchaseLineLbl1.Anchor = CType(resources.GetObject("CustomPurchaseLineLbl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CustomPurchaseLineLbl1.AutoSize = CType(resources.GetObject("CustomPurchaseLineLbl1.AutoSize"), Boolean)
        Me.CustomPurchaseLineLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPurchaseLineLbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomPurchaseLineLbl1.Dock = CType(resources.GetObject("CustomPurchaseLineLbl1.Dock"), System.Windows.Forms.DockStyle)
        Me.CustomPurchaseLineLbl1.Enabled = CType(resources.GetObject("CustomPurchaseLineLbl1.Enabled"), Boolean)
        Me.CustomPurchaseLineLbl1.Font = CType(resources.GetObject("CustomPurchaseLineLbl1.Font"), System.Drawing.Font)
        Me.CustomPurchaseLineLbl1.ForeColor = System.Drawing.Color.Blue
        Me.CustomPurchaseLineLbl1.Image = CType(resources.GetObject("CustomPurchaseLineLbl1.Image"), System.Drawing.Image)
        Me.CustomPurchaseLineLbl1.ImageAlign = CType(resources.GetObject("CustomPurchaseLineLbl1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl1.ImageIndex = CType(resources.GetObject("CustomPurchaseLineLbl1.ImageIndex"), Integer)
        Me.CustomPurchaseLineLbl1.ImeMode = CType(resources.GetObject("CustomPurchaseLineLbl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CustomPurchaseLineLbl1.Location = CType(resources.GetObject("CustomPurchaseLineLbl1.Location"), System.Drawing.Point)
        Me.CustomPurchaseLineLbl1.Name = "CustomPurchaseLineLbl1"
        Me.CustomPurchaseLineLbl1.RightToLeft = CType(resources.GetObject("CustomPurchaseLineLbl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CustomPurchaseLineLbl1.Size = CType(resources.GetObject("CustomPurchaseLineLbl1.Size"), System.Drawing.Size)
        Me.CustomPurchaseLineLbl1.TabIndex = CType(resources.GetObject("CustomPurchaseLineLbl1.TabIndex"), Integer)
        Me.CustomPurchaseLineLbl1.Text = resources.GetString("CustomPurchaseLineLbl1.Text")
        Me.CustomPurchaseLineLbl1.TextAlign = CType(resources.GetObject("CustomPurchaseLineLbl1.TextAlign"), System.Drawing.ContentAlignment)
        Me.CustomPurchaseLineLbl1.Visible = CType(resources.GetObject("CustomPurchaseLineLbl1.Visible"), Boolean)
        '
        'GetCustomTxtFieldsFrm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CancelCmd)
        Me.Controls.Add(Me.SubmitAndCloseCmd)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "GetCustomTxtFieldsFrm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SubmitAndCloseCmd As System.Windows.Forms.Button
    Friend WithEvents CancelCmd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents CustomTxt5 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl5 As System.Windows.Forms.Label
    Public WithEvents CustomTxt4 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl4 As System.Windows.Forms.Label
    Public WithEvents CustomTxt3 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl3 As System.Windows.Forms.Label
    Public WithEvents CustomTxt2 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl2 As System.Windows.Forms.Label
    Public WithEvents CustomTxt1 As System.Windows.Forms.TextBox
    Public WithEvents CustomLbl1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents CustomPurchaseTxt4 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLbl4 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseTxt3 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLbl3 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseTxt2 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLbl2 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseTxt1 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLbl1 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineTxt4 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLineLbl4 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineTxt3 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLineLbl3 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineTxt2 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLineLbl2 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineTxt1 As System.Windows.Forms.TextBox
    Public WithEvents CustomPurchaseLineLbl1 As System.Windows.Forms.Label
End Class
