<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EcoFrm
    Inherits System.Windows.Forms.Form
    'Plain layout: each group box lists its controls in columns; the form scrolls.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.IncludePicturesChk = New System.Windows.Forms.CheckBox
        Me.UpperLevelLst = New System.Windows.Forms.ListBox
        Me.WhatTypeOfLevelsLbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.CurrentUpperLevelRevLbl = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.UpperLevelsFrame = New System.Windows.Forms.GroupBox
        Me._LevelList_0 = New System.Windows.Forms.ListBox
        Me._LevelList_1 = New System.Windows.Forms.ListBox
        Me._LevelList_2 = New System.Windows.Forms.ListBox
        Me._LevelList_3 = New System.Windows.Forms.ListBox
        Me._LevelList_4 = New System.Windows.Forms.ListBox
        Me._LevelList_5 = New System.Windows.Forms.ListBox
        Me._LevelList_6 = New System.Windows.Forms.ListBox
        Me._LevelList_7 = New System.Windows.Forms.ListBox
        Me._LevelList_8 = New System.Windows.Forms.ListBox
        Me._LevelList_9 = New System.Windows.Forms.ListBox
        Me._LevelList_10 = New System.Windows.Forms.ListBox
        Me._LevelList_11 = New System.Windows.Forms.ListBox
        Me._LevelList_12 = New System.Windows.Forms.ListBox
        Me._LevelList_13 = New System.Windows.Forms.ListBox
        Me._LevelList_14 = New System.Windows.Forms.ListBox
        Me.PrintCmd = New System.Windows.Forms.Button
        Me.AddBomItemCmd = New System.Windows.Forms.Button
        Me.EditBomItemCmd = New System.Windows.Forms.Button
        Me.DeleteBomItemCmd = New System.Windows.Forms.Button
        Me.EditLaborCmd = New System.Windows.Forms.Button
        Me.EditAssyTypeCmd = New System.Windows.Forms.Button
        Me.BomEditControlsFrame = New System.Windows.Forms.GroupBox
        Me.BomChangeQtyTxt = New System.Windows.Forms.TextBox
        Me.BomChangeNameLbl = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BomEditDataFrame = New System.Windows.Forms.GroupBox
        Me.DeleteEcoChangeCmd = New System.Windows.Forms.Button
        Me.AddEcoChangeCmd = New System.Windows.Forms.Button
        Me.EditEcoChangeCmd = New System.Windows.Forms.Button
        Me.EcoModifyFrame = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.OriginatorLbl = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.EcoItemsFrame = New System.Windows.Forms.GroupBox
        Me.ScrapOpt = New System.Windows.Forms.RadioButton
        Me.ReworkOpt = New System.Windows.Forms.RadioButton
        Me.UseAsIsOpt = New System.Windows.Forms.RadioButton
        Me.StopProductionChk = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.EcoProductionFrame = New System.Windows.Forms.GroupBox
        Me.SearchTxtBox = New System.Windows.Forms.TextBox
        Me.SearchList = New System.Windows.Forms.ListBox
        Me.SignOffCmd = New System.Windows.Forms.Button
        Me.DeleteEcoCmd = New System.Windows.Forms.Button
        Me.EditEcoCmd = New System.Windows.Forms.Button
        Me.CreateNewEcoCmd = New System.Windows.Forms.Button
        Me.EcoStatusLbl = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.EcoDateClosedLbl = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.EcoDateCreatedLbl = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.EcoControlFrame = New System.Windows.Forms.GroupBox
        Me.AssemblyNumLbl = New System.Windows.Forms.Label
        Me.UpperLevelNameLbl = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.LevelList = New Microsoft.VisualBasic.Compatibility.VB6.ListBoxArray(Me.components)
        Me.BomChangeRefDesRtxt = New System.Windows.Forms.RichTextBox
        Me.PartListLst = New System.Windows.Forms.ListBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.NewRevTxt = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.PreviousRevLbl = New System.Windows.Forms.Label
        Me.QtyLbl = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ManfPartNumLbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.RevNumLbl = New System.Windows.Forms.Label
        Me.BomFrame = New System.Windows.Forms.GroupBox
        Me.RefDesRTxt = New System.Windows.Forms.RichTextBox
        Me.UnitsLbl = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.EcoChangeReasonRTxt = New System.Windows.Forms.RichTextBox
        Me.DBGrid1 = New System.Windows.Forms.DataGrid
        Me.ReleaseDatePicker = New System.Windows.Forms.DateTimePicker
        Me.BomChangeItemNumTxt = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.InventoryUnitsLbl = New System.Windows.Forms.Label
        Me.EditRevNum = New System.Windows.Forms.Button
        Me.ItemRevTxt = New System.Windows.Forms.TextBox
        Me.ItemRevLbl = New System.Windows.Forms.Label
        Me.EditOffsetDaysCmd = New System.Windows.Forms.Button
        Me.AssyInfoFrame = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.LaborHrsTxt = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.AssyType = New System.Windows.Forms.ComboBox
        Me.EditDropShipCmd = New System.Windows.Forms.Button
        Me.PartRevCmb = New System.Windows.Forms.ComboBox
        Me.DropShipChk = New System.Windows.Forms.CheckBox
        Me.OffsetDaysTxt = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.ItemReasonRTxt = New System.Windows.Forms.RichTextBox
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LevelList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.IncludePicturesChk.Location = New System.Drawing.Point(8, 20)
        Me.IncludePicturesChk.Size = New System.Drawing.Size(392, 20)
        Me.IncludePicturesChk.Name = "IncludePicturesChk"
        Me.IncludePicturesChk.TabIndex = 0
        Me.IncludePicturesChk.Text = "Include Pictures"
        Me.UpperLevelsFrame.Controls.Add(Me.IncludePicturesChk)
        Me.UpperLevelLst.Location = New System.Drawing.Point(8, 66)
        Me.UpperLevelLst.Size = New System.Drawing.Size(228, 100)
        Me.UpperLevelLst.Name = "UpperLevelLst"
        Me.UpperLevelLst.TabIndex = 2
        Me.UpperLevelsFrame.Controls.Add(Me.UpperLevelLst)
        Me.WhatTypeOfLevelsLbl.Location = New System.Drawing.Point(8, 46)
        Me.WhatTypeOfLevelsLbl.Size = New System.Drawing.Size(150, 18)
        Me.WhatTypeOfLevelsLbl.Name = "WhatTypeOfLevelsLbl"
        Me.WhatTypeOfLevelsLbl.TabIndex = 1
        Me.WhatTypeOfLevelsLbl.Text = ""
        Me.UpperLevelsFrame.Controls.Add(Me.WhatTypeOfLevelsLbl)
        Me.Label5.Location = New System.Drawing.Point(242, 46)
        Me.Label5.Size = New System.Drawing.Size(150, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Picture"
        Me.UpperLevelsFrame.Controls.Add(Me.Label5)
        Me.Label16.Location = New System.Drawing.Point(8, 172)
        Me.Label16.Size = New System.Drawing.Size(104, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Upper Level Rev"
        Me.UpperLevelsFrame.Controls.Add(Me.Label16)
        Me.CurrentUpperLevelRevLbl.Location = New System.Drawing.Point(118, 172)
        Me.CurrentUpperLevelRevLbl.Size = New System.Drawing.Size(80, 18)
        Me.CurrentUpperLevelRevLbl.Name = "CurrentUpperLevelRevLbl"
        Me.CurrentUpperLevelRevLbl.TabIndex = 6
        Me.CurrentUpperLevelRevLbl.Text = ""
        Me.UpperLevelsFrame.Controls.Add(Me.CurrentUpperLevelRevLbl)
        Me.Image3.Location = New System.Drawing.Point(242, 66)
        Me.Image3.Size = New System.Drawing.Size(80, 60)
        Me.Image3.Name = "Image3"
        Me.Image3.TabIndex = 4
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpperLevelsFrame.Controls.Add(Me.Image3)
        Me._LevelList_0.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_0.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_0.Name = "_LevelList_0"
        Me._LevelList_0.TabIndex = 7
        Me._LevelList_0.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_0)
        Me._LevelList_1.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_1.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_1.Name = "_LevelList_1"
        Me._LevelList_1.TabIndex = 8
        Me._LevelList_1.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_1)
        Me._LevelList_2.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_2.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_2.Name = "_LevelList_2"
        Me._LevelList_2.TabIndex = 9
        Me._LevelList_2.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_2)
        Me._LevelList_3.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_3.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_3.Name = "_LevelList_3"
        Me._LevelList_3.TabIndex = 10
        Me._LevelList_3.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_3)
        Me._LevelList_4.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_4.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_4.Name = "_LevelList_4"
        Me._LevelList_4.TabIndex = 11
        Me._LevelList_4.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_4)
        Me._LevelList_5.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_5.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_5.Name = "_LevelList_5"
        Me._LevelList_5.TabIndex = 12
        Me._LevelList_5.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_5)
        Me._LevelList_6.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_6.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_6.Name = "_LevelList_6"
        Me._LevelList_6.TabIndex = 13
        Me._LevelList_6.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_6)
        Me._LevelList_7.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_7.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_7.Name = "_LevelList_7"
        Me._LevelList_7.TabIndex = 14
        Me._LevelList_7.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_7)
        Me._LevelList_8.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_8.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_8.Name = "_LevelList_8"
        Me._LevelList_8.TabIndex = 15
        Me._LevelList_8.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_8)
        Me._LevelList_9.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_9.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_9.Name = "_LevelList_9"
        Me._LevelList_9.TabIndex = 16
        Me._LevelList_9.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_9)
        Me._LevelList_10.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_10.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_10.Name = "_LevelList_10"
        Me._LevelList_10.TabIndex = 17
        Me._LevelList_10.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_10)
        Me._LevelList_11.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_11.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_11.Name = "_LevelList_11"
        Me._LevelList_11.TabIndex = 18
        Me._LevelList_11.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_11)
        Me._LevelList_12.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_12.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_12.Name = "_LevelList_12"
        Me._LevelList_12.TabIndex = 19
        Me._LevelList_12.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_12)
        Me._LevelList_13.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_13.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_13.Name = "_LevelList_13"
        Me._LevelList_13.TabIndex = 20
        Me._LevelList_13.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_13)
        Me._LevelList_14.Location = New System.Drawing.Point(8, 66)
        Me._LevelList_14.Size = New System.Drawing.Size(228, 100)
        Me._LevelList_14.Name = "_LevelList_14"
        Me._LevelList_14.TabIndex = 21
        Me._LevelList_14.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_14)
        Me.UpperLevelsFrame.Location = New System.Drawing.Point(763, 509)
        Me.UpperLevelsFrame.Size = New System.Drawing.Size(408, 198)
        Me.UpperLevelsFrame.Name = "UpperLevelsFrame"
        Me.UpperLevelsFrame.TabIndex = 15
        Me.UpperLevelsFrame.Text = "Upper Levels"
        Me.Controls.Add(Me.UpperLevelsFrame)
        Me.PrintCmd.Location = New System.Drawing.Point(8, 194)
        Me.PrintCmd.Size = New System.Drawing.Size(100, 24)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.TabIndex = 4
        Me.PrintCmd.Text = "Print"
        Me.Controls.Add(Me.PrintCmd)
        Me.AddBomItemCmd.Location = New System.Drawing.Point(8, 20)
        Me.AddBomItemCmd.Size = New System.Drawing.Size(124, 24)
        Me.AddBomItemCmd.Name = "AddBomItemCmd"
        Me.AddBomItemCmd.TabIndex = 0
        Me.AddBomItemCmd.Text = "Add B.O.M. Item"
        Me.BomEditControlsFrame.Controls.Add(Me.AddBomItemCmd)
        Me.EditBomItemCmd.Location = New System.Drawing.Point(138, 20)
        Me.EditBomItemCmd.Size = New System.Drawing.Size(124, 24)
        Me.EditBomItemCmd.Name = "EditBomItemCmd"
        Me.EditBomItemCmd.TabIndex = 1
        Me.EditBomItemCmd.Text = "Edit Bom Item"
        Me.BomEditControlsFrame.Controls.Add(Me.EditBomItemCmd)
        Me.DeleteBomItemCmd.Location = New System.Drawing.Point(268, 20)
        Me.DeleteBomItemCmd.Size = New System.Drawing.Size(124, 24)
        Me.DeleteBomItemCmd.Name = "DeleteBomItemCmd"
        Me.DeleteBomItemCmd.TabIndex = 2
        Me.DeleteBomItemCmd.Text = "Delete Bom Item"
        Me.BomEditControlsFrame.Controls.Add(Me.DeleteBomItemCmd)
        Me.EditLaborCmd.Location = New System.Drawing.Point(8, 50)
        Me.EditLaborCmd.Size = New System.Drawing.Size(124, 24)
        Me.EditLaborCmd.Name = "EditLaborCmd"
        Me.EditLaborCmd.TabIndex = 3
        Me.EditLaborCmd.Text = "Edit Labor Hrs"
        Me.BomEditControlsFrame.Controls.Add(Me.EditLaborCmd)
        Me.EditAssyTypeCmd.Location = New System.Drawing.Point(138, 50)
        Me.EditAssyTypeCmd.Size = New System.Drawing.Size(124, 24)
        Me.EditAssyTypeCmd.Name = "EditAssyTypeCmd"
        Me.EditAssyTypeCmd.TabIndex = 4
        Me.EditAssyTypeCmd.Text = "Edit Assy Type"
        Me.BomEditControlsFrame.Controls.Add(Me.EditAssyTypeCmd)
        Me.EditRevNum.Location = New System.Drawing.Point(268, 50)
        Me.EditRevNum.Size = New System.Drawing.Size(124, 24)
        Me.EditRevNum.Name = "EditRevNum"
        Me.EditRevNum.TabIndex = 5
        Me.EditRevNum.Text = "Edit Revision"
        Me.BomEditControlsFrame.Controls.Add(Me.EditRevNum)
        Me.EditOffsetDaysCmd.Location = New System.Drawing.Point(8, 80)
        Me.EditOffsetDaysCmd.Size = New System.Drawing.Size(124, 24)
        Me.EditOffsetDaysCmd.Name = "EditOffsetDaysCmd"
        Me.EditOffsetDaysCmd.TabIndex = 6
        Me.EditOffsetDaysCmd.Text = "Edit Offset Days"
        Me.BomEditControlsFrame.Controls.Add(Me.EditOffsetDaysCmd)
        Me.EditDropShipCmd.Location = New System.Drawing.Point(138, 80)
        Me.EditDropShipCmd.Size = New System.Drawing.Size(124, 24)
        Me.EditDropShipCmd.Name = "EditDropShipCmd"
        Me.EditDropShipCmd.TabIndex = 7
        Me.EditDropShipCmd.Text = "Edit Drop Ship"
        Me.BomEditControlsFrame.Controls.Add(Me.EditDropShipCmd)
        Me.BomEditControlsFrame.Location = New System.Drawing.Point(347, 497)
        Me.BomEditControlsFrame.Size = New System.Drawing.Size(400, 112)
        Me.BomEditControlsFrame.Name = "BomEditControlsFrame"
        Me.BomEditControlsFrame.TabIndex = 11
        Me.BomEditControlsFrame.Text = "Bom Edit Controls"
        Me.Controls.Add(Me.BomEditControlsFrame)
        Me.Label1.Location = New System.Drawing.Point(763, 273)
        Me.Label1.Size = New System.Drawing.Size(116, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "B.O.M. Change Qty"
        Me.Controls.Add(Me.Label1)
        Me.BomChangeQtyTxt.Location = New System.Drawing.Point(8, 20)
        Me.BomChangeQtyTxt.Size = New System.Drawing.Size(60, 20)
        Me.BomChangeQtyTxt.Name = "BomChangeQtyTxt"
        Me.BomChangeQtyTxt.TabIndex = 0
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeQtyTxt)
        Me.BomChangeNameLbl.Location = New System.Drawing.Point(74, 22)
        Me.BomChangeNameLbl.Size = New System.Drawing.Size(200, 18)
        Me.BomChangeNameLbl.Name = "BomChangeNameLbl"
        Me.BomChangeNameLbl.TabIndex = 1
        Me.BomChangeNameLbl.Text = ""
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeNameLbl)
        Me.Image2.Location = New System.Drawing.Point(198, 99)
        Me.Image2.Size = New System.Drawing.Size(80, 60)
        Me.Image2.Name = "Image2"
        Me.Image2.TabIndex = 11
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BomEditDataFrame.Controls.Add(Me.Image2)
        Me.Label4.Location = New System.Drawing.Point(8, 99)
        Me.Label4.Size = New System.Drawing.Size(150, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Ref Des / Change"
        Me.BomEditDataFrame.Controls.Add(Me.Label4)
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Size = New System.Drawing.Size(50, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Item #"
        Me.BomEditDataFrame.Controls.Add(Me.Label8)
        Me.BomChangeRefDesRtxt.Location = New System.Drawing.Point(8, 119)
        Me.BomChangeRefDesRtxt.Size = New System.Drawing.Size(184, 60)
        Me.BomChangeRefDesRtxt.Name = "BomChangeRefDesRtxt"
        Me.BomChangeRefDesRtxt.TabIndex = 10
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeRefDesRtxt)
        Me.BomChangeItemNumTxt.Location = New System.Drawing.Point(64, 46)
        Me.BomChangeItemNumTxt.Size = New System.Drawing.Size(60, 20)
        Me.BomChangeItemNumTxt.Name = "BomChangeItemNumTxt"
        Me.BomChangeItemNumTxt.TabIndex = 3
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeItemNumTxt)
        Me.Label18.Location = New System.Drawing.Point(140, 48)
        Me.Label18.Size = New System.Drawing.Size(41, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Units"
        Me.BomEditDataFrame.Controls.Add(Me.Label18)
        Me.InventoryUnitsLbl.Location = New System.Drawing.Point(187, 48)
        Me.InventoryUnitsLbl.Size = New System.Drawing.Size(60, 18)
        Me.InventoryUnitsLbl.Name = "InventoryUnitsLbl"
        Me.InventoryUnitsLbl.TabIndex = 5
        Me.InventoryUnitsLbl.Text = ""
        Me.BomEditDataFrame.Controls.Add(Me.InventoryUnitsLbl)
        Me.ItemRevTxt.Location = New System.Drawing.Point(64, 72)
        Me.ItemRevTxt.Size = New System.Drawing.Size(60, 20)
        Me.ItemRevTxt.Name = "ItemRevTxt"
        Me.ItemRevTxt.TabIndex = 7
        Me.BomEditDataFrame.Controls.Add(Me.ItemRevTxt)
        Me.ItemRevLbl.Location = New System.Drawing.Point(8, 75)
        Me.ItemRevLbl.Size = New System.Drawing.Size(50, 18)
        Me.ItemRevLbl.Name = "ItemRevLbl"
        Me.ItemRevLbl.TabIndex = 6
        Me.ItemRevLbl.Text = ""
        Me.BomEditDataFrame.Controls.Add(Me.ItemRevLbl)
        Me.PartRevCmb.Location = New System.Drawing.Point(130, 72)
        Me.PartRevCmb.Size = New System.Drawing.Size(110, 21)
        Me.PartRevCmb.Name = "PartRevCmb"
        Me.PartRevCmb.TabIndex = 8
        Me.BomEditDataFrame.Controls.Add(Me.PartRevCmb)
        Me.ItemReasonRTxt.Location = New System.Drawing.Point(8, 185)
        Me.ItemReasonRTxt.Size = New System.Drawing.Size(270, 60)
        Me.ItemReasonRTxt.Name = "ItemReasonRTxt"
        Me.ItemReasonRTxt.TabIndex = 12
        Me.BomEditDataFrame.Controls.Add(Me.ItemReasonRTxt)
        Me.BomEditDataFrame.Location = New System.Drawing.Point(885, 250)
        Me.BomEditDataFrame.Size = New System.Drawing.Size(286, 253)
        Me.BomEditDataFrame.Name = "BomEditDataFrame"
        Me.BomEditDataFrame.TabIndex = 14
        Me.BomEditDataFrame.Text = "Bom Edit Data"
        Me.Controls.Add(Me.BomEditDataFrame)
        Me.DeleteEcoChangeCmd.Location = New System.Drawing.Point(250, 20)
        Me.DeleteEcoChangeCmd.Size = New System.Drawing.Size(130, 24)
        Me.DeleteEcoChangeCmd.Name = "DeleteEcoChangeCmd"
        Me.DeleteEcoChangeCmd.TabIndex = 2
        Me.DeleteEcoChangeCmd.Text = "Delete Eco Change"
        Me.EcoModifyFrame.Controls.Add(Me.DeleteEcoChangeCmd)
        Me.AddEcoChangeCmd.Location = New System.Drawing.Point(8, 20)
        Me.AddEcoChangeCmd.Size = New System.Drawing.Size(110, 24)
        Me.AddEcoChangeCmd.Name = "AddEcoChangeCmd"
        Me.AddEcoChangeCmd.TabIndex = 0
        Me.AddEcoChangeCmd.Text = "Add Change"
        Me.EcoModifyFrame.Controls.Add(Me.AddEcoChangeCmd)
        Me.EditEcoChangeCmd.Location = New System.Drawing.Point(124, 20)
        Me.EditEcoChangeCmd.Size = New System.Drawing.Size(120, 24)
        Me.EditEcoChangeCmd.Name = "EditEcoChangeCmd"
        Me.EditEcoChangeCmd.TabIndex = 1
        Me.EditEcoChangeCmd.Text = "Edit Eco Change"
        Me.EcoModifyFrame.Controls.Add(Me.EditEcoChangeCmd)
        Me.EcoModifyFrame.Location = New System.Drawing.Point(8, 20)
        Me.EcoModifyFrame.Size = New System.Drawing.Size(388, 52)
        Me.EcoModifyFrame.Name = "EcoModifyFrame"
        Me.EcoModifyFrame.TabIndex = 0
        Me.EcoModifyFrame.Text = "Eco Modify"
        Me.EcoItemsFrame.Controls.Add(Me.EcoModifyFrame)
        Me.DBGrid1.Location = New System.Drawing.Point(8, 78)
        Me.DBGrid1.Size = New System.Drawing.Size(392, 150)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.TabIndex = 1
        Me.DBGrid1.AllowNavigation = False
        Me.EcoItemsFrame.Controls.Add(Me.DBGrid1)
        Me.EcoItemsFrame.Location = New System.Drawing.Point(763, 8)
        Me.EcoItemsFrame.Size = New System.Drawing.Size(408, 236)
        Me.EcoItemsFrame.Name = "EcoItemsFrame"
        Me.EcoItemsFrame.TabIndex = 12
        Me.EcoItemsFrame.Text = "Eco Items"
        Me.Controls.Add(Me.EcoItemsFrame)
        Me.ScrapOpt.Location = New System.Drawing.Point(182, 44)
        Me.ScrapOpt.Size = New System.Drawing.Size(70, 20)
        Me.ScrapOpt.Name = "ScrapOpt"
        Me.ScrapOpt.TabIndex = 3
        Me.ScrapOpt.Text = "Scrap"
        Me.EcoProductionFrame.Controls.Add(Me.ScrapOpt)
        Me.ReworkOpt.Location = New System.Drawing.Point(8, 44)
        Me.ReworkOpt.Size = New System.Drawing.Size(76, 20)
        Me.ReworkOpt.Name = "ReworkOpt"
        Me.ReworkOpt.TabIndex = 1
        Me.ReworkOpt.Text = "Rework"
        Me.EcoProductionFrame.Controls.Add(Me.ReworkOpt)
        Me.UseAsIsOpt.Location = New System.Drawing.Point(90, 44)
        Me.UseAsIsOpt.Size = New System.Drawing.Size(86, 20)
        Me.UseAsIsOpt.Name = "UseAsIsOpt"
        Me.UseAsIsOpt.TabIndex = 2
        Me.UseAsIsOpt.Text = "Use As Is"
        Me.EcoProductionFrame.Controls.Add(Me.UseAsIsOpt)
        Me.StopProductionChk.Location = New System.Drawing.Point(8, 70)
        Me.StopProductionChk.Size = New System.Drawing.Size(130, 20)
        Me.StopProductionChk.Name = "StopProductionChk"
        Me.StopProductionChk.TabIndex = 4
        Me.StopProductionChk.Text = "Stop Production"
        Me.EcoProductionFrame.Controls.Add(Me.StopProductionChk)
        Me.Label21.Location = New System.Drawing.Point(8, 20)
        Me.Label21.Size = New System.Drawing.Size(307, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "What To Do With Parts"
        Me.EcoProductionFrame.Controls.Add(Me.Label21)
        Me.EcoProductionFrame.Location = New System.Drawing.Point(8, 574)
        Me.EcoProductionFrame.Size = New System.Drawing.Size(323, 98)
        Me.EcoProductionFrame.Name = "EcoProductionFrame"
        Me.EcoProductionFrame.TabIndex = 8
        Me.EcoProductionFrame.Text = "Eco Production"
        Me.Controls.Add(Me.EcoProductionFrame)
        Me.SearchTxtBox.Location = New System.Drawing.Point(8, 8)
        Me.SearchTxtBox.Size = New System.Drawing.Size(220, 20)
        Me.SearchTxtBox.Name = "SearchTxtBox"
        Me.SearchTxtBox.TabIndex = 0
        Me.Controls.Add(Me.SearchTxtBox)
        Me.SearchList.Location = New System.Drawing.Point(8, 34)
        Me.SearchList.Size = New System.Drawing.Size(220, 88)
        Me.SearchList.Name = "SearchList"
        Me.SearchList.TabIndex = 1
        Me.Controls.Add(Me.SearchList)
        Me.Label14.Location = New System.Drawing.Point(8, 20)
        Me.Label14.Size = New System.Drawing.Size(91, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Prepared By"
        Me.EcoControlFrame.Controls.Add(Me.Label14)
        Me.OriginatorLbl.Location = New System.Drawing.Point(105, 20)
        Me.OriginatorLbl.Size = New System.Drawing.Size(150, 18)
        Me.OriginatorLbl.Name = "OriginatorLbl"
        Me.OriginatorLbl.TabIndex = 1
        Me.OriginatorLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.OriginatorLbl)
        Me.Label27.Location = New System.Drawing.Point(8, 118)
        Me.Label27.Size = New System.Drawing.Size(150, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "Reason"
        Me.EcoControlFrame.Controls.Add(Me.Label27)
        Me.SignOffCmd.Location = New System.Drawing.Point(8, 234)
        Me.SignOffCmd.Size = New System.Drawing.Size(150, 24)
        Me.SignOffCmd.Name = "SignOffCmd"
        Me.SignOffCmd.TabIndex = 13
        Me.SignOffCmd.Text = "Sign Off"
        Me.EcoControlFrame.Controls.Add(Me.SignOffCmd)
        Me.DeleteEcoCmd.Location = New System.Drawing.Point(164, 234)
        Me.DeleteEcoCmd.Size = New System.Drawing.Size(151, 24)
        Me.DeleteEcoCmd.Name = "DeleteEcoCmd"
        Me.DeleteEcoCmd.TabIndex = 14
        Me.DeleteEcoCmd.Text = "Delete Eco"
        Me.EcoControlFrame.Controls.Add(Me.DeleteEcoCmd)
        Me.EditEcoCmd.Location = New System.Drawing.Point(164, 204)
        Me.EditEcoCmd.Size = New System.Drawing.Size(151, 24)
        Me.EditEcoCmd.Name = "EditEcoCmd"
        Me.EditEcoCmd.TabIndex = 12
        Me.EditEcoCmd.Text = "Edit Eco"
        Me.EcoControlFrame.Controls.Add(Me.EditEcoCmd)
        Me.CreateNewEcoCmd.Location = New System.Drawing.Point(8, 204)
        Me.CreateNewEcoCmd.Size = New System.Drawing.Size(150, 24)
        Me.CreateNewEcoCmd.Name = "CreateNewEcoCmd"
        Me.CreateNewEcoCmd.TabIndex = 11
        Me.CreateNewEcoCmd.Text = "Create New Eco"
        Me.EcoControlFrame.Controls.Add(Me.CreateNewEcoCmd)
        Me.EcoStatusLbl.Location = New System.Drawing.Point(201, 44)
        Me.EcoStatusLbl.Size = New System.Drawing.Size(54, 18)
        Me.EcoStatusLbl.Name = "EcoStatusLbl"
        Me.EcoStatusLbl.TabIndex = 4
        Me.EcoStatusLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.EcoStatusLbl)
        Me.Label25.Location = New System.Drawing.Point(8, 68)
        Me.Label25.Size = New System.Drawing.Size(91, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Date Closed"
        Me.EcoControlFrame.Controls.Add(Me.Label25)
        Me.EcoDateClosedLbl.Location = New System.Drawing.Point(105, 68)
        Me.EcoDateClosedLbl.Size = New System.Drawing.Size(90, 18)
        Me.EcoDateClosedLbl.Name = "EcoDateClosedLbl"
        Me.EcoDateClosedLbl.TabIndex = 6
        Me.EcoDateClosedLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.EcoDateClosedLbl)
        Me.Label23.Location = New System.Drawing.Point(8, 44)
        Me.Label23.Size = New System.Drawing.Size(91, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Date Created"
        Me.EcoControlFrame.Controls.Add(Me.Label23)
        Me.EcoDateCreatedLbl.Location = New System.Drawing.Point(105, 44)
        Me.EcoDateCreatedLbl.Size = New System.Drawing.Size(90, 18)
        Me.EcoDateCreatedLbl.Name = "EcoDateCreatedLbl"
        Me.EcoDateCreatedLbl.TabIndex = 3
        Me.EcoDateCreatedLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.EcoDateCreatedLbl)
        Me.Label9.Location = New System.Drawing.Point(8, 94)
        Me.Label9.Size = New System.Drawing.Size(91, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Effective Date"
        Me.EcoControlFrame.Controls.Add(Me.Label9)
        Me.EcoChangeReasonRTxt.Location = New System.Drawing.Point(8, 138)
        Me.EcoChangeReasonRTxt.Size = New System.Drawing.Size(307, 60)
        Me.EcoChangeReasonRTxt.Name = "EcoChangeReasonRTxt"
        Me.EcoChangeReasonRTxt.TabIndex = 10
        Me.EcoControlFrame.Controls.Add(Me.EcoChangeReasonRTxt)
        Me.ReleaseDatePicker.Location = New System.Drawing.Point(105, 92)
        Me.ReleaseDatePicker.Size = New System.Drawing.Size(210, 20)
        Me.ReleaseDatePicker.Name = "ReleaseDatePicker"
        Me.ReleaseDatePicker.TabIndex = 8
        Me.EcoControlFrame.Controls.Add(Me.ReleaseDatePicker)
        Me.EcoControlFrame.Location = New System.Drawing.Point(8, 224)
        Me.EcoControlFrame.Size = New System.Drawing.Size(323, 266)
        Me.EcoControlFrame.Name = "EcoControlFrame"
        Me.EcoControlFrame.TabIndex = 6
        Me.EcoControlFrame.Text = "Eco Control"
        Me.Controls.Add(Me.EcoControlFrame)
        Me.AssemblyNumLbl.Location = New System.Drawing.Point(8, 131)
        Me.AssemblyNumLbl.Size = New System.Drawing.Size(134, 18)
        Me.AssemblyNumLbl.Name = "AssemblyNumLbl"
        Me.AssemblyNumLbl.TabIndex = 2
        Me.AssemblyNumLbl.Text = ""
        Me.Controls.Add(Me.AssemblyNumLbl)
        Me.UpperLevelNameLbl.Location = New System.Drawing.Point(763, 713)
        Me.UpperLevelNameLbl.Size = New System.Drawing.Size(250, 18)
        Me.UpperLevelNameLbl.Name = "UpperLevelNameLbl"
        Me.UpperLevelNameLbl.TabIndex = 16
        Me.UpperLevelNameLbl.Text = ""
        Me.Controls.Add(Me.UpperLevelNameLbl)
        Me.Image1.Location = New System.Drawing.Point(148, 128)
        Me.Image1.Size = New System.Drawing.Size(80, 60)
        Me.Image1.Name = "Image1"
        Me.Image1.TabIndex = 3
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.Image1)
        Me.NewRevTxt.Location = New System.Drawing.Point(98, 20)
        Me.NewRevTxt.Size = New System.Drawing.Size(217, 20)
        Me.NewRevTxt.Name = "NewRevTxt"
        Me.NewRevTxt.TabIndex = 1
        Me.Frame8.Controls.Add(Me.NewRevTxt)
        Me.Label15.Location = New System.Drawing.Point(8, 22)
        Me.Label15.Size = New System.Drawing.Size(84, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "New Rev"
        Me.Frame8.Controls.Add(Me.Label15)
        Me.Label17.Location = New System.Drawing.Point(8, 46)
        Me.Label17.Size = New System.Drawing.Size(84, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Previous Rev"
        Me.Frame8.Controls.Add(Me.Label17)
        Me.PreviousRevLbl.Location = New System.Drawing.Point(98, 46)
        Me.PreviousRevLbl.Size = New System.Drawing.Size(217, 18)
        Me.PreviousRevLbl.Name = "PreviousRevLbl"
        Me.PreviousRevLbl.TabIndex = 3
        Me.PreviousRevLbl.Text = ""
        Me.Frame8.Controls.Add(Me.PreviousRevLbl)
        Me.Frame8.Location = New System.Drawing.Point(8, 496)
        Me.Frame8.Size = New System.Drawing.Size(323, 72)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.TabIndex = 7
        Me.Frame8.Text = "Revision"
        Me.Controls.Add(Me.Frame8)
        Me.PartListLst.Location = New System.Drawing.Point(8, 40)
        Me.PartListLst.Size = New System.Drawing.Size(384, 120)
        Me.PartListLst.Name = "PartListLst"
        Me.PartListLst.TabIndex = 1
        Me.BomFrame.Controls.Add(Me.PartListLst)
        Me.QtyLbl.Location = New System.Drawing.Point(91, 214)
        Me.QtyLbl.Size = New System.Drawing.Size(120, 18)
        Me.QtyLbl.Name = "QtyLbl"
        Me.QtyLbl.TabIndex = 8
        Me.QtyLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.QtyLbl)
        Me.Label20.Location = New System.Drawing.Point(8, 20)
        Me.Label20.Size = New System.Drawing.Size(150, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "B.O.M. Items"
        Me.BomFrame.Controls.Add(Me.Label20)
        Me.Label7.Location = New System.Drawing.Point(8, 214)
        Me.Label7.Size = New System.Drawing.Size(77, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Qty"
        Me.BomFrame.Controls.Add(Me.Label7)
        Me.Label6.Location = New System.Drawing.Point(227, 214)
        Me.Label6.Size = New System.Drawing.Size(46, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Units"
        Me.BomFrame.Controls.Add(Me.Label6)
        Me.Label12.Location = New System.Drawing.Point(8, 166)
        Me.Label12.Size = New System.Drawing.Size(150, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Selected Item"
        Me.BomFrame.Controls.Add(Me.Label12)
        Me.Label11.Location = New System.Drawing.Point(8, 238)
        Me.Label11.Size = New System.Drawing.Size(150, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Ref Des"
        Me.BomFrame.Controls.Add(Me.Label11)
        Me.Label10.Location = New System.Drawing.Point(242, 238)
        Me.Label10.Size = New System.Drawing.Size(150, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Part Picture"
        Me.BomFrame.Controls.Add(Me.Label10)
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(91, 190)
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(120, 18)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.TabIndex = 4
        Me.ManfPartNumLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.Label2.Location = New System.Drawing.Point(8, 190)
        Me.Label2.Size = New System.Drawing.Size(77, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Manf Part #"
        Me.BomFrame.Controls.Add(Me.Label2)
        Me.Picture2.Location = New System.Drawing.Point(242, 258)
        Me.Picture2.Size = New System.Drawing.Size(80, 60)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.TabIndex = 14
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BomFrame.Controls.Add(Me.Picture2)
        Me.Label3.Location = New System.Drawing.Point(227, 190)
        Me.Label3.Size = New System.Drawing.Size(46, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Rev #"
        Me.BomFrame.Controls.Add(Me.Label3)
        Me.RevNumLbl.Location = New System.Drawing.Point(279, 190)
        Me.RevNumLbl.Size = New System.Drawing.Size(80, 18)
        Me.RevNumLbl.Name = "RevNumLbl"
        Me.RevNumLbl.TabIndex = 6
        Me.RevNumLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.RevNumLbl)
        Me.RefDesRTxt.Location = New System.Drawing.Point(8, 258)
        Me.RefDesRTxt.Size = New System.Drawing.Size(228, 60)
        Me.RefDesRTxt.Name = "RefDesRTxt"
        Me.RefDesRTxt.TabIndex = 12
        Me.BomFrame.Controls.Add(Me.RefDesRTxt)
        Me.UnitsLbl.Location = New System.Drawing.Point(279, 214)
        Me.UnitsLbl.Size = New System.Drawing.Size(80, 18)
        Me.UnitsLbl.Name = "UnitsLbl"
        Me.UnitsLbl.TabIndex = 10
        Me.UnitsLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.UnitsLbl)
        Me.BomFrame.Location = New System.Drawing.Point(347, 165)
        Me.BomFrame.Size = New System.Drawing.Size(400, 326)
        Me.BomFrame.Name = "BomFrame"
        Me.BomFrame.TabIndex = 10
        Me.BomFrame.Text = "Bom"
        Me.Controls.Add(Me.BomFrame)
        Me.ProgressBar1.Location = New System.Drawing.Point(114, 198)
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.TabIndex = 5
        Me.ProgressBar1.Visible = False
        Me.Controls.Add(Me.ProgressBar1)
        Me.Label13.Location = New System.Drawing.Point(8, 46)
        Me.Label13.Size = New System.Drawing.Size(97, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Labor Hours"
        Me.AssyInfoFrame.Controls.Add(Me.Label13)
        Me.Label19.Location = New System.Drawing.Point(8, 20)
        Me.Label19.Size = New System.Drawing.Size(384, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Current Values"
        Me.AssyInfoFrame.Controls.Add(Me.Label19)
        Me.Label22.Location = New System.Drawing.Point(8, 99)
        Me.Label22.Size = New System.Drawing.Size(97, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Assembly Type"
        Me.AssyInfoFrame.Controls.Add(Me.Label22)
        Me.LaborHrsTxt.Location = New System.Drawing.Point(111, 44)
        Me.LaborHrsTxt.Size = New System.Drawing.Size(80, 20)
        Me.LaborHrsTxt.Name = "LaborHrsTxt"
        Me.LaborHrsTxt.TabIndex = 2
        Me.AssyInfoFrame.Controls.Add(Me.LaborHrsTxt)
        Me.Label24.Location = New System.Drawing.Point(8, 72)
        Me.Label24.Size = New System.Drawing.Size(97, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Offset Days"
        Me.AssyInfoFrame.Controls.Add(Me.Label24)
        Me.AssyType.Location = New System.Drawing.Point(111, 96)
        Me.AssyType.Size = New System.Drawing.Size(120, 21)
        Me.AssyType.Name = "AssyType"
        Me.AssyType.TabIndex = 6
        Me.AssyInfoFrame.Controls.Add(Me.AssyType)
        Me.DropShipChk.Location = New System.Drawing.Point(111, 123)
        Me.DropShipChk.Size = New System.Drawing.Size(90, 20)
        Me.DropShipChk.Name = "DropShipChk"
        Me.DropShipChk.TabIndex = 8
        Me.DropShipChk.Text = "Drop Ship"
        Me.AssyInfoFrame.Controls.Add(Me.DropShipChk)
        Me.OffsetDaysTxt.Location = New System.Drawing.Point(111, 70)
        Me.OffsetDaysTxt.Size = New System.Drawing.Size(80, 20)
        Me.OffsetDaysTxt.Name = "OffsetDaysTxt"
        Me.OffsetDaysTxt.TabIndex = 4
        Me.AssyInfoFrame.Controls.Add(Me.OffsetDaysTxt)
        Me.Label26.Location = New System.Drawing.Point(8, 125)
        Me.Label26.Size = New System.Drawing.Size(97, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Drop Ship"
        Me.AssyInfoFrame.Controls.Add(Me.Label26)
        Me.AssyInfoFrame.Location = New System.Drawing.Point(347, 8)
        Me.AssyInfoFrame.Size = New System.Drawing.Size(400, 151)
        Me.AssyInfoFrame.Name = "AssyInfoFrame"
        Me.AssyInfoFrame.TabIndex = 9
        Me.AssyInfoFrame.Text = "Assy Info"
        Me.Controls.Add(Me.AssyInfoFrame)
        Me.LevelList.SetIndex(Me._LevelList_0, CType(0, Short))
        Me.LevelList.SetIndex(Me._LevelList_1, CType(1, Short))
        Me.LevelList.SetIndex(Me._LevelList_2, CType(2, Short))
        Me.LevelList.SetIndex(Me._LevelList_3, CType(3, Short))
        Me.LevelList.SetIndex(Me._LevelList_4, CType(4, Short))
        Me.LevelList.SetIndex(Me._LevelList_5, CType(5, Short))
        Me.LevelList.SetIndex(Me._LevelList_6, CType(6, Short))
        Me.LevelList.SetIndex(Me._LevelList_7, CType(7, Short))
        Me.LevelList.SetIndex(Me._LevelList_8, CType(8, Short))
        Me.LevelList.SetIndex(Me._LevelList_9, CType(9, Short))
        Me.LevelList.SetIndex(Me._LevelList_10, CType(10, Short))
        Me.LevelList.SetIndex(Me._LevelList_11, CType(11, Short))
        Me.LevelList.SetIndex(Me._LevelList_12, CType(12, Short))
        Me.LevelList.SetIndex(Me._LevelList_13, CType(13, Short))
        Me.LevelList.SetIndex(Me._LevelList_14, CType(14, Short))
        CType(Me.DBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LevelList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1179, 739)
        Me.Name = "EcoFrm"
        Me.Text = "Eco"
        Me.ResumeLayout(False)
    End Sub
End Class
