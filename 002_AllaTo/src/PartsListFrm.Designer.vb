Partial Class PartsListFrm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

    Public WithEvents ToDisplayOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents PrintMultiLvlCmd As System.Windows.Forms.Button
    Public WithEvents PrintCmd As System.Windows.Forms.Button
    Public WithEvents DeleteCmd As System.Windows.Forms.Button
    Public WithEvents EditCmd As System.Windows.Forms.Button
    Public WithEvents CreateNewCmd As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents PartListLst As System.Windows.Forms.ListBox
    Public WithEvents SearchAsyLst As System.Windows.Forms.ListBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents DoWhatLbl As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents AsyPicture As System.Windows.Forms.PictureBox
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents RefDesRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents AssyTree As System.Windows.Forms.TreeView
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
    Public WithEvents OffsetDaysTxt As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents IncludePicturesChk As System.Windows.Forms.CheckBox
    Friend WithEvents DropShipChk As System.Windows.Forms.CheckBox
    Public WithEvents CopyBomCmd As System.Windows.Forms.Button
    Public WithEvents UnitsLbl As System.Windows.Forms.Label
    Friend WithEvents RenumberAllCmd As System.Windows.Forms.Button
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PartRevCmb As System.Windows.Forms.ComboBox
    Public WithEvents CustomSearch5Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch4Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch3Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch2Opt As System.Windows.Forms.RadioButton
    Public WithEvents CustomSearch1Opt As System.Windows.Forms.RadioButton
    Public WithEvents ViewDocCmd As System.Windows.Forms.Button
#End Region
End Class
