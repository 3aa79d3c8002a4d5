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
        Me.IncludePicturesChk.Location = New System.Drawing.Point(8, 18)
        Me.IncludePicturesChk.Size = New System.Drawing.Size(170, 20)
        Me.IncludePicturesChk.Name = "IncludePicturesChk"
        Me.IncludePicturesChk.Text = "Include Pictures"
        Me.UpperLevelsFrame.Controls.Add(Me.IncludePicturesChk)
        Me.UpperLevelLst.Location = New System.Drawing.Point(184, 18)
        Me.UpperLevelLst.Size = New System.Drawing.Size(220, 95)
        Me.UpperLevelLst.Name = "UpperLevelLst"
        Me.UpperLevelsFrame.Controls.Add(Me.UpperLevelLst)
        Me.WhatTypeOfLevelsLbl.Location = New System.Drawing.Point(8, 119)
        Me.WhatTypeOfLevelsLbl.Size = New System.Drawing.Size(150, 18)
        Me.WhatTypeOfLevelsLbl.Name = "WhatTypeOfLevelsLbl"
        Me.WhatTypeOfLevelsLbl.Text = ""
        Me.UpperLevelsFrame.Controls.Add(Me.WhatTypeOfLevelsLbl)
        Me.Label5.Location = New System.Drawing.Point(164, 119)
        Me.Label5.Size = New System.Drawing.Size(150, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Picture (below)"
        Me.UpperLevelsFrame.Controls.Add(Me.Label5)
        Me.Label16.Location = New System.Drawing.Point(320, 119)
        Me.Label16.Size = New System.Drawing.Size(150, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Upper Level Rev (next line)"
        Me.UpperLevelsFrame.Controls.Add(Me.Label16)
        Me.CurrentUpperLevelRevLbl.Location = New System.Drawing.Point(8, 143)
        Me.CurrentUpperLevelRevLbl.Size = New System.Drawing.Size(150, 18)
        Me.CurrentUpperLevelRevLbl.Name = "CurrentUpperLevelRevLbl"
        Me.CurrentUpperLevelRevLbl.Text = ""
        Me.UpperLevelsFrame.Controls.Add(Me.CurrentUpperLevelRevLbl)
        Me.Image3.Location = New System.Drawing.Point(164, 143)
        Me.Image3.Size = New System.Drawing.Size(80, 60)
        Me.Image3.Name = "Image3"
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UpperLevelsFrame.Controls.Add(Me.Image3)
        Me._LevelList_0.Location = New System.Drawing.Point(250, 143)
        Me._LevelList_0.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_0.Name = "_LevelList_0"
        Me._LevelList_0.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_0)
        Me._LevelList_1.Location = New System.Drawing.Point(8, 244)
        Me._LevelList_1.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_1.Name = "_LevelList_1"
        Me._LevelList_1.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_1)
        Me._LevelList_2.Location = New System.Drawing.Point(234, 244)
        Me._LevelList_2.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_2.Name = "_LevelList_2"
        Me._LevelList_2.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_2)
        Me._LevelList_3.Location = New System.Drawing.Point(8, 345)
        Me._LevelList_3.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_3.Name = "_LevelList_3"
        Me._LevelList_3.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_3)
        Me._LevelList_4.Location = New System.Drawing.Point(234, 345)
        Me._LevelList_4.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_4.Name = "_LevelList_4"
        Me._LevelList_4.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_4)
        Me._LevelList_5.Location = New System.Drawing.Point(8, 446)
        Me._LevelList_5.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_5.Name = "_LevelList_5"
        Me._LevelList_5.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_5)
        Me._LevelList_6.Location = New System.Drawing.Point(234, 446)
        Me._LevelList_6.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_6.Name = "_LevelList_6"
        Me._LevelList_6.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_6)
        Me._LevelList_7.Location = New System.Drawing.Point(8, 547)
        Me._LevelList_7.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_7.Name = "_LevelList_7"
        Me._LevelList_7.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_7)
        Me._LevelList_8.Location = New System.Drawing.Point(234, 547)
        Me._LevelList_8.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_8.Name = "_LevelList_8"
        Me._LevelList_8.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_8)
        Me._LevelList_9.Location = New System.Drawing.Point(8, 648)
        Me._LevelList_9.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_9.Name = "_LevelList_9"
        Me._LevelList_9.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_9)
        Me._LevelList_10.Location = New System.Drawing.Point(234, 648)
        Me._LevelList_10.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_10.Name = "_LevelList_10"
        Me._LevelList_10.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_10)
        Me._LevelList_11.Location = New System.Drawing.Point(8, 749)
        Me._LevelList_11.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_11.Name = "_LevelList_11"
        Me._LevelList_11.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_11)
        Me._LevelList_12.Location = New System.Drawing.Point(234, 749)
        Me._LevelList_12.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_12.Name = "_LevelList_12"
        Me._LevelList_12.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_12)
        Me._LevelList_13.Location = New System.Drawing.Point(8, 850)
        Me._LevelList_13.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_13.Name = "_LevelList_13"
        Me._LevelList_13.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_13)
        Me._LevelList_14.Location = New System.Drawing.Point(234, 850)
        Me._LevelList_14.Size = New System.Drawing.Size(220, 95)
        Me._LevelList_14.Name = "_LevelList_14"
        Me._LevelList_14.Visible = False
        Me.UpperLevelsFrame.Controls.Add(Me._LevelList_14)
        Me.UpperLevelsFrame.Location = New System.Drawing.Point(8, 8)
        Me.UpperLevelsFrame.Size = New System.Drawing.Size(484, 953)
        Me.UpperLevelsFrame.Name = "UpperLevelsFrame"
        Me.UpperLevelsFrame.Text = "Upper Levels"
        Me.Controls.Add(Me.UpperLevelsFrame)
        Me.PrintCmd.Location = New System.Drawing.Point(498, 8)
        Me.PrintCmd.Size = New System.Drawing.Size(110, 24)
        Me.PrintCmd.Name = "PrintCmd"
        Me.PrintCmd.Text = "Print"
        Me.Controls.Add(Me.PrintCmd)
        Me.AddBomItemCmd.Location = New System.Drawing.Point(8, 18)
        Me.AddBomItemCmd.Size = New System.Drawing.Size(110, 24)
        Me.AddBomItemCmd.Name = "AddBomItemCmd"
        Me.AddBomItemCmd.Text = "Add B.O.M. Item"
        Me.BomEditControlsFrame.Controls.Add(Me.AddBomItemCmd)
        Me.EditBomItemCmd.Location = New System.Drawing.Point(124, 18)
        Me.EditBomItemCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditBomItemCmd.Name = "EditBomItemCmd"
        Me.EditBomItemCmd.Text = "Edit Bom Item"
        Me.BomEditControlsFrame.Controls.Add(Me.EditBomItemCmd)
        Me.DeleteBomItemCmd.Location = New System.Drawing.Point(240, 18)
        Me.DeleteBomItemCmd.Size = New System.Drawing.Size(110, 24)
        Me.DeleteBomItemCmd.Name = "DeleteBomItemCmd"
        Me.DeleteBomItemCmd.Text = "Delete Bom Item"
        Me.BomEditControlsFrame.Controls.Add(Me.DeleteBomItemCmd)
        Me.EditLaborCmd.Location = New System.Drawing.Point(356, 18)
        Me.EditLaborCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditLaborCmd.Name = "EditLaborCmd"
        Me.EditLaborCmd.Text = "Edit Labor Hrs"
        Me.BomEditControlsFrame.Controls.Add(Me.EditLaborCmd)
        Me.EditAssyTypeCmd.Location = New System.Drawing.Point(8, 48)
        Me.EditAssyTypeCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditAssyTypeCmd.Name = "EditAssyTypeCmd"
        Me.EditAssyTypeCmd.Text = "Edit Assy Type"
        Me.BomEditControlsFrame.Controls.Add(Me.EditAssyTypeCmd)
        Me.EditRevNum.Location = New System.Drawing.Point(124, 48)
        Me.EditRevNum.Size = New System.Drawing.Size(110, 24)
        Me.EditRevNum.Name = "EditRevNum"
        Me.EditRevNum.Text = "Edit Revision"
        Me.BomEditControlsFrame.Controls.Add(Me.EditRevNum)
        Me.EditOffsetDaysCmd.Location = New System.Drawing.Point(240, 48)
        Me.EditOffsetDaysCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditOffsetDaysCmd.Name = "EditOffsetDaysCmd"
        Me.EditOffsetDaysCmd.Text = "Edit Offset Days"
        Me.BomEditControlsFrame.Controls.Add(Me.EditOffsetDaysCmd)
        Me.EditDropShipCmd.Location = New System.Drawing.Point(356, 48)
        Me.EditDropShipCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditDropShipCmd.Name = "EditDropShipCmd"
        Me.EditDropShipCmd.Text = "Edit Drop Ship"
        Me.BomEditControlsFrame.Controls.Add(Me.EditDropShipCmd)
        Me.BomEditControlsFrame.Location = New System.Drawing.Point(8, 967)
        Me.BomEditControlsFrame.Size = New System.Drawing.Size(480, 80)
        Me.BomEditControlsFrame.Name = "BomEditControlsFrame"
        Me.BomEditControlsFrame.Text = "Bom Edit Controls"
        Me.Controls.Add(Me.BomEditControlsFrame)
        Me.Label1.Location = New System.Drawing.Point(494, 967)
        Me.Label1.Size = New System.Drawing.Size(200, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "B.O.M. Change Qty (box below left)"
        Me.Controls.Add(Me.Label1)
        Me.BomChangeQtyTxt.Location = New System.Drawing.Point(8, 18)
        Me.BomChangeQtyTxt.Size = New System.Drawing.Size(150, 20)
        Me.BomChangeQtyTxt.Name = "BomChangeQtyTxt"
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeQtyTxt)
        Me.BomChangeNameLbl.Location = New System.Drawing.Point(164, 18)
        Me.BomChangeNameLbl.Size = New System.Drawing.Size(150, 18)
        Me.BomChangeNameLbl.Name = "BomChangeNameLbl"
        Me.BomChangeNameLbl.Text = ""
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeNameLbl)
        Me.Image2.Location = New System.Drawing.Point(320, 18)
        Me.Image2.Size = New System.Drawing.Size(80, 60)
        Me.Image2.Name = "Image2"
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BomEditDataFrame.Controls.Add(Me.Image2)
        Me.Label4.Location = New System.Drawing.Point(8, 84)
        Me.Label4.Size = New System.Drawing.Size(150, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Ref Des / Change (below)"
        Me.BomEditDataFrame.Controls.Add(Me.Label4)
        Me.Label8.Location = New System.Drawing.Point(164, 84)
        Me.Label8.Size = New System.Drawing.Size(150, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Item # (below)"
        Me.BomEditDataFrame.Controls.Add(Me.Label8)
        Me.BomChangeRefDesRtxt.Location = New System.Drawing.Point(8, 108)
        Me.BomChangeRefDesRtxt.Size = New System.Drawing.Size(220, 60)
        Me.BomChangeRefDesRtxt.Name = "BomChangeRefDesRtxt"
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeRefDesRtxt)
        Me.BomChangeItemNumTxt.Location = New System.Drawing.Point(234, 108)
        Me.BomChangeItemNumTxt.Size = New System.Drawing.Size(150, 20)
        Me.BomChangeItemNumTxt.Name = "BomChangeItemNumTxt"
        Me.BomEditDataFrame.Controls.Add(Me.BomChangeItemNumTxt)
        Me.Label18.Location = New System.Drawing.Point(8, 174)
        Me.Label18.Size = New System.Drawing.Size(150, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Units"
        Me.BomEditDataFrame.Controls.Add(Me.Label18)
        Me.InventoryUnitsLbl.Location = New System.Drawing.Point(164, 174)
        Me.InventoryUnitsLbl.Size = New System.Drawing.Size(150, 18)
        Me.InventoryUnitsLbl.Name = "InventoryUnitsLbl"
        Me.InventoryUnitsLbl.Text = ""
        Me.BomEditDataFrame.Controls.Add(Me.InventoryUnitsLbl)
        Me.ItemRevTxt.Location = New System.Drawing.Point(320, 174)
        Me.ItemRevTxt.Size = New System.Drawing.Size(150, 20)
        Me.ItemRevTxt.Name = "ItemRevTxt"
        Me.BomEditDataFrame.Controls.Add(Me.ItemRevTxt)
        Me.ItemRevLbl.Location = New System.Drawing.Point(8, 200)
        Me.ItemRevLbl.Size = New System.Drawing.Size(150, 18)
        Me.ItemRevLbl.Name = "ItemRevLbl"
        Me.ItemRevLbl.Text = ""
        Me.BomEditDataFrame.Controls.Add(Me.ItemRevLbl)
        Me.PartRevCmb.Location = New System.Drawing.Point(164, 200)
        Me.PartRevCmb.Size = New System.Drawing.Size(150, 21)
        Me.PartRevCmb.Name = "PartRevCmb"
        Me.BomEditDataFrame.Controls.Add(Me.PartRevCmb)
        Me.ItemReasonRTxt.Location = New System.Drawing.Point(8, 227)
        Me.ItemReasonRTxt.Size = New System.Drawing.Size(220, 60)
        Me.ItemReasonRTxt.Name = "ItemReasonRTxt"
        Me.BomEditDataFrame.Controls.Add(Me.ItemReasonRTxt)
        Me.BomEditDataFrame.Location = New System.Drawing.Point(8, 1053)
        Me.BomEditDataFrame.Size = New System.Drawing.Size(484, 295)
        Me.BomEditDataFrame.Name = "BomEditDataFrame"
        Me.BomEditDataFrame.Text = "Bom Edit Data"
        Me.Controls.Add(Me.BomEditDataFrame)
        Me.DeleteEcoChangeCmd.Location = New System.Drawing.Point(8, 18)
        Me.DeleteEcoChangeCmd.Size = New System.Drawing.Size(110, 24)
        Me.DeleteEcoChangeCmd.Name = "DeleteEcoChangeCmd"
        Me.DeleteEcoChangeCmd.Text = "Delete Eco Change"
        Me.EcoModifyFrame.Controls.Add(Me.DeleteEcoChangeCmd)
        Me.AddEcoChangeCmd.Location = New System.Drawing.Point(124, 18)
        Me.AddEcoChangeCmd.Size = New System.Drawing.Size(110, 24)
        Me.AddEcoChangeCmd.Name = "AddEcoChangeCmd"
        Me.AddEcoChangeCmd.Text = "Add Change"
        Me.EcoModifyFrame.Controls.Add(Me.AddEcoChangeCmd)
        Me.EditEcoChangeCmd.Location = New System.Drawing.Point(240, 18)
        Me.EditEcoChangeCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditEcoChangeCmd.Name = "EditEcoChangeCmd"
        Me.EditEcoChangeCmd.Text = "Edit Eco Change"
        Me.EcoModifyFrame.Controls.Add(Me.EditEcoChangeCmd)
        Me.EcoModifyFrame.Location = New System.Drawing.Point(8, 18)
        Me.EcoModifyFrame.Size = New System.Drawing.Size(364, 50)
        Me.EcoModifyFrame.Name = "EcoModifyFrame"
        Me.EcoModifyFrame.Text = "Eco Modify"
        Me.EcoItemsFrame.Controls.Add(Me.EcoModifyFrame)
        Me.DBGrid1.Location = New System.Drawing.Point(8, 74)
        Me.DBGrid1.Size = New System.Drawing.Size(460, 150)
        Me.DBGrid1.Name = "DBGrid1"
        Me.DBGrid1.AllowNavigation = False
        Me.EcoItemsFrame.Controls.Add(Me.DBGrid1)
        Me.EcoItemsFrame.Location = New System.Drawing.Point(498, 1053)
        Me.EcoItemsFrame.Size = New System.Drawing.Size(482, 232)
        Me.EcoItemsFrame.Name = "EcoItemsFrame"
        Me.EcoItemsFrame.Text = "Eco Items"
        Me.Controls.Add(Me.EcoItemsFrame)
        Me.ScrapOpt.Location = New System.Drawing.Point(8, 18)
        Me.ScrapOpt.Size = New System.Drawing.Size(150, 20)
        Me.ScrapOpt.Name = "ScrapOpt"
        Me.ScrapOpt.Text = "Scrap"
        Me.EcoProductionFrame.Controls.Add(Me.ScrapOpt)
        Me.ReworkOpt.Location = New System.Drawing.Point(164, 18)
        Me.ReworkOpt.Size = New System.Drawing.Size(150, 20)
        Me.ReworkOpt.Name = "ReworkOpt"
        Me.ReworkOpt.Text = "Rework"
        Me.EcoProductionFrame.Controls.Add(Me.ReworkOpt)
        Me.UseAsIsOpt.Location = New System.Drawing.Point(320, 18)
        Me.UseAsIsOpt.Size = New System.Drawing.Size(150, 20)
        Me.UseAsIsOpt.Name = "UseAsIsOpt"
        Me.UseAsIsOpt.Text = "Use As Is"
        Me.EcoProductionFrame.Controls.Add(Me.UseAsIsOpt)
        Me.StopProductionChk.Location = New System.Drawing.Point(8, 44)
        Me.StopProductionChk.Size = New System.Drawing.Size(170, 20)
        Me.StopProductionChk.Name = "StopProductionChk"
        Me.StopProductionChk.Text = "Stop Production"
        Me.EcoProductionFrame.Controls.Add(Me.StopProductionChk)
        Me.Label21.Location = New System.Drawing.Point(184, 44)
        Me.Label21.Size = New System.Drawing.Size(200, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "What To Do With Parts (above)"
        Me.EcoProductionFrame.Controls.Add(Me.Label21)
        Me.EcoProductionFrame.Location = New System.Drawing.Point(8, 1354)
        Me.EcoProductionFrame.Size = New System.Drawing.Size(484, 72)
        Me.EcoProductionFrame.Name = "EcoProductionFrame"
        Me.EcoProductionFrame.Text = "Eco Production"
        Me.Controls.Add(Me.EcoProductionFrame)
        Me.SearchTxtBox.Location = New System.Drawing.Point(498, 1354)
        Me.SearchTxtBox.Size = New System.Drawing.Size(150, 20)
        Me.SearchTxtBox.Name = "SearchTxtBox"
        Me.Controls.Add(Me.SearchTxtBox)
        Me.SearchList.Location = New System.Drawing.Point(654, 1354)
        Me.SearchList.Size = New System.Drawing.Size(220, 95)
        Me.SearchList.Name = "SearchList"
        Me.Controls.Add(Me.SearchList)
        Me.Label14.Location = New System.Drawing.Point(8, 18)
        Me.Label14.Size = New System.Drawing.Size(150, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Prepared By"
        Me.EcoControlFrame.Controls.Add(Me.Label14)
        Me.OriginatorLbl.Location = New System.Drawing.Point(164, 18)
        Me.OriginatorLbl.Size = New System.Drawing.Size(150, 18)
        Me.OriginatorLbl.Name = "OriginatorLbl"
        Me.OriginatorLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.OriginatorLbl)
        Me.Label27.Location = New System.Drawing.Point(320, 18)
        Me.Label27.Size = New System.Drawing.Size(150, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Reason (bottom left)"
        Me.EcoControlFrame.Controls.Add(Me.Label27)
        Me.SignOffCmd.Location = New System.Drawing.Point(8, 42)
        Me.SignOffCmd.Size = New System.Drawing.Size(110, 24)
        Me.SignOffCmd.Name = "SignOffCmd"
        Me.SignOffCmd.Text = "Sign Off"
        Me.EcoControlFrame.Controls.Add(Me.SignOffCmd)
        Me.DeleteEcoCmd.Location = New System.Drawing.Point(124, 42)
        Me.DeleteEcoCmd.Size = New System.Drawing.Size(110, 24)
        Me.DeleteEcoCmd.Name = "DeleteEcoCmd"
        Me.DeleteEcoCmd.Text = "Delete Eco"
        Me.EcoControlFrame.Controls.Add(Me.DeleteEcoCmd)
        Me.EditEcoCmd.Location = New System.Drawing.Point(240, 42)
        Me.EditEcoCmd.Size = New System.Drawing.Size(110, 24)
        Me.EditEcoCmd.Name = "EditEcoCmd"
        Me.EditEcoCmd.Text = "Edit Eco"
        Me.EcoControlFrame.Controls.Add(Me.EditEcoCmd)
        Me.CreateNewEcoCmd.Location = New System.Drawing.Point(356, 42)
        Me.CreateNewEcoCmd.Size = New System.Drawing.Size(110, 24)
        Me.CreateNewEcoCmd.Name = "CreateNewEcoCmd"
        Me.CreateNewEcoCmd.Text = "Create New Eco"
        Me.EcoControlFrame.Controls.Add(Me.CreateNewEcoCmd)
        Me.EcoStatusLbl.Location = New System.Drawing.Point(8, 72)
        Me.EcoStatusLbl.Size = New System.Drawing.Size(150, 18)
        Me.EcoStatusLbl.Name = "EcoStatusLbl"
        Me.EcoStatusLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.EcoStatusLbl)
        Me.Label25.Location = New System.Drawing.Point(164, 72)
        Me.Label25.Size = New System.Drawing.Size(150, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Date Closed"
        Me.EcoControlFrame.Controls.Add(Me.Label25)
        Me.EcoDateClosedLbl.Location = New System.Drawing.Point(320, 72)
        Me.EcoDateClosedLbl.Size = New System.Drawing.Size(150, 18)
        Me.EcoDateClosedLbl.Name = "EcoDateClosedLbl"
        Me.EcoDateClosedLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.EcoDateClosedLbl)
        Me.Label23.Location = New System.Drawing.Point(8, 96)
        Me.Label23.Size = New System.Drawing.Size(150, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Date Created"
        Me.EcoControlFrame.Controls.Add(Me.Label23)
        Me.EcoDateCreatedLbl.Location = New System.Drawing.Point(164, 96)
        Me.EcoDateCreatedLbl.Size = New System.Drawing.Size(150, 18)
        Me.EcoDateCreatedLbl.Name = "EcoDateCreatedLbl"
        Me.EcoDateCreatedLbl.Text = ""
        Me.EcoControlFrame.Controls.Add(Me.EcoDateCreatedLbl)
        Me.Label9.Location = New System.Drawing.Point(320, 96)
        Me.Label9.Size = New System.Drawing.Size(150, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Effective Date (below)"
        Me.EcoControlFrame.Controls.Add(Me.Label9)
        Me.EcoChangeReasonRTxt.Location = New System.Drawing.Point(8, 120)
        Me.EcoChangeReasonRTxt.Size = New System.Drawing.Size(220, 60)
        Me.EcoChangeReasonRTxt.Name = "EcoChangeReasonRTxt"
        Me.EcoControlFrame.Controls.Add(Me.EcoChangeReasonRTxt)
        Me.ReleaseDatePicker.Location = New System.Drawing.Point(234, 120)
        Me.ReleaseDatePicker.Size = New System.Drawing.Size(150, 20)
        Me.ReleaseDatePicker.Name = "ReleaseDatePicker"
        Me.EcoControlFrame.Controls.Add(Me.ReleaseDatePicker)
        Me.EcoControlFrame.Location = New System.Drawing.Point(8, 1455)
        Me.EcoControlFrame.Size = New System.Drawing.Size(484, 188)
        Me.EcoControlFrame.Name = "EcoControlFrame"
        Me.EcoControlFrame.Text = "Eco Control"
        Me.Controls.Add(Me.EcoControlFrame)
        Me.AssemblyNumLbl.Location = New System.Drawing.Point(498, 1455)
        Me.AssemblyNumLbl.Size = New System.Drawing.Size(150, 18)
        Me.AssemblyNumLbl.Name = "AssemblyNumLbl"
        Me.AssemblyNumLbl.Text = ""
        Me.Controls.Add(Me.AssemblyNumLbl)
        Me.UpperLevelNameLbl.Location = New System.Drawing.Point(654, 1455)
        Me.UpperLevelNameLbl.Size = New System.Drawing.Size(150, 18)
        Me.UpperLevelNameLbl.Name = "UpperLevelNameLbl"
        Me.UpperLevelNameLbl.Text = ""
        Me.Controls.Add(Me.UpperLevelNameLbl)
        Me.Image1.Location = New System.Drawing.Point(810, 1455)
        Me.Image1.Size = New System.Drawing.Size(80, 60)
        Me.Image1.Name = "Image1"
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.Image1)
        Me.NewRevTxt.Location = New System.Drawing.Point(8, 18)
        Me.NewRevTxt.Size = New System.Drawing.Size(150, 20)
        Me.NewRevTxt.Name = "NewRevTxt"
        Me.Frame8.Controls.Add(Me.NewRevTxt)
        Me.Label15.Location = New System.Drawing.Point(164, 18)
        Me.Label15.Size = New System.Drawing.Size(150, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "<< New Rev"
        Me.Frame8.Controls.Add(Me.Label15)
        Me.Label17.Location = New System.Drawing.Point(320, 18)
        Me.Label17.Size = New System.Drawing.Size(150, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Previous Rev (next line)"
        Me.Frame8.Controls.Add(Me.Label17)
        Me.PreviousRevLbl.Location = New System.Drawing.Point(8, 44)
        Me.PreviousRevLbl.Size = New System.Drawing.Size(150, 18)
        Me.PreviousRevLbl.Name = "PreviousRevLbl"
        Me.PreviousRevLbl.Text = ""
        Me.Frame8.Controls.Add(Me.PreviousRevLbl)
        Me.Frame8.Location = New System.Drawing.Point(8, 1649)
        Me.Frame8.Size = New System.Drawing.Size(484, 70)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Text = "Revision"
        Me.Controls.Add(Me.Frame8)
        Me.PartListLst.Location = New System.Drawing.Point(8, 18)
        Me.PartListLst.Size = New System.Drawing.Size(220, 95)
        Me.PartListLst.Name = "PartListLst"
        Me.BomFrame.Controls.Add(Me.PartListLst)
        Me.QtyLbl.Location = New System.Drawing.Point(234, 18)
        Me.QtyLbl.Size = New System.Drawing.Size(150, 18)
        Me.QtyLbl.Name = "QtyLbl"
        Me.QtyLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.QtyLbl)
        Me.Label20.Location = New System.Drawing.Point(8, 119)
        Me.Label20.Size = New System.Drawing.Size(150, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "B.O.M. Items (list above)"
        Me.BomFrame.Controls.Add(Me.Label20)
        Me.Label7.Location = New System.Drawing.Point(164, 119)
        Me.Label7.Size = New System.Drawing.Size(150, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Qty (above right)"
        Me.BomFrame.Controls.Add(Me.Label7)
        Me.Label6.Location = New System.Drawing.Point(320, 119)
        Me.Label6.Size = New System.Drawing.Size(150, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Units (bottom)"
        Me.BomFrame.Controls.Add(Me.Label6)
        Me.Label12.Location = New System.Drawing.Point(8, 143)
        Me.Label12.Size = New System.Drawing.Size(150, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Selected Item (below)"
        Me.BomFrame.Controls.Add(Me.Label12)
        Me.Label11.Location = New System.Drawing.Point(164, 143)
        Me.Label11.Size = New System.Drawing.Size(150, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Ref Des (bottom left)"
        Me.BomFrame.Controls.Add(Me.Label11)
        Me.Label10.Location = New System.Drawing.Point(320, 143)
        Me.Label10.Size = New System.Drawing.Size(150, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Part Picture (below)"
        Me.BomFrame.Controls.Add(Me.Label10)
        Me.ManfPartNumLbl.Location = New System.Drawing.Point(8, 167)
        Me.ManfPartNumLbl.Size = New System.Drawing.Size(150, 18)
        Me.ManfPartNumLbl.Name = "ManfPartNumLbl"
        Me.ManfPartNumLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.ManfPartNumLbl)
        Me.Label2.Location = New System.Drawing.Point(164, 167)
        Me.Label2.Size = New System.Drawing.Size(150, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "<< Manf Part #"
        Me.BomFrame.Controls.Add(Me.Label2)
        Me.Picture2.Location = New System.Drawing.Point(320, 167)
        Me.Picture2.Size = New System.Drawing.Size(80, 60)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BomFrame.Controls.Add(Me.Picture2)
        Me.Label3.Location = New System.Drawing.Point(8, 233)
        Me.Label3.Size = New System.Drawing.Size(150, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Rev #"
        Me.BomFrame.Controls.Add(Me.Label3)
        Me.RevNumLbl.Location = New System.Drawing.Point(164, 233)
        Me.RevNumLbl.Size = New System.Drawing.Size(150, 18)
        Me.RevNumLbl.Name = "RevNumLbl"
        Me.RevNumLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.RevNumLbl)
        Me.RefDesRTxt.Location = New System.Drawing.Point(8, 257)
        Me.RefDesRTxt.Size = New System.Drawing.Size(220, 60)
        Me.RefDesRTxt.Name = "RefDesRTxt"
        Me.BomFrame.Controls.Add(Me.RefDesRTxt)
        Me.UnitsLbl.Location = New System.Drawing.Point(234, 257)
        Me.UnitsLbl.Size = New System.Drawing.Size(150, 18)
        Me.UnitsLbl.Name = "UnitsLbl"
        Me.UnitsLbl.Text = ""
        Me.BomFrame.Controls.Add(Me.UnitsLbl)
        Me.BomFrame.Location = New System.Drawing.Point(498, 1649)
        Me.BomFrame.Size = New System.Drawing.Size(484, 325)
        Me.BomFrame.Name = "BomFrame"
        Me.BomFrame.Text = "Bom"
        Me.Controls.Add(Me.BomFrame)
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 1980)
        Me.ProgressBar1.Size = New System.Drawing.Size(220, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Visible = False
        Me.Controls.Add(Me.ProgressBar1)
        Me.Label13.Location = New System.Drawing.Point(8, 18)
        Me.Label13.Size = New System.Drawing.Size(150, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Labor Hours (below)"
        Me.AssyInfoFrame.Controls.Add(Me.Label13)
        Me.Label19.Location = New System.Drawing.Point(164, 18)
        Me.Label19.Size = New System.Drawing.Size(150, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Current Values (below)"
        Me.AssyInfoFrame.Controls.Add(Me.Label19)
        Me.Label22.Location = New System.Drawing.Point(320, 18)
        Me.Label22.Size = New System.Drawing.Size(150, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Assembly Type (below)"
        Me.AssyInfoFrame.Controls.Add(Me.Label22)
        Me.LaborHrsTxt.Location = New System.Drawing.Point(8, 42)
        Me.LaborHrsTxt.Size = New System.Drawing.Size(150, 20)
        Me.LaborHrsTxt.Name = "LaborHrsTxt"
        Me.AssyInfoFrame.Controls.Add(Me.LaborHrsTxt)
        Me.Label24.Location = New System.Drawing.Point(164, 42)
        Me.Label24.Size = New System.Drawing.Size(150, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Offset Days (below)"
        Me.AssyInfoFrame.Controls.Add(Me.Label24)
        Me.AssyType.Location = New System.Drawing.Point(320, 42)
        Me.AssyType.Size = New System.Drawing.Size(150, 21)
        Me.AssyType.Name = "AssyType"
        Me.AssyInfoFrame.Controls.Add(Me.AssyType)
        Me.DropShipChk.Location = New System.Drawing.Point(8, 69)
        Me.DropShipChk.Size = New System.Drawing.Size(170, 20)
        Me.DropShipChk.Name = "DropShipChk"
        Me.DropShipChk.Text = "Drop Ship"
        Me.AssyInfoFrame.Controls.Add(Me.DropShipChk)
        Me.OffsetDaysTxt.Location = New System.Drawing.Point(184, 69)
        Me.OffsetDaysTxt.Size = New System.Drawing.Size(150, 20)
        Me.OffsetDaysTxt.Name = "OffsetDaysTxt"
        Me.AssyInfoFrame.Controls.Add(Me.OffsetDaysTxt)
        Me.Label26.Location = New System.Drawing.Point(8, 95)
        Me.Label26.Size = New System.Drawing.Size(150, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Drop Ship (check above)"
        Me.AssyInfoFrame.Controls.Add(Me.Label26)
        Me.AssyInfoFrame.Location = New System.Drawing.Point(234, 1980)
        Me.AssyInfoFrame.Size = New System.Drawing.Size(484, 121)
        Me.AssyInfoFrame.Name = "AssyInfoFrame"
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
        Me.ClientSize = New System.Drawing.Size(1004, 700)
        Me.Name = "EcoFrm"
        Me.Text = "Eco"
        Me.ResumeLayout(False)
    End Sub
End Class
