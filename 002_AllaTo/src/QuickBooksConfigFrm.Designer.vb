<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class QuickBooksConfigFrm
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ItemNum_StockNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ItemNum_ManfPartNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents ReadQBAccountNumsCmd As System.Windows.Forms.Button
    Friend WithEvents CogsAccountCmb As System.Windows.Forms.ComboBox
    Friend WithEvents AssetAccountCmb As System.Windows.Forms.ComboBox
    Friend WithEvents IncomeAccountCmb As System.Windows.Forms.ComboBox
    Friend WithEvents COGSAccountNumLbl As System.Windows.Forms.Label
    Friend WithEvents CogsAccountNameLbl As System.Windows.Forms.Label
    Friend WithEvents IncomeAccountNameLbl As System.Windows.Forms.Label
    Friend WithEvents AssetAccountNameLbl As System.Windows.Forms.Label
    Friend WithEvents AssetAccountNumlbl As System.Windows.Forms.Label
    Friend WithEvents InventoryAccountCmb As System.Windows.Forms.ComboBox
    Friend WithEvents InventoryAccountNameLbl As System.Windows.Forms.Label
    Friend WithEvents InventoryAccountNumLbl As System.Windows.Forms.Label
    Friend WithEvents IncomeAccountNumLbl As System.Windows.Forms.Label
    Friend WithEvents SalesTaxFrame As System.Windows.Forms.GroupBox
    Friend WithEvents TaxableTaxCodeCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NonTaxableTaxCodeCmb As System.Windows.Forms.ComboBox
    Friend WithEvents TaxableTaxCodelbl As System.Windows.Forms.Label
    Friend WithEvents NonTaxableTaxCodeLbl As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PurchaseCOGSAccountTypeLbl As System.Windows.Forms.Label
    Friend WithEvents SalesIncomeAccountTypeLbl As System.Windows.Forms.Label
    Friend WithEvents InventoryAssetAccountTypeLbl As System.Windows.Forms.Label
    Friend WithEvents InventoryAccountTypeLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PoPrefixExcludeTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents QuickBooksEnterpriseOpt As System.Windows.Forms.RadioButton
    Friend WithEvents QuickBooksPorOpt As System.Windows.Forms.RadioButton
    Friend WithEvents QuickBooksTypeFrame As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents VICSales_QBSalesReceiptOpt As System.Windows.Forms.RadioButton
    Friend WithEvents VICSales_QBInvoicetOpt As System.Windows.Forms.RadioButton
    Friend WithEvents VICSales_QBSalesOrderOpt As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ItemNum_ManfPartNumOpt = New System.Windows.Forms.RadioButton
        Me.ItemNum_StockNumOpt = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.InventoryAssetAccountTypeLbl = New System.Windows.Forms.Label
        Me.AssetAccountNumlbl = New System.Windows.Forms.Label
        Me.AssetAccountNameLbl = New System.Windows.Forms.Label
        Me.AssetAccountCmb = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.SalesIncomeAccountTypeLbl = New System.Windows.Forms.Label
        Me.IncomeAccountNumLbl = New System.Windows.Forms.Label
        Me.IncomeAccountNameLbl = New System.Windows.Forms.Label
        Me.IncomeAccountCmb = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PurchaseCOGSAccountTypeLbl = New System.Windows.Forms.Label
        Me.COGSAccountNumLbl = New System.Windows.Forms.Label
        Me.CogsAccountNameLbl = New System.Windows.Forms.Label
        Me.CogsAccountCmb = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.InventoryAccountTypeLbl = New System.Windows.Forms.Label
        Me.InventoryAccountNumLbl = New System.Windows.Forms.Label
        Me.InventoryAccountNameLbl = New System.Windows.Forms.Label
        Me.InventoryAccountCmb = New System.Windows.Forms.ComboBox
        Me.ReadQBAccountNumsCmd = New System.Windows.Forms.Button
        Me.SalesTaxFrame = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.NonTaxableTaxCodeLbl = New System.Windows.Forms.Label
        Me.NonTaxableTaxCodeCmb = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TaxableTaxCodelbl = New System.Windows.Forms.Label
        Me.TaxableTaxCodeCmb = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PoPrefixExcludeTxt = New System.Windows.Forms.TextBox
        Me.QuickBooksTypeFrame = New System.Windows.Forms.GroupBox
        Me.QuickBooksEnterpriseOpt = New System.Windows.Forms.RadioButton
        Me.QuickBooksPorOpt = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.VICSales_QBSalesReceiptOpt = New System.Windows.Forms.RadioButton
        Me.VICSales_QBInvoicetOpt = New System.Windows.Forms.RadioButton
        Me.VICSales_QBSalesOrderOpt = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SalesTaxFrame.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.QuickBooksTypeFrame.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ItemNum_ManfPartNumOpt)
        Me.GroupBox1.Controls.Add(Me.ItemNum_StockNumOpt)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox1.Location = New System.Drawing.Point(280, 115)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 105)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quick Books Item Name/Number"
        '
        'ItemNum_ManfPartNumOpt
        '
        Me.ItemNum_ManfPartNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ItemNum_ManfPartNumOpt.Location = New System.Drawing.Point(15, 45)
        Me.ItemNum_ManfPartNumOpt.Name = "ItemNum_ManfPartNumOpt"
        Me.ItemNum_ManfPartNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.ItemNum_ManfPartNumOpt.TabIndex = 1
        Me.ItemNum_ManfPartNumOpt.Text = "Equals V.I.C. Manf Part #"
        '
        'ItemNum_StockNumOpt
        '
        Me.ItemNum_StockNumOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ItemNum_StockNumOpt.Location = New System.Drawing.Point(15, 25)
        Me.ItemNum_StockNumOpt.Name = "ItemNum_StockNumOpt"
        Me.ItemNum_StockNumOpt.Size = New System.Drawing.Size(150, 20)
        Me.ItemNum_StockNumOpt.TabIndex = 0
        Me.ItemNum_StockNumOpt.Text = "Equals V.I.C. Stock #"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox4.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(780, 105)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Type = Inventory Part"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.InventoryAssetAccountTypeLbl)
        Me.GroupBox5.Controls.Add(Me.AssetAccountNumlbl)
        Me.GroupBox5.Controls.Add(Me.AssetAccountNameLbl)
        Me.GroupBox5.Controls.Add(Me.AssetAccountCmb)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(515, 20)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(250, 75)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Inventory Information - Asset Account"
        '
        'InventoryAssetAccountTypeLbl
        '
        Me.InventoryAssetAccountTypeLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.InventoryAssetAccountTypeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InventoryAssetAccountTypeLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InventoryAssetAccountTypeLbl.ForeColor = System.Drawing.Color.Blue
        Me.InventoryAssetAccountTypeLbl.Location = New System.Drawing.Point(10, 20)
        Me.InventoryAssetAccountTypeLbl.Name = "InventoryAssetAccountTypeLbl"
        Me.InventoryAssetAccountTypeLbl.Size = New System.Drawing.Size(130, 20)
        Me.InventoryAssetAccountTypeLbl.TabIndex = 111
        Me.InventoryAssetAccountTypeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssetAccountNumlbl
        '
        Me.AssetAccountNumlbl.BackColor = System.Drawing.SystemColors.Menu
        Me.AssetAccountNumlbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssetAccountNumlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssetAccountNumlbl.ForeColor = System.Drawing.Color.Blue
        Me.AssetAccountNumlbl.Location = New System.Drawing.Point(160, 20)
        Me.AssetAccountNumlbl.Name = "AssetAccountNumlbl"
        Me.AssetAccountNumlbl.Size = New System.Drawing.Size(80, 20)
        Me.AssetAccountNumlbl.TabIndex = 110
        Me.AssetAccountNumlbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssetAccountNameLbl
        '
        Me.AssetAccountNameLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.AssetAccountNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssetAccountNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssetAccountNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.AssetAccountNameLbl.Location = New System.Drawing.Point(10, 45)
        Me.AssetAccountNameLbl.Name = "AssetAccountNameLbl"
        Me.AssetAccountNameLbl.Size = New System.Drawing.Size(230, 20)
        Me.AssetAccountNameLbl.TabIndex = 109
        Me.AssetAccountNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssetAccountCmb
        '
        Me.AssetAccountCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.AssetAccountCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AssetAccountCmb.Location = New System.Drawing.Point(10, 45)
        Me.AssetAccountCmb.Name = "AssetAccountCmb"
        Me.AssetAccountCmb.Size = New System.Drawing.Size(230, 21)
        Me.AssetAccountCmb.TabIndex = 9
        Me.AssetAccountCmb.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SalesIncomeAccountTypeLbl)
        Me.GroupBox3.Controls.Add(Me.IncomeAccountNumLbl)
        Me.GroupBox3.Controls.Add(Me.IncomeAccountNameLbl)
        Me.GroupBox3.Controls.Add(Me.IncomeAccountCmb)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(260, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 75)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Sales Information - Income Account"
        '
        'SalesIncomeAccountTypeLbl
        '
        Me.SalesIncomeAccountTypeLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.SalesIncomeAccountTypeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SalesIncomeAccountTypeLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalesIncomeAccountTypeLbl.ForeColor = System.Drawing.Color.Blue
        Me.SalesIncomeAccountTypeLbl.Location = New System.Drawing.Point(10, 20)
        Me.SalesIncomeAccountTypeLbl.Name = "SalesIncomeAccountTypeLbl"
        Me.SalesIncomeAccountTypeLbl.Size = New System.Drawing.Size(130, 20)
        Me.SalesIncomeAccountTypeLbl.TabIndex = 110
        Me.SalesIncomeAccountTypeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IncomeAccountNumLbl
        '
        Me.IncomeAccountNumLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.IncomeAccountNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IncomeAccountNumLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncomeAccountNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.IncomeAccountNumLbl.Location = New System.Drawing.Point(160, 20)
        Me.IncomeAccountNumLbl.Name = "IncomeAccountNumLbl"
        Me.IncomeAccountNumLbl.Size = New System.Drawing.Size(80, 20)
        Me.IncomeAccountNumLbl.TabIndex = 109
        Me.IncomeAccountNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IncomeAccountNameLbl
        '
        Me.IncomeAccountNameLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.IncomeAccountNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IncomeAccountNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IncomeAccountNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.IncomeAccountNameLbl.Location = New System.Drawing.Point(10, 45)
        Me.IncomeAccountNameLbl.Name = "IncomeAccountNameLbl"
        Me.IncomeAccountNameLbl.Size = New System.Drawing.Size(230, 20)
        Me.IncomeAccountNameLbl.TabIndex = 108
        Me.IncomeAccountNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IncomeAccountCmb
        '
        Me.IncomeAccountCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.IncomeAccountCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.IncomeAccountCmb.Location = New System.Drawing.Point(10, 45)
        Me.IncomeAccountCmb.Name = "IncomeAccountCmb"
        Me.IncomeAccountCmb.Size = New System.Drawing.Size(230, 21)
        Me.IncomeAccountCmb.TabIndex = 9
        Me.IncomeAccountCmb.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PurchaseCOGSAccountTypeLbl)
        Me.GroupBox2.Controls.Add(Me.COGSAccountNumLbl)
        Me.GroupBox2.Controls.Add(Me.CogsAccountNameLbl)
        Me.GroupBox2.Controls.Add(Me.CogsAccountCmb)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 75)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Purchase Information  - COGS Account"
        '
        'PurchaseCOGSAccountTypeLbl
        '
        Me.PurchaseCOGSAccountTypeLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.PurchaseCOGSAccountTypeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PurchaseCOGSAccountTypeLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseCOGSAccountTypeLbl.ForeColor = System.Drawing.Color.Blue
        Me.PurchaseCOGSAccountTypeLbl.Location = New System.Drawing.Point(10, 20)
        Me.PurchaseCOGSAccountTypeLbl.Name = "PurchaseCOGSAccountTypeLbl"
        Me.PurchaseCOGSAccountTypeLbl.Size = New System.Drawing.Size(130, 20)
        Me.PurchaseCOGSAccountTypeLbl.TabIndex = 109
        Me.PurchaseCOGSAccountTypeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COGSAccountNumLbl
        '
        Me.COGSAccountNumLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.COGSAccountNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.COGSAccountNumLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COGSAccountNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.COGSAccountNumLbl.Location = New System.Drawing.Point(160, 20)
        Me.COGSAccountNumLbl.Name = "COGSAccountNumLbl"
        Me.COGSAccountNumLbl.Size = New System.Drawing.Size(80, 20)
        Me.COGSAccountNumLbl.TabIndex = 108
        Me.COGSAccountNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CogsAccountNameLbl
        '
        Me.CogsAccountNameLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.CogsAccountNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CogsAccountNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CogsAccountNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.CogsAccountNameLbl.Location = New System.Drawing.Point(10, 45)
        Me.CogsAccountNameLbl.Name = "CogsAccountNameLbl"
        Me.CogsAccountNameLbl.Size = New System.Drawing.Size(230, 20)
        Me.CogsAccountNameLbl.TabIndex = 107
        Me.CogsAccountNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CogsAccountCmb
        '
        Me.CogsAccountCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.CogsAccountCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CogsAccountCmb.Location = New System.Drawing.Point(15, 45)
        Me.CogsAccountCmb.Name = "CogsAccountCmb"
        Me.CogsAccountCmb.Size = New System.Drawing.Size(225, 21)
        Me.CogsAccountCmb.TabIndex = 7
        Me.CogsAccountCmb.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox6.Location = New System.Drawing.Point(5, 115)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(260, 105)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Type = Non-Inventory Part"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.InventoryAccountTypeLbl)
        Me.GroupBox7.Controls.Add(Me.InventoryAccountNumLbl)
        Me.GroupBox7.Controls.Add(Me.InventoryAccountNameLbl)
        Me.GroupBox7.Controls.Add(Me.InventoryAccountCmb)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox7.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(250, 75)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Inventory Information - Account"
        '
        'InventoryAccountTypeLbl
        '
        Me.InventoryAccountTypeLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.InventoryAccountTypeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InventoryAccountTypeLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InventoryAccountTypeLbl.ForeColor = System.Drawing.Color.Blue
        Me.InventoryAccountTypeLbl.Location = New System.Drawing.Point(10, 20)
        Me.InventoryAccountTypeLbl.Name = "InventoryAccountTypeLbl"
        Me.InventoryAccountTypeLbl.Size = New System.Drawing.Size(130, 20)
        Me.InventoryAccountTypeLbl.TabIndex = 112
        Me.InventoryAccountTypeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InventoryAccountNumLbl
        '
        Me.InventoryAccountNumLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.InventoryAccountNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InventoryAccountNumLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InventoryAccountNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.InventoryAccountNumLbl.Location = New System.Drawing.Point(160, 20)
        Me.InventoryAccountNumLbl.Name = "InventoryAccountNumLbl"
        Me.InventoryAccountNumLbl.Size = New System.Drawing.Size(80, 20)
        Me.InventoryAccountNumLbl.TabIndex = 111
        Me.InventoryAccountNumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InventoryAccountNameLbl
        '
        Me.InventoryAccountNameLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.InventoryAccountNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InventoryAccountNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InventoryAccountNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.InventoryAccountNameLbl.Location = New System.Drawing.Point(10, 45)
        Me.InventoryAccountNameLbl.Name = "InventoryAccountNameLbl"
        Me.InventoryAccountNameLbl.Size = New System.Drawing.Size(230, 20)
        Me.InventoryAccountNameLbl.TabIndex = 110
        Me.InventoryAccountNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InventoryAccountCmb
        '
        Me.InventoryAccountCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.InventoryAccountCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.InventoryAccountCmb.Location = New System.Drawing.Point(10, 45)
        Me.InventoryAccountCmb.Name = "InventoryAccountCmb"
        Me.InventoryAccountCmb.Size = New System.Drawing.Size(230, 21)
        Me.InventoryAccountCmb.TabIndex = 10
        Me.InventoryAccountCmb.Visible = False
        '
        'ReadQBAccountNumsCmd
        '
        Me.ReadQBAccountNumsCmd.Location = New System.Drawing.Point(535, 355)
        Me.ReadQBAccountNumsCmd.Name = "ReadQBAccountNumsCmd"
        Me.ReadQBAccountNumsCmd.Size = New System.Drawing.Size(240, 35)
        Me.ReadQBAccountNumsCmd.TabIndex = 5
        Me.ReadQBAccountNumsCmd.Text = "Get Quick Books Account Numbers"
        '
        'SalesTaxFrame
        '
        Me.SalesTaxFrame.Controls.Add(Me.Label9)
        Me.SalesTaxFrame.Controls.Add(Me.Label8)
        Me.SalesTaxFrame.Controls.Add(Me.Label5)
        Me.SalesTaxFrame.Controls.Add(Me.NonTaxableTaxCodeLbl)
        Me.SalesTaxFrame.Controls.Add(Me.NonTaxableTaxCodeCmb)
        Me.SalesTaxFrame.Controls.Add(Me.Label7)
        Me.SalesTaxFrame.Controls.Add(Me.Label6)
        Me.SalesTaxFrame.Controls.Add(Me.TaxableTaxCodelbl)
        Me.SalesTaxFrame.Controls.Add(Me.TaxableTaxCodeCmb)
        Me.SalesTaxFrame.ForeColor = System.Drawing.Color.MediumBlue
        Me.SalesTaxFrame.Location = New System.Drawing.Point(485, 115)
        Me.SalesTaxFrame.Name = "SalesTaxFrame"
        Me.SalesTaxFrame.Size = New System.Drawing.Size(300, 105)
        Me.SalesTaxFrame.TabIndex = 6
        Me.SalesTaxFrame.TabStop = False
        Me.SalesTaxFrame.Text = "Sales Tax"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(125, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 15)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Turn OFF Sales Tax in V.I.C."
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(125, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 15)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "If Sales Tax is Not Used "
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(130, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "Note:"
        '
        'NonTaxableTaxCodeLbl
        '
        Me.NonTaxableTaxCodeLbl.BackColor = System.Drawing.SystemColors.Menu
        Me.NonTaxableTaxCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NonTaxableTaxCodeLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NonTaxableTaxCodeLbl.ForeColor = System.Drawing.Color.Blue
        Me.NonTaxableTaxCodeLbl.Location = New System.Drawing.Point(15, 75)
        Me.NonTaxableTaxCodeLbl.Name = "NonTaxableTaxCodeLbl"
        Me.NonTaxableTaxCodeLbl.Size = New System.Drawing.Size(100, 20)
        Me.NonTaxableTaxCodeLbl.TabIndex = 114
        Me.NonTaxableTaxCodeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NonTaxableTaxCodeCmb
        '
        Me.NonTaxableTaxCodeCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.NonTaxableTaxCodeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NonTaxableTaxCodeCmb.Location = New System.Drawing.Point(15, 75)
        Me.NonTaxableTaxCodeCmb.Name = "NonTaxableTaxCodeCmb"
        Me.NonTaxableTaxCodeCmb.Size = New System.Drawing.Size(100, 21)
        Me.NonTaxableTaxCodeCmb.TabIndex = 113
        Me.NonTaxableTaxCodeCmb.Visible = False
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(10, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 15)
        Me.Label7.TabIndex = 112
        Me.Label7.Text = "NonTaxable Tax Code"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(15, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 15)
        Me.Label6.TabIndex = 111
        Me.Label6.Text = "Taxable Tax Code"
        '
        'TaxableTaxCodelbl
        '
        Me.TaxableTaxCodelbl.BackColor = System.Drawing.SystemColors.Menu
        Me.TaxableTaxCodelbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxableTaxCodelbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxableTaxCodelbl.ForeColor = System.Drawing.Color.Blue
        Me.TaxableTaxCodelbl.Location = New System.Drawing.Point(15, 35)
        Me.TaxableTaxCodelbl.Name = "TaxableTaxCodelbl"
        Me.TaxableTaxCodelbl.Size = New System.Drawing.Size(100, 20)
        Me.TaxableTaxCodelbl.TabIndex = 110
        Me.TaxableTaxCodelbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaxableTaxCodeCmb
        '
        Me.TaxableTaxCodeCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TaxableTaxCodeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TaxableTaxCodeCmb.Location = New System.Drawing.Point(15, 35)
        Me.TaxableTaxCodeCmb.Name = "TaxableTaxCodeCmb"
        Me.TaxableTaxCodeCmb.Size = New System.Drawing.Size(100, 21)
        Me.TaxableTaxCodeCmb.TabIndex = 10
        Me.TaxableTaxCodeCmb.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.PoPrefixExcludeTxt)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 225)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(260, 100)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "P.O. Prefix to Exclude"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label3.Location = New System.Drawing.Point(10, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 25)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "You may use Multiple Prefix's seperated with the * char"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(5, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(235, 15)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Characters of the P.O. # will NOT be Imported"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(5, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 15)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Purchase Orders that have this as the first"
        '
        'PoPrefixExcludeTxt
        '
        Me.PoPrefixExcludeTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PoPrefixExcludeTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PoPrefixExcludeTxt.Location = New System.Drawing.Point(10, 50)
        Me.PoPrefixExcludeTxt.Name = "PoPrefixExcludeTxt"
        Me.PoPrefixExcludeTxt.ReadOnly = True
        Me.PoPrefixExcludeTxt.Size = New System.Drawing.Size(240, 20)
        Me.PoPrefixExcludeTxt.TabIndex = 0
        Me.PoPrefixExcludeTxt.Text = ""
        '
        'QuickBooksTypeFrame
        '
        Me.QuickBooksTypeFrame.Controls.Add(Me.GroupBox9)
        Me.QuickBooksTypeFrame.Controls.Add(Me.QuickBooksEnterpriseOpt)
        Me.QuickBooksTypeFrame.Controls.Add(Me.QuickBooksPorOpt)
        Me.QuickBooksTypeFrame.Enabled = False
        Me.QuickBooksTypeFrame.ForeColor = System.Drawing.Color.MediumBlue
        Me.QuickBooksTypeFrame.Location = New System.Drawing.Point(280, 225)
        Me.QuickBooksTypeFrame.Name = "QuickBooksTypeFrame"
        Me.QuickBooksTypeFrame.Size = New System.Drawing.Size(505, 100)
        Me.QuickBooksTypeFrame.TabIndex = 8
        Me.QuickBooksTypeFrame.TabStop = False
        Me.QuickBooksTypeFrame.Text = "Quick Books Type"
        '
        'QuickBooksEnterpriseOpt
        '
        Me.QuickBooksEnterpriseOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QuickBooksEnterpriseOpt.Location = New System.Drawing.Point(15, 45)
        Me.QuickBooksEnterpriseOpt.Name = "QuickBooksEnterpriseOpt"
        Me.QuickBooksEnterpriseOpt.Size = New System.Drawing.Size(150, 20)
        Me.QuickBooksEnterpriseOpt.TabIndex = 1
        Me.QuickBooksEnterpriseOpt.Text = "Quick Books Enterprise"
        '
        'QuickBooksPorOpt
        '
        Me.QuickBooksPorOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QuickBooksPorOpt.Location = New System.Drawing.Point(15, 25)
        Me.QuickBooksPorOpt.Name = "QuickBooksPorOpt"
        Me.QuickBooksPorOpt.Size = New System.Drawing.Size(115, 20)
        Me.QuickBooksPorOpt.TabIndex = 0
        Me.QuickBooksPorOpt.Text = "Quick Books Pro"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.VICSales_QBSalesOrderOpt)
        Me.GroupBox9.Controls.Add(Me.VICSales_QBInvoicetOpt)
        Me.GroupBox9.Controls.Add(Me.VICSales_QBSalesReceiptOpt)
        Me.GroupBox9.Location = New System.Drawing.Point(190, 15)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(300, 65)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        '
        'VICSales_QBSalesReceiptOpt
        '
        Me.VICSales_QBSalesReceiptOpt.Location = New System.Drawing.Point(10, 10)
        Me.VICSales_QBSalesReceiptOpt.Name = "VICSales_QBSalesReceiptOpt"
        Me.VICSales_QBSalesReceiptOpt.Size = New System.Drawing.Size(275, 15)
        Me.VICSales_QBSalesReceiptOpt.TabIndex = 0
        Me.VICSales_QBSalesReceiptOpt.Text = "V.I.C. Sales Orders = Quick Books Sales Receipts"
        '
        'VICSales_QBInvoicetOpt
        '
        Me.VICSales_QBInvoicetOpt.Location = New System.Drawing.Point(10, 25)
        Me.VICSales_QBInvoicetOpt.Name = "VICSales_QBInvoicetOpt"
        Me.VICSales_QBInvoicetOpt.Size = New System.Drawing.Size(270, 15)
        Me.VICSales_QBInvoicetOpt.TabIndex = 1
        Me.VICSales_QBInvoicetOpt.Text = "V.I.C. Sales Orders = Quick Books Invoices"
        '
        'VICSales_QBSalesOrderOpt
        '
        Me.VICSales_QBSalesOrderOpt.Location = New System.Drawing.Point(10, 40)
        Me.VICSales_QBSalesOrderOpt.Name = "VICSales_QBSalesOrderOpt"
        Me.VICSales_QBSalesOrderOpt.Size = New System.Drawing.Size(270, 15)
        Me.VICSales_QBSalesOrderOpt.TabIndex = 2
        Me.VICSales_QBSalesOrderOpt.Text = "V.I.C. Sales Orders = Quick Books Sales Orders"
        '
        'QuickBooksConfigFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(794, 395)
        Me.Controls.Add(Me.QuickBooksTypeFrame)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.SalesTaxFrame)
        Me.Controls.Add(Me.ReadQBAccountNumsCmd)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "QuickBooksConfigFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Books Config Menu"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.SalesTaxFrame.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.QuickBooksTypeFrame.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
