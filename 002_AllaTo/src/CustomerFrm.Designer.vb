Partial Class CustomerFrm
#Region "Windows Form Designer generated code "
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
    Public WithEvents ExpYearDrop As System.Windows.Forms.ComboBox
    Public WithEvents CardholderNameTxt As System.Windows.Forms.TextBox
    Public WithEvents CardTypeDropDn As System.Windows.Forms.ComboBox
    Public WithEvents CardTxtNumber As System.Windows.Forms.TextBox
    Public WithEvents CIDNumberTxt As System.Windows.Forms.TextBox
    Public WithEvents ExpMonthDrop As System.Windows.Forms.ComboBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents CreditCardInfoFrame As System.Windows.Forms.GroupBox
    Public WithEvents AccountNumCmb As System.Windows.Forms.ComboBox
    Public WithEvents EmailAddressTxt As System.Windows.Forms.TextBox
    Public WithEvents PasswordTxt As System.Windows.Forms.TextBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents DelCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents AddCmd As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents ContactNameTxt As System.Windows.Forms.TextBox
    Public WithEvents PhoneTxt As System.Windows.Forms.TextBox
    Public WithEvents FaxTxt As System.Windows.Forms.TextBox
    Public WithEvents CustomerNametxt As System.Windows.Forms.TextBox
    Public WithEvents AccountNameLbl As System.Windows.Forms.Label
    Public WithEvents AccountNameLbl1 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents AccountLbl As System.Windows.Forms.Label
    Public WithEvents AddressLbl As System.Windows.Forms.Label
    Public WithEvents PasswordLbl As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BillingAddressRTxt As System.Windows.Forms.TextBox
    Friend WithEvents ShippingAddressRTxt As System.Windows.Forms.TextBox
    Friend WithEvents CommentRTxt As System.Windows.Forms.TextBox
    Public WithEvents PrintItCmd As System.Windows.Forms.Button
    Friend WithEvents SalesTaxFrame As System.Windows.Forms.GroupBox
    Public WithEvents SalesTaxPercentLbl As System.Windows.Forms.Label
    Public WithEvents SalesTaxPercentTxt As System.Windows.Forms.TextBox
    Friend WithEvents StateDropDn As System.Windows.Forms.ComboBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents ServiceCmb As System.Windows.Forms.ComboBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents ShippingCompanyTxt As System.Windows.Forms.TextBox
    Public WithEvents ShippingCompanyLbl As System.Windows.Forms.Label
    Public WithEvents ShipViaCmb As System.Windows.Forms.ComboBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents FobPointCmb As System.Windows.Forms.ComboBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents TermsCmb As System.Windows.Forms.ComboBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents WarehouseLbl As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerFrm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CreditCardInfoFrame = New System.Windows.Forms.GroupBox
        Me.ExpYearDrop = New System.Windows.Forms.ComboBox
        Me.CardholderNameTxt = New System.Windows.Forms.TextBox
        Me.CardTypeDropDn = New System.Windows.Forms.ComboBox
        Me.CardTxtNumber = New System.Windows.Forms.TextBox
        Me.CIDNumberTxt = New System.Windows.Forms.TextBox
        Me.ExpMonthDrop = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.AccountNumCmb = New System.Windows.Forms.ComboBox
        Me.EmailAddressTxt = New System.Windows.Forms.TextBox
        Me.PasswordTxt = New System.Windows.Forms.TextBox
        Me.EnterTxt = New System.Windows.Forms.TextBox
        Me.SearchLst = New System.Windows.Forms.ListBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DelCmd = New System.Windows.Forms.Button
        Me.EditCmd = New System.Windows.Forms.Button
        Me.AddCmd = New System.Windows.Forms.Button
        Me.ContactNameTxt = New System.Windows.Forms.TextBox
        Me.PhoneTxt = New System.Windows.Forms.TextBox
        Me.FaxTxt = New System.Windows.Forms.TextBox
        Me.CustomerNametxt = New System.Windows.Forms.TextBox
        Me.AccountNameLbl = New System.Windows.Forms.Label
        Me.AccountNameLbl1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.AccountLbl = New System.Windows.Forms.Label
        Me.AddressLbl = New System.Windows.Forms.Label
        Me.PasswordLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BillingAddressRTxt = New System.Windows.Forms.TextBox
        Me.ShippingAddressRTxt = New System.Windows.Forms.TextBox
        Me.CommentRTxt = New System.Windows.Forms.TextBox
        Me.PrintItCmd = New System.Windows.Forms.Button
        Me.SalesTaxFrame = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.StateDropDn = New System.Windows.Forms.ComboBox
        Me.SalesTaxPercentTxt = New System.Windows.Forms.TextBox
        Me.SalesTaxPercentLbl = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ServiceCmb = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ShippingCompanyTxt = New System.Windows.Forms.TextBox
        Me.ShippingCompanyLbl = New System.Windows.Forms.Label
        Me.ShipViaCmb = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.FobPointCmb = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TermsCmb = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.WarehouseCmb = New System.Windows.Forms.ComboBox
        Me.WarehouseLbl = New System.Windows.Forms.Label
        Me.CreditCardInfoFrame.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SalesTaxFrame.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CreditCardInfoFrame
        '
        Me.CreditCardInfoFrame.BackColor = System.Drawing.SystemColors.Control
        Me.CreditCardInfoFrame.Controls.Add(Me.ExpYearDrop)
        Me.CreditCardInfoFrame.Controls.Add(Me.CardholderNameTxt)
        Me.CreditCardInfoFrame.Controls.Add(Me.CardTypeDropDn)
        Me.CreditCardInfoFrame.Controls.Add(Me.CardTxtNumber)
        Me.CreditCardInfoFrame.Controls.Add(Me.CIDNumberTxt)
        Me.CreditCardInfoFrame.Controls.Add(Me.ExpMonthDrop)
        Me.CreditCardInfoFrame.Controls.Add(Me.Label6)
        Me.CreditCardInfoFrame.Controls.Add(Me.Label7)
        Me.CreditCardInfoFrame.Controls.Add(Me.Label8)
        Me.CreditCardInfoFrame.Controls.Add(Me.Label9)
        Me.CreditCardInfoFrame.Controls.Add(Me.Label12)
        resources.ApplyResources(Me.CreditCardInfoFrame, "CreditCardInfoFrame")
        Me.CreditCardInfoFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CreditCardInfoFrame.Name = "CreditCardInfoFrame"
        Me.CreditCardInfoFrame.TabStop = False
        '
        'ExpYearDrop
        '
        Me.ExpYearDrop.BackColor = System.Drawing.SystemColors.Window
        Me.ExpYearDrop.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ExpYearDrop, "ExpYearDrop")
        Me.ExpYearDrop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ExpYearDrop.Name = "ExpYearDrop"
        '
        'CardholderNameTxt
        '
        Me.CardholderNameTxt.AcceptsReturn = True
        Me.CardholderNameTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CardholderNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.CardholderNameTxt, "CardholderNameTxt")
        Me.CardholderNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CardholderNameTxt.Name = "CardholderNameTxt"
        Me.CardholderNameTxt.ReadOnly = True
        '
        'CardTypeDropDn
        '
        Me.CardTypeDropDn.BackColor = System.Drawing.SystemColors.Window
        Me.CardTypeDropDn.Cursor = System.Windows.Forms.Cursors.Default
        Me.CardTypeDropDn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CardTypeDropDn, "CardTypeDropDn")
        Me.CardTypeDropDn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CardTypeDropDn.Name = "CardTypeDropDn"
        '
        'CardTxtNumber
        '
        Me.CardTxtNumber.AcceptsReturn = True
        Me.CardTxtNumber.BackColor = System.Drawing.SystemColors.Window
        Me.CardTxtNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.CardTxtNumber, "CardTxtNumber")
        Me.CardTxtNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CardTxtNumber.Name = "CardTxtNumber"
        Me.CardTxtNumber.ReadOnly = True
        '
        'CIDNumberTxt
        '
        Me.CIDNumberTxt.AcceptsReturn = True
        Me.CIDNumberTxt.BackColor = System.Drawing.SystemColors.Window
        Me.CIDNumberTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.CIDNumberTxt, "CIDNumberTxt")
        Me.CIDNumberTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CIDNumberTxt.Name = "CIDNumberTxt"
        Me.CIDNumberTxt.ReadOnly = True
        '
        'ExpMonthDrop
        '
        Me.ExpMonthDrop.BackColor = System.Drawing.SystemColors.Window
        Me.ExpMonthDrop.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ExpMonthDrop, "ExpMonthDrop")
        Me.ExpMonthDrop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ExpMonthDrop.Name = "ExpMonthDrop"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Name = "Label9"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'AccountNumCmb
        '
        Me.AccountNumCmb.BackColor = System.Drawing.SystemColors.Window
        Me.AccountNumCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.AccountNumCmb, "AccountNumCmb")
        Me.AccountNumCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AccountNumCmb.Name = "AccountNumCmb"
        '
        'EmailAddressTxt
        '
        Me.EmailAddressTxt.AcceptsReturn = True
        Me.EmailAddressTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EmailAddressTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.EmailAddressTxt, "EmailAddressTxt")
        Me.EmailAddressTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EmailAddressTxt.Name = "EmailAddressTxt"
        Me.EmailAddressTxt.ReadOnly = True
        '
        'PasswordTxt
        '
        Me.PasswordTxt.AcceptsReturn = True
        Me.PasswordTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PasswordTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PasswordTxt, "PasswordTxt")
        Me.PasswordTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PasswordTxt.Name = "PasswordTxt"
        Me.PasswordTxt.ReadOnly = True
        '
        'EnterTxt
        '
        Me.EnterTxt.AcceptsReturn = True
        Me.EnterTxt.BackColor = System.Drawing.SystemColors.Window
        Me.EnterTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.EnterTxt, "EnterTxt")
        Me.EnterTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnterTxt.Name = "EnterTxt"
        '
        'SearchLst
        '
        Me.SearchLst.BackColor = System.Drawing.SystemColors.Window
        Me.SearchLst.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.SearchLst, "SearchLst")
        Me.SearchLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SearchLst.Name = "SearchLst"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.DelCmd)
        Me.Frame1.Controls.Add(Me.EditCmd)
        Me.Frame1.Controls.Add(Me.AddCmd)
        resources.ApplyResources(Me.Frame1, "Frame1")
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Name = "Frame1"
        Me.Frame1.TabStop = False
        '
        'DelCmd
        '
        Me.DelCmd.BackColor = System.Drawing.SystemColors.Control
        Me.DelCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.DelCmd, "DelCmd")
        Me.DelCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DelCmd.Name = "DelCmd"
        Me.DelCmd.UseVisualStyleBackColor = False
        '
        'EditCmd
        '
        Me.EditCmd.BackColor = System.Drawing.SystemColors.Control
        Me.EditCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.EditCmd, "EditCmd")
        Me.EditCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditCmd.Name = "EditCmd"
        Me.EditCmd.UseVisualStyleBackColor = False
        '
        'AddCmd
        '
        Me.AddCmd.BackColor = System.Drawing.SystemColors.Control
        Me.AddCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.AddCmd, "AddCmd")
        Me.AddCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddCmd.Name = "AddCmd"
        Me.AddCmd.UseVisualStyleBackColor = False
        '
        'ContactNameTxt
        '
        Me.ContactNameTxt.AcceptsReturn = True
        Me.ContactNameTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ContactNameTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ContactNameTxt, "ContactNameTxt")
        Me.ContactNameTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ContactNameTxt.Name = "ContactNameTxt"
        Me.ContactNameTxt.ReadOnly = True
        '
        'PhoneTxt
        '
        Me.PhoneTxt.AcceptsReturn = True
        Me.PhoneTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PhoneTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.PhoneTxt, "PhoneTxt")
        Me.PhoneTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PhoneTxt.Name = "PhoneTxt"
        Me.PhoneTxt.ReadOnly = True
        '
        'FaxTxt
        '
        Me.FaxTxt.AcceptsReturn = True
        Me.FaxTxt.BackColor = System.Drawing.SystemColors.Window
        Me.FaxTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.FaxTxt, "FaxTxt")
        Me.FaxTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FaxTxt.Name = "FaxTxt"
        Me.FaxTxt.ReadOnly = True
        '
        'CustomerNametxt
        '
        Me.CustomerNametxt.AcceptsReturn = True
        Me.CustomerNametxt.BackColor = System.Drawing.SystemColors.Window
        Me.CustomerNametxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.CustomerNametxt, "CustomerNametxt")
        Me.CustomerNametxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CustomerNametxt.Name = "CustomerNametxt"
        Me.CustomerNametxt.ReadOnly = True
        '
        'AccountNameLbl
        '
        Me.AccountNameLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AccountNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AccountNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccountNameLbl.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.AccountNameLbl, "AccountNameLbl")
        Me.AccountNameLbl.Name = "AccountNameLbl"
        '
        'AccountNameLbl1
        '
        Me.AccountNameLbl1.BackColor = System.Drawing.SystemColors.Control
        Me.AccountNameLbl1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.AccountNameLbl1, "AccountNameLbl1")
        Me.AccountNameLbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccountNameLbl1.Name = "AccountNameLbl1"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        '
        'AccountLbl
        '
        Me.AccountLbl.BackColor = System.Drawing.SystemColors.Control
        Me.AccountLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.AccountLbl, "AccountLbl")
        Me.AccountLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccountLbl.Name = "AccountLbl"
        '
        'AddressLbl
        '
        Me.AddressLbl.BackColor = System.Drawing.SystemColors.Control
        Me.AddressLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.AddressLbl, "AddressLbl")
        Me.AddressLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddressLbl.Name = "AddressLbl"
        '
        'PasswordLbl
        '
        Me.PasswordLbl.BackColor = System.Drawing.SystemColors.Control
        Me.PasswordLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PasswordLbl, "PasswordLbl")
        Me.PasswordLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PasswordLbl.Name = "PasswordLbl"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'BillingAddressRTxt
        '
        Me.BillingAddressRTxt.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.BillingAddressRTxt, "BillingAddressRTxt")
        Me.BillingAddressRTxt.Name = "BillingAddressRTxt"
        Me.BillingAddressRTxt.ReadOnly = True
        '
        'ShippingAddressRTxt
        '
        Me.ShippingAddressRTxt.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.ShippingAddressRTxt, "ShippingAddressRTxt")
        Me.ShippingAddressRTxt.Name = "ShippingAddressRTxt"
        Me.ShippingAddressRTxt.ReadOnly = True
        '
        'CommentRTxt
        '
        Me.CommentRTxt.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.CommentRTxt, "CommentRTxt")
        Me.CommentRTxt.Name = "CommentRTxt"
        Me.CommentRTxt.ReadOnly = True
        '
        'PrintItCmd
        '
        Me.PrintItCmd.BackColor = System.Drawing.SystemColors.Control
        Me.PrintItCmd.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PrintItCmd, "PrintItCmd")
        Me.PrintItCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintItCmd.Name = "PrintItCmd"
        Me.PrintItCmd.UseVisualStyleBackColor = False
        '
        'SalesTaxFrame
        '
        Me.SalesTaxFrame.Controls.Add(Me.Label14)
        Me.SalesTaxFrame.Controls.Add(Me.StateDropDn)
        Me.SalesTaxFrame.Controls.Add(Me.SalesTaxPercentTxt)
        Me.SalesTaxFrame.Controls.Add(Me.SalesTaxPercentLbl)
        resources.ApplyResources(Me.SalesTaxFrame, "SalesTaxFrame")
        Me.SalesTaxFrame.Name = "SalesTaxFrame"
        Me.SalesTaxFrame.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'StateDropDn
        '
        Me.StateDropDn.BackColor = System.Drawing.SystemColors.Window
        Me.StateDropDn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.StateDropDn, "StateDropDn")
        Me.StateDropDn.Name = "StateDropDn"
        '
        'SalesTaxPercentTxt
        '
        Me.SalesTaxPercentTxt.AcceptsReturn = True
        Me.SalesTaxPercentTxt.BackColor = System.Drawing.SystemColors.Window
        Me.SalesTaxPercentTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.SalesTaxPercentTxt, "SalesTaxPercentTxt")
        Me.SalesTaxPercentTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SalesTaxPercentTxt.Name = "SalesTaxPercentTxt"
        Me.SalesTaxPercentTxt.ReadOnly = True
        '
        'SalesTaxPercentLbl
        '
        Me.SalesTaxPercentLbl.BackColor = System.Drawing.SystemColors.Control
        Me.SalesTaxPercentLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.SalesTaxPercentLbl, "SalesTaxPercentLbl")
        Me.SalesTaxPercentLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SalesTaxPercentLbl.Name = "SalesTaxPercentLbl"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ServiceCmb)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.ShippingCompanyTxt)
        Me.GroupBox1.Controls.Add(Me.ShippingCompanyLbl)
        Me.GroupBox1.Controls.Add(Me.ShipViaCmb)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.FobPointCmb)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TermsCmb)
        Me.GroupBox1.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'ServiceCmb
        '
        Me.ServiceCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ServiceCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ServiceCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ServiceCmb, "ServiceCmb")
        Me.ServiceCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ServiceCmb.Name = "ServiceCmb"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Name = "Label15"
        '
        'ShippingCompanyTxt
        '
        Me.ShippingCompanyTxt.AcceptsReturn = True
        Me.ShippingCompanyTxt.BackColor = System.Drawing.SystemColors.Window
        Me.ShippingCompanyTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.ShippingCompanyTxt, "ShippingCompanyTxt")
        Me.ShippingCompanyTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShippingCompanyTxt.Name = "ShippingCompanyTxt"
        Me.ShippingCompanyTxt.ReadOnly = True
        '
        'ShippingCompanyLbl
        '
        Me.ShippingCompanyLbl.BackColor = System.Drawing.SystemColors.Control
        Me.ShippingCompanyLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ShippingCompanyLbl, "ShippingCompanyLbl")
        Me.ShippingCompanyLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShippingCompanyLbl.Name = "ShippingCompanyLbl"
        '
        'ShipViaCmb
        '
        Me.ShipViaCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ShipViaCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ShipViaCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ShipViaCmb, "ShipViaCmb")
        Me.ShipViaCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ShipViaCmb.Name = "ShipViaCmb"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        '
        'FobPointCmb
        '
        Me.FobPointCmb.BackColor = System.Drawing.SystemColors.Window
        Me.FobPointCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.FobPointCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FobPointCmb, "FobPointCmb")
        Me.FobPointCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FobPointCmb.Name = "FobPointCmb"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        '
        'TermsCmb
        '
        Me.TermsCmb.BackColor = System.Drawing.SystemColors.Window
        Me.TermsCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.TermsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.TermsCmb, "TermsCmb")
        Me.TermsCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TermsCmb.Name = "TermsCmb"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Name = "Label20"
        '
        'WarehouseCmb
        '
        Me.WarehouseCmb.BackColor = System.Drawing.SystemColors.Window
        Me.WarehouseCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarehouseCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.WarehouseCmb, "WarehouseCmb")
        Me.WarehouseCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WarehouseCmb.Name = "WarehouseCmb"
        '
        'WarehouseLbl
        '
        Me.WarehouseLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WarehouseLbl.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.WarehouseLbl, "WarehouseLbl")
        Me.WarehouseLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarehouseLbl.Name = "WarehouseLbl"
        '
        'CustomerFrm
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.WarehouseCmb)
        Me.Controls.Add(Me.WarehouseLbl)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SalesTaxFrame)
        Me.Controls.Add(Me.PrintItCmd)
        Me.Controls.Add(Me.CommentRTxt)
        Me.Controls.Add(Me.ShippingAddressRTxt)
        Me.Controls.Add(Me.BillingAddressRTxt)
        Me.Controls.Add(Me.CreditCardInfoFrame)
        Me.Controls.Add(Me.AccountNumCmb)
        Me.Controls.Add(Me.EmailAddressTxt)
        Me.Controls.Add(Me.PasswordTxt)
        Me.Controls.Add(Me.EnterTxt)
        Me.Controls.Add(Me.SearchLst)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ContactNameTxt)
        Me.Controls.Add(Me.PhoneTxt)
        Me.Controls.Add(Me.FaxTxt)
        Me.Controls.Add(Me.CustomerNametxt)
        Me.Controls.Add(Me.AccountNameLbl)
        Me.Controls.Add(Me.AccountNameLbl1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.AccountLbl)
        Me.Controls.Add(Me.AddressLbl)
        Me.Controls.Add(Me.PasswordLbl)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "CustomerFrm"
        Me.CreditCardInfoFrame.ResumeLayout(False)
        Me.CreditCardInfoFrame.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.SalesTaxFrame.ResumeLayout(False)
        Me.SalesTaxFrame.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
