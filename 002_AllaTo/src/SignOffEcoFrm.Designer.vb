<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SignOffEcoFrm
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
    Public ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CalcLevelLst = New System.Windows.Forms.ListBox
        Me.CautionFrame = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me._LevelList_14 = New System.Windows.Forms.ListBox
        Me._LevelList_13 = New System.Windows.Forms.ListBox
        Me._LevelList_12 = New System.Windows.Forms.ListBox
        Me._LevelList_11 = New System.Windows.Forms.ListBox
        Me._LevelList_10 = New System.Windows.Forms.ListBox
        Me._LevelList_9 = New System.Windows.Forms.ListBox
        Me._LevelList_8 = New System.Windows.Forms.ListBox
        Me._LevelList_7 = New System.Windows.Forms.ListBox
        Me._LevelList_6 = New System.Windows.Forms.ListBox
        Me._LevelList_5 = New System.Windows.Forms.ListBox
        Me._LevelList_4 = New System.Windows.Forms.ListBox
        Me._LevelList_3 = New System.Windows.Forms.ListBox
        Me._LevelList_2 = New System.Windows.Forms.ListBox
        Me._LevelList_1 = New System.Windows.Forms.ListBox
        Me._LevelList_0 = New System.Windows.Forms.ListBox
        Me.UpperLevelsFrame = New System.Windows.Forms.GroupBox
        Me.UpperLevelLst = New System.Windows.Forms.ListBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.CurrentUpperLevelRevLbl = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.WhatTypeOfLevelsLbl = New System.Windows.Forms.Label
        Me.ProcessCmd = New System.Windows.Forms.Button
        Me.ProjectMgrCmb = New System.Windows.Forms.ComboBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PartDateCodeLbl = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.RevLvlLbl = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.CategoryLbl = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.ManfNameLbl = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.PartNameLbl = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.EffectitivityDateLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.EcoDateCreatedLbl = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.OriginatorLbl = New System.Windows.Forms.Label
        Me.NewRevLbl = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PreviousRevLbl = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.AssemblyNameLbl = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.AssemblyNumLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.EcoNumLbl = New System.Windows.Forms.Label
        Me.PasswordTxt = New System.Windows.Forms.TextBox
        Me.UpperLevelNameLbl = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LevelList = New Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray(components)
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CautionFrame.SuspendLayout()
        Me.UpperLevelsFrame.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.LevelList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CalcLevelLst
        '
        Me.CalcLevelLst.BackColor = System.Drawing.SystemColors.Window
        Me.CalcLevelLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.CalcLevelLst.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcLevelLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CalcLevelLst.ItemHeight = 14
        Me.CalcLevelLst.Location = New System.Drawing.Point(725, 600)
        Me.CalcLevelLst.Name = "CalcLevelLst"
        Me.CalcLevelLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalcLevelLst.Size = New System.Drawing.Size(65, 18)
        Me.CalcLevelLst.TabIndex = 63
        Me.CalcLevelLst.Visible = False
        '
        'CautionFrame
        '
        Me.CautionFrame.BackColor = System.Drawing.SystemColors.Control
        Me.CautionFrame.Controls.Add(Me.Label12)
        Me.CautionFrame.Controls.Add(Me.Label10)
        Me.CautionFrame.Controls.Add(Me.Label11)
        Me.CautionFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CautionFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CautionFrame.Location = New System.Drawing.Point(675, 300)
        Me.CautionFrame.Name = "CautionFrame"
        Me.CautionFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CautionFrame.Size = New System.Drawing.Size(189, 81)
        Me.CautionFrame.TabIndex = 58
        Me.CautionFrame.TabStop = False
        Me.CautionFrame.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(12, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(165, 17)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "The System is Configured to"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(12, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(165, 17)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "Auto Increment All Upper Levels"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(52, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(81, 17)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Caution"
        '
        '_LevelList_14
        '
        Me._LevelList_14.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_14, CType(14, Short))
        Me._LevelList_14.ItemHeight = 14
        Me._LevelList_14.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_14.Name = "_LevelList_14"
        Me._LevelList_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_14.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_14.TabIndex = 56
        Me._LevelList_14.Visible = False
        '
        '_LevelList_13
        '
        Me._LevelList_13.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_13, CType(13, Short))
        Me._LevelList_13.ItemHeight = 14
        Me._LevelList_13.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_13.Name = "_LevelList_13"
        Me._LevelList_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_13.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_13.TabIndex = 55
        Me._LevelList_13.Visible = False
        '
        '_LevelList_12
        '
        Me._LevelList_12.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_12, CType(12, Short))
        Me._LevelList_12.ItemHeight = 14
        Me._LevelList_12.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_12.Name = "_LevelList_12"
        Me._LevelList_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_12.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_12.TabIndex = 54
        Me._LevelList_12.Visible = False
        '
        '_LevelList_11
        '
        Me._LevelList_11.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_11, CType(11, Short))
        Me._LevelList_11.ItemHeight = 14
        Me._LevelList_11.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_11.Name = "_LevelList_11"
        Me._LevelList_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_11.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_11.TabIndex = 53
        Me._LevelList_11.Visible = False
        '
        '_LevelList_10
        '
        Me._LevelList_10.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_10, CType(10, Short))
        Me._LevelList_10.ItemHeight = 14
        Me._LevelList_10.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_10.Name = "_LevelList_10"
        Me._LevelList_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_10.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_10.TabIndex = 52
        Me._LevelList_10.Visible = False
        '
        '_LevelList_9
        '
        Me._LevelList_9.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_9, CType(9, Short))
        Me._LevelList_9.ItemHeight = 14
        Me._LevelList_9.Location = New System.Drawing.Point(720, 525)
        Me._LevelList_9.Name = "_LevelList_9"
        Me._LevelList_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_9.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_9.TabIndex = 51
        Me._LevelList_9.Visible = False
        '
        '_LevelList_8
        '
        Me._LevelList_8.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_8, CType(8, Short))
        Me._LevelList_8.ItemHeight = 14
        Me._LevelList_8.Location = New System.Drawing.Point(720, 525)
        Me._LevelList_8.Name = "_LevelList_8"
        Me._LevelList_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_8.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_8.TabIndex = 50
        Me._LevelList_8.Visible = False
        '
        '_LevelList_7
        '
        Me._LevelList_7.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_7, CType(7, Short))
        Me._LevelList_7.ItemHeight = 14
        Me._LevelList_7.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_7.Name = "_LevelList_7"
        Me._LevelList_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_7.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_7.TabIndex = 49
        Me._LevelList_7.Visible = False
        '
        '_LevelList_6
        '
        Me._LevelList_6.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_6, CType(6, Short))
        Me._LevelList_6.ItemHeight = 14
        Me._LevelList_6.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_6.Name = "_LevelList_6"
        Me._LevelList_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_6.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_6.TabIndex = 48
        Me._LevelList_6.Visible = False
        '
        '_LevelList_5
        '
        Me._LevelList_5.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_5, CType(5, Short))
        Me._LevelList_5.ItemHeight = 14
        Me._LevelList_5.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_5.Name = "_LevelList_5"
        Me._LevelList_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_5.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_5.TabIndex = 47
        Me._LevelList_5.Visible = False
        '
        '_LevelList_4
        '
        Me._LevelList_4.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_4, CType(4, Short))
        Me._LevelList_4.ItemHeight = 14
        Me._LevelList_4.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_4.Name = "_LevelList_4"
        Me._LevelList_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_4.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_4.TabIndex = 46
        Me._LevelList_4.Visible = False
        '
        '_LevelList_3
        '
        Me._LevelList_3.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_3, CType(3, Short))
        Me._LevelList_3.ItemHeight = 14
        Me._LevelList_3.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_3.Name = "_LevelList_3"
        Me._LevelList_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_3.Size = New System.Drawing.Size(85, 18)
        Me._LevelList_3.TabIndex = 45
        Me._LevelList_3.Visible = False
        '
        '_LevelList_2
        '
        Me._LevelList_2.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_2, CType(2, Short))
        Me._LevelList_2.ItemHeight = 14
        Me._LevelList_2.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_2.Name = "_LevelList_2"
        Me._LevelList_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_2.Size = New System.Drawing.Size(89, 18)
        Me._LevelList_2.TabIndex = 44
        Me._LevelList_2.Visible = False
        '
        '_LevelList_1
        '
        Me._LevelList_1.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_1, CType(1, Short))
        Me._LevelList_1.ItemHeight = 14
        Me._LevelList_1.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_1.Name = "_LevelList_1"
        Me._LevelList_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_1.Size = New System.Drawing.Size(89, 18)
        Me._LevelList_1.TabIndex = 43
        Me._LevelList_1.Visible = False
        '
        '_LevelList_0
        '
        Me._LevelList_0.BackColor = System.Drawing.SystemColors.Window
        Me._LevelList_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LevelList_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LevelList_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LevelList.SetIndex(Me._LevelList_0, CType(0, Short))
        Me._LevelList_0.ItemHeight = 14
        Me._LevelList_0.Location = New System.Drawing.Point(725, 525)
        Me._LevelList_0.Name = "_LevelList_0"
        Me._LevelList_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LevelList_0.Size = New System.Drawing.Size(89, 18)
        Me._LevelList_0.TabIndex = 42
        Me._LevelList_0.Visible = False
        '
        'UpperLevelsFrame
        '
        Me.UpperLevelsFrame.BackColor = System.Drawing.SystemColors.Control
        Me.UpperLevelsFrame.Controls.Add(Me.UpperLevelLst)
        Me.UpperLevelsFrame.Controls.Add(Me.Image3)
        Me.UpperLevelsFrame.Controls.Add(Me.CurrentUpperLevelRevLbl)
        Me.UpperLevelsFrame.Controls.Add(Me.Label16)
        Me.UpperLevelsFrame.Controls.Add(Me.Label5)
        Me.UpperLevelsFrame.Controls.Add(Me.WhatTypeOfLevelsLbl)
        Me.UpperLevelsFrame.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpperLevelsFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UpperLevelsFrame.Location = New System.Drawing.Point(675, 405)
        Me.UpperLevelsFrame.Name = "UpperLevelsFrame"
        Me.UpperLevelsFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UpperLevelsFrame.Size = New System.Drawing.Size(189, 125)
        Me.UpperLevelsFrame.TabIndex = 36
        Me.UpperLevelsFrame.TabStop = False
        Me.UpperLevelsFrame.Visible = False
        '
        'UpperLevelLst
        '
        Me.UpperLevelLst.BackColor = System.Drawing.SystemColors.Window
        Me.UpperLevelLst.Cursor = System.Windows.Forms.Cursors.Default
        Me.UpperLevelLst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UpperLevelLst.ItemHeight = 14
        Me.UpperLevelLst.Location = New System.Drawing.Point(4, 12)
        Me.UpperLevelLst.Name = "UpperLevelLst"
        Me.UpperLevelLst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UpperLevelLst.Size = New System.Drawing.Size(121, 88)
        Me.UpperLevelLst.TabIndex = 37
        '
        'Image3
        '
        Me.Image3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(128, 12)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(53, 41)
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image3.TabIndex = 38
        Me.Image3.TabStop = False
        Me.Image3.Visible = False
        '
        'CurrentUpperLevelRevLbl
        '
        Me.CurrentUpperLevelRevLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CurrentUpperLevelRevLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CurrentUpperLevelRevLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CurrentUpperLevelRevLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentUpperLevelRevLbl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CurrentUpperLevelRevLbl.Location = New System.Drawing.Point(128, 88)
        Me.CurrentUpperLevelRevLbl.Name = "CurrentUpperLevelRevLbl"
        Me.CurrentUpperLevelRevLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CurrentUpperLevelRevLbl.Size = New System.Drawing.Size(57, 17)
        Me.CurrentUpperLevelRevLbl.TabIndex = 41
        Me.CurrentUpperLevelRevLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(125, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Revision"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(130, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Current"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'WhatTypeOfLevelsLbl
        '
        Me.WhatTypeOfLevelsLbl.BackColor = System.Drawing.SystemColors.Control
        Me.WhatTypeOfLevelsLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WhatTypeOfLevelsLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WhatTypeOfLevelsLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WhatTypeOfLevelsLbl.Location = New System.Drawing.Point(8, 108)
        Me.WhatTypeOfLevelsLbl.Name = "WhatTypeOfLevelsLbl"
        Me.WhatTypeOfLevelsLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WhatTypeOfLevelsLbl.Size = New System.Drawing.Size(145, 13)
        Me.WhatTypeOfLevelsLbl.TabIndex = 38
        Me.WhatTypeOfLevelsLbl.Text = "Upper Level Assemblies"
        '
        'ProcessCmd
        '
        Me.ProcessCmd.BackColor = System.Drawing.SystemColors.Control
        Me.ProcessCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProcessCmd.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProcessCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProcessCmd.Location = New System.Drawing.Point(705, 540)
        Me.ProcessCmd.Name = "ProcessCmd"
        Me.ProcessCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProcessCmd.Size = New System.Drawing.Size(125, 57)
        Me.ProcessCmd.TabIndex = 33
        Me.ProcessCmd.Text = "Process"
        '
        'ProjectMgrCmb
        '
        Me.ProjectMgrCmb.BackColor = System.Drawing.SystemColors.Window
        Me.ProjectMgrCmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProjectMgrCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProjectMgrCmb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectMgrCmb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ProjectMgrCmb.Location = New System.Drawing.Point(695, 215)
        Me.ProjectMgrCmb.Name = "ProjectMgrCmb"
        Me.ProjectMgrCmb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProjectMgrCmb.Size = New System.Drawing.Size(153, 22)
        Me.ProjectMgrCmb.Sorted = True
        Me.ProjectMgrCmb.TabIndex = 31
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.PartDateCodeLbl)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label22)
        Me.Frame2.Controls.Add(Me.RevLvlLbl)
        Me.Frame2.Controls.Add(Me.Label18)
        Me.Frame2.Controls.Add(Me.CategoryLbl)
        Me.Frame2.Controls.Add(Me.Label19)
        Me.Frame2.Controls.Add(Me.Label17)
        Me.Frame2.Controls.Add(Me.ManfNameLbl)
        Me.Frame2.Controls.Add(Me.Image2)
        Me.Frame2.Controls.Add(Me.Label14)
        Me.Frame2.Controls.Add(Me.PartNameLbl)
        Me.Frame2.Controls.Add(Me.ManfPartNumLbl)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Frame2.Location = New System.Drawing.Point(8, 96)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(857, 89)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Stock # Info"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(520, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "New Rev Level"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(520, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(75, 17)
        Me.Label13.TabIndex = 37
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PartDateCodeLbl
        '
        Me.PartDateCodeLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PartDateCodeLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartDateCodeLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartDateCodeLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartDateCodeLbl.ForeColor = System.Drawing.Color.Blue
        Me.PartDateCodeLbl.Location = New System.Drawing.Point(610, 60)
        Me.PartDateCodeLbl.Name = "PartDateCodeLbl"
        Me.PartDateCodeLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartDateCodeLbl.Size = New System.Drawing.Size(89, 17)
        Me.PartDateCodeLbl.TabIndex = 35
        Me.PartDateCodeLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(620, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Part Date Code"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(445, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(61, 13)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "Rev Level"
        '
        'RevLvlLbl
        '
        Me.RevLvlLbl.BackColor = System.Drawing.SystemColors.Window
        Me.RevLvlLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RevLvlLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.RevLvlLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RevLvlLbl.ForeColor = System.Drawing.Color.Blue
        Me.RevLvlLbl.Location = New System.Drawing.Point(430, 60)
        Me.RevLvlLbl.Name = "RevLvlLbl"
        Me.RevLvlLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RevLvlLbl.Size = New System.Drawing.Size(80, 17)
        Me.RevLvlLbl.TabIndex = 29
        Me.RevLvlLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(292, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(69, 13)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Category"
        '
        'CategoryLbl
        '
        Me.CategoryLbl.BackColor = System.Drawing.SystemColors.Window
        Me.CategoryLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CategoryLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CategoryLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLbl.ForeColor = System.Drawing.Color.Blue
        Me.CategoryLbl.Location = New System.Drawing.Point(220, 60)
        Me.CategoryLbl.Name = "CategoryLbl"
        Me.CategoryLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CategoryLbl.Size = New System.Drawing.Size(201, 17)
        Me.CategoryLbl.TabIndex = 27
        Me.CategoryLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(76, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Manf Part #"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(76, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(81, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Manf Name"
        '
        'ManfNameLbl
        '
        Me.ManfNameLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfNameLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.ManfNameLbl.Location = New System.Drawing.Point(12, 60)
        Me.ManfNameLbl.Name = "ManfNameLbl"
        Me.ManfNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfNameLbl.Size = New System.Drawing.Size(201, 17)
        Me.ManfNameLbl.TabIndex = 24
        Me.ManfNameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Image2
        '
        Me.Image2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(735, 15)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(85, 65)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image2.TabIndex = 36
        Me.Image2.TabStop = False
        Me.Image2.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(412, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Part Name"
        '
        'PartNameLbl
        '
        Me.PartNameLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PartNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PartNameLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.PartNameLbl.Location = New System.Drawing.Point(220, 24)
        Me.PartNameLbl.Name = "PartNameLbl"
        Me.PartNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PartNameLbl.Size = New System.Drawing.Size(480, 17)
        Me.PartNameLbl.TabIndex = 22
        Me.PartNameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ManfPartNumLbl
        '
        Me.ManfPartNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.ManfPartNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ManfPartNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ManfPartNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManfPartNumLbl.ForeColor = System.Drawing.Color.Blue
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(12, 24)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(201, 17)
        Me.ManfPartNumLbl.TabIndex = 21
        Me.ManfPartNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Image1)
        Me.Frame1.Controls.Add(Me.Label21)
        Me.Frame1.Controls.Add(Me.EffectitivityDateLbl)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.EcoDateCreatedLbl)
        Me.Frame1.Controls.Add(Me.Label27)
        Me.Frame1.Controls.Add(Me.OriginatorLbl)
        Me.Frame1.Controls.Add(Me.NewRevLbl)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.PreviousRevLbl)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.AssemblyNameLbl)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.AssemblyNumLbl)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.EcoNumLbl)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Frame1.Location = New System.Drawing.Point(8, 4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(857, 89)
        Me.Frame1.TabIndex = 3
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "E.C.O. Info"
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(735, 10)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(85, 70)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 0
        Me.Image1.TabStop = False
        Me.Image1.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(625, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(84, 13)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Effectitivity Date"
        '
        'EffectitivityDateLbl
        '
        Me.EffectitivityDateLbl.BackColor = System.Drawing.SystemColors.Window
        Me.EffectitivityDateLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EffectitivityDateLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.EffectitivityDateLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EffectitivityDateLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.EffectitivityDateLbl.Location = New System.Drawing.Point(635, 24)
        Me.EffectitivityDateLbl.Name = "EffectitivityDateLbl"
        Me.EffectitivityDateLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EffectitivityDateLbl.Size = New System.Drawing.Size(65, 17)
        Me.EffectitivityDateLbl.TabIndex = 18
        Me.EffectitivityDateLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(415, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Date Created"
        '
        'EcoDateCreatedLbl
        '
        Me.EcoDateCreatedLbl.BackColor = System.Drawing.SystemColors.Window
        Me.EcoDateCreatedLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EcoDateCreatedLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.EcoDateCreatedLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EcoDateCreatedLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.EcoDateCreatedLbl.Location = New System.Drawing.Point(415, 24)
        Me.EcoDateCreatedLbl.Name = "EcoDateCreatedLbl"
        Me.EcoDateCreatedLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EcoDateCreatedLbl.Size = New System.Drawing.Size(65, 17)
        Me.EcoDateCreatedLbl.TabIndex = 16
        Me.EcoDateCreatedLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(290, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(57, 13)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Originator"
        '
        'OriginatorLbl
        '
        Me.OriginatorLbl.BackColor = System.Drawing.SystemColors.Window
        Me.OriginatorLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OriginatorLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.OriginatorLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OriginatorLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.OriginatorLbl.Location = New System.Drawing.Point(220, 24)
        Me.OriginatorLbl.Name = "OriginatorLbl"
        Me.OriginatorLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OriginatorLbl.Size = New System.Drawing.Size(185, 17)
        Me.OriginatorLbl.TabIndex = 14
        Me.OriginatorLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'NewRevLbl
        '
        Me.NewRevLbl.BackColor = System.Drawing.SystemColors.Window
        Me.NewRevLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NewRevLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.NewRevLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewRevLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.NewRevLbl.Location = New System.Drawing.Point(560, 24)
        Me.NewRevLbl.Name = "NewRevLbl"
        Me.NewRevLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NewRevLbl.Size = New System.Drawing.Size(65, 17)
        Me.NewRevLbl.TabIndex = 13
        Me.NewRevLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(565, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "New Rev"
        '
        'PreviousRevLbl
        '
        Me.PreviousRevLbl.BackColor = System.Drawing.SystemColors.Window
        Me.PreviousRevLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PreviousRevLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreviousRevLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreviousRevLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.PreviousRevLbl.Location = New System.Drawing.Point(490, 24)
        Me.PreviousRevLbl.Name = "PreviousRevLbl"
        Me.PreviousRevLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreviousRevLbl.Size = New System.Drawing.Size(65, 17)
        Me.PreviousRevLbl.TabIndex = 11
        Me.PreviousRevLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(495, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(66, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Current Rev"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(430, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(97, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Assembly Name"
        '
        'AssemblyNameLbl
        '
        Me.AssemblyNameLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AssemblyNameLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssemblyNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssemblyNameLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssemblyNameLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.AssemblyNameLbl.Location = New System.Drawing.Point(220, 60)
        Me.AssemblyNameLbl.Name = "AssemblyNameLbl"
        Me.AssemblyNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssemblyNameLbl.Size = New System.Drawing.Size(480, 17)
        Me.AssemblyNameLbl.TabIndex = 8
        Me.AssemblyNameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(76, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Assembly #"
        '
        'AssemblyNumLbl
        '
        Me.AssemblyNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.AssemblyNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AssemblyNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.AssemblyNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssemblyNumLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.AssemblyNumLbl.Location = New System.Drawing.Point(12, 60)
        Me.AssemblyNumLbl.Name = "AssemblyNumLbl"
        Me.AssemblyNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AssemblyNumLbl.Size = New System.Drawing.Size(201, 17)
        Me.AssemblyNumLbl.TabIndex = 6
        Me.AssemblyNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(76, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "E.C.O. #"
        '
        'EcoNumLbl
        '
        Me.EcoNumLbl.BackColor = System.Drawing.SystemColors.Window
        Me.EcoNumLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EcoNumLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.EcoNumLbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EcoNumLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.EcoNumLbl.Location = New System.Drawing.Point(12, 24)
        Me.EcoNumLbl.Name = "EcoNumLbl"
        Me.EcoNumLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EcoNumLbl.Size = New System.Drawing.Size(201, 17)
        Me.EcoNumLbl.TabIndex = 4
        Me.EcoNumLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PasswordTxt
        '
        Me.PasswordTxt.AcceptsReturn = True
        Me.PasswordTxt.AutoSize = False
        Me.PasswordTxt.BackColor = System.Drawing.SystemColors.Window
        Me.PasswordTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PasswordTxt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PasswordTxt.Location = New System.Drawing.Point(695, 270)
        Me.PasswordTxt.MaxLength = 30
        Me.PasswordTxt.Name = "PasswordTxt"
        Me.PasswordTxt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PasswordTxt.Size = New System.Drawing.Size(149, 21)
        Me.PasswordTxt.TabIndex = 1
        Me.PasswordTxt.Text = ""
        '
        'UpperLevelNameLbl
        '
        Me.UpperLevelNameLbl.BackColor = System.Drawing.SystemColors.Control
        Me.UpperLevelNameLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.UpperLevelNameLbl.ForeColor = System.Drawing.Color.Blue
        Me.UpperLevelNameLbl.Location = New System.Drawing.Point(670, 385)
        Me.UpperLevelNameLbl.Name = "UpperLevelNameLbl"
        Me.UpperLevelNameLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UpperLevelNameLbl.Size = New System.Drawing.Size(193, 13)
        Me.UpperLevelNameLbl.TabIndex = 57
        Me.UpperLevelNameLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(710, 195)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(133, 21)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Project Manager"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(690, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(165, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter System Password"
        '
        'DBGrid1
        '
        Me.DBGrid1.AllowSorting = False
        Me.DBGrid1.AlternatingBackColor = System.Drawing.Color.PowderBlue
        Me.DBGrid1.CaptionVisible = False
        Me.DBGrid1.DataMember = ""
        Me.DBGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DBGrid1.Location = New System.Drawing.Point(10, 190)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.DBGrid1.ReadOnly = True
        Me.DBGrid1.Size = New System.Drawing.Size(655, 410)
        Me.DBGrid1.TabIndex = 75
        Me.DBGrid1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 605)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(650, 10)
        Me.ProgressBar1.TabIndex = 76
        Me.ProgressBar1.Visible = False
        '
        'SignOffEcoFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(874, 625)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.DBGrid1)
        Me.Controls.Add(Me.CalcLevelLst)
        Me.Controls.Add(Me.CautionFrame)
        Me.Controls.Add(Me._LevelList_14)
        Me.Controls.Add(Me._LevelList_13)
        Me.Controls.Add(Me._LevelList_12)
        Me.Controls.Add(Me._LevelList_11)
        Me.Controls.Add(Me._LevelList_10)
        Me.Controls.Add(Me._LevelList_9)
        Me.Controls.Add(Me._LevelList_8)
        Me.Controls.Add(Me._LevelList_7)
        Me.Controls.Add(Me._LevelList_6)
        Me.Controls.Add(Me._LevelList_5)
        Me.Controls.Add(Me._LevelList_4)
        Me.Controls.Add(Me._LevelList_3)
        Me.Controls.Add(Me._LevelList_2)
        Me.Controls.Add(Me._LevelList_1)
        Me.Controls.Add(Me._LevelList_0)
        Me.Controls.Add(Me.UpperLevelsFrame)
        Me.Controls.Add(Me.ProcessCmd)
        Me.Controls.Add(Me.ProjectMgrCmb)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PasswordTxt)
        Me.Controls.Add(Me.UpperLevelNameLbl)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "SignOffEcoFrm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sign Off E.C.O. Menu"
        Me.CautionFrame.ResumeLayout(False)
        Me.UpperLevelsFrame.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.LevelList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
    Public WithEvents CalcLevelLst As System.Windows.Forms.ListBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents CautionFrame As System.Windows.Forms.GroupBox
    Public WithEvents _LevelList_14 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_13 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_12 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_11 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_10 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_9 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_8 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_7 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_6 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_5 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_4 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_3 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_2 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_1 As System.Windows.Forms.ListBox
    Public WithEvents _LevelList_0 As System.Windows.Forms.ListBox
    Public WithEvents UpperLevelLst As System.Windows.Forms.ListBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents CurrentUpperLevelRevLbl As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents WhatTypeOfLevelsLbl As System.Windows.Forms.Label
    Public WithEvents UpperLevelsFrame As System.Windows.Forms.GroupBox
    Public WithEvents ProcessCmd As System.Windows.Forms.Button
    Public WithEvents ProjectMgrCmb As System.Windows.Forms.ComboBox
    Public WithEvents PartDateCodeLbl As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents RevLvlLbl As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents CategoryLbl As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents ManfNameLbl As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents PartNameLbl As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents EffectitivityDateLbl As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents EcoDateCreatedLbl As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents OriginatorLbl As System.Windows.Forms.Label
    Public WithEvents NewRevLbl As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents PreviousRevLbl As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents AssemblyNameLbl As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents AssemblyNumLbl As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents EcoNumLbl As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents PasswordTxt As System.Windows.Forms.TextBox
    Public WithEvents UpperLevelNameLbl As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents LevelList As Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
