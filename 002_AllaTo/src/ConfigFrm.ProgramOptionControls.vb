' Declares the controls of a configuration form as public, event-bound fields: radio buttons for
' mutually exclusive choices, group boxes that hold them, check boxes for independent on/off
' settings, and text boxes with labels for typed entries. Partial lets other declarations of
' ConfigFrm add code to this class, and all such code shares these fields. Each field is Nothing
' until a control is assigned to it, so reading one earlier throws a NullReferenceException.
#Region "Imports"

Imports Microsoft.VisualBasic.Compatibility

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Math
Imports AMS.Profile

#End Region
#Region "Config Form"

Partial Friend Class ConfigFrm
    Inherits System.Windows.Forms.Form
#Region "Declarations"
    ''' <summary>
    ''' WithEvents lets any method in the class that names this field in a Handles clause receive
    ''' its events. Assigning a new control to the field detaches those handlers from the old
    ''' instance and attaches them to the new one.
    ''' </summary>
    Public WithEvents Size1Opt As System.Windows.Forms.RadioButton
	''' <summary>
	''' A RadioButton clears its siblings only within its own parent container. So the GroupBox each
	''' option is added to decides which choices exclude one another, and the order of these
	''' declarations decides nothing.
	''' </summary>
	Public WithEvents LabelSizeFrame As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Check boxes toggle independently, so any mix of these settings can be on at once.
    ''' </summary>
    Public WithEvents AutoQuoteChk As System.Windows.Forms.CheckBox
    Public WithEvents IncludeSellPriceOpt As System.Windows.Forms.CheckBox
	Public WithEvents AutoEcoNumChk As System.Windows.Forms.CheckBox
	Public WithEvents AutoSoNumChk As System.Windows.Forms.CheckBox
    Public WithEvents BackOrderChk As System.Windows.Forms.CheckBox
    Public WithEvents AutoAsemblyNum As System.Windows.Forms.CheckBox
	Public WithEvents AutoWONumChk As System.Windows.Forms.CheckBox
	Public WithEvents AutoReceiveChk As System.Windows.Forms.CheckBox
	Public WithEvents AutoPoNumChk As System.Windows.Forms.CheckBox
    Public WithEvents IncludePOShippingInfoChk As System.Windows.Forms.CheckBox
    Public WithEvents ProgramOptionsFrame As System.Windows.Forms.GroupBox
    Public WithEvents InvSalesMRPOpt As System.Windows.Forms.RadioButton
    Public WithEvents InvSalesOpt As System.Windows.Forms.RadioButton
    Public WithEvents InventoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each alternative is its own field, so code that reads the choice must test Checked on each
    ''' one in turn. For example, if ZebraComm3 is selected, ZebraComm1, ZebraComm2 and ZebraComm4
    ''' all read False. If none is selected, all four read False and the code must supply a default.
    ''' </summary>
    Public WithEvents ZebraComm1 As System.Windows.Forms.RadioButton
    Public WithEvents ZebraComm2 As System.Windows.Forms.RadioButton
    Public WithEvents ZebraComm3 As System.Windows.Forms.RadioButton
    Public WithEvents ZebraComm4 As System.Windows.Forms.RadioButton
    Public WithEvents ZebraCommFrame As System.Windows.Forms.GroupBox
	Public WithEvents BarcodeLowResOpt As System.Windows.Forms.RadioButton
    Public WithEvents BarcodeHighResOpt As System.Windows.Forms.RadioButton
	Public WithEvents BarcodeMedResOpt As System.Windows.Forms.RadioButton
	Public WithEvents BarcodeResFrame As System.Windows.Forms.GroupBox
	Public WithEvents AskLabelQtyChk As System.Windows.Forms.CheckBox
    Public WithEvents ZebraBarcodeOpt As System.Windows.Forms.RadioButton
    Public WithEvents StandardPrinterOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents SmartCmbSearchChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents ShowPrinterDialogChk As System.Windows.Forms.CheckBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents PictureWMFopt As System.Windows.Forms.RadioButton
	Public WithEvents PictureJPGopt As System.Windows.Forms.RadioButton
	Public WithEvents PictureGIFPopt As System.Windows.Forms.RadioButton
	Public WithEvents PictureBMPopt As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Comm4Opt As System.Windows.Forms.RadioButton
	Public WithEvents Comm3Opt As System.Windows.Forms.RadioButton
	Public WithEvents Comm2Opt As System.Windows.Forms.RadioButton
	Public WithEvents Comm1Opt As System.Windows.Forms.RadioButton
	Public WithEvents BarCodeCommFrame As System.Windows.Forms.GroupBox
	Public WithEvents SymbolP360Opt As System.Windows.Forms.RadioButton
	Public WithEvents KbdWedgeOpt As System.Windows.Forms.RadioButton
	Public WithEvents WirelessOpt As System.Windows.Forms.RadioButton
	Public WithEvents SerialOpt As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents WeightedaverageOpt As System.Windows.Forms.RadioButton
    Public WithEvents LIFOOpt As System.Windows.Forms.RadioButton
    Public WithEvents FIFOOpt As System.Windows.Forms.RadioButton
    Public WithEvents LastPurchaseCostOpt As System.Windows.Forms.RadioButton
    Public WithEvents Frame28 As System.Windows.Forms.GroupBox
	Public WithEvents WIFIOpt As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Labels only display text, but because they are declared WithEvents, click handlers could
    ''' still be bound to them.
    ''' </summary>
    Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	''' <summary>
	''' The Text of these boxes holds whatever the user typed, so any code that uses it must cope
	''' with an empty or malformed entry.
	''' </summary>
	Public WithEvents BitmapDirTxt As System.Windows.Forms.TextBox
	Public WithEvents DataBaseDirTxt As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other fields, these three text boxes are public, so code elsewhere in the assembly
    ''' can read or overwrite their Text directly.
    ''' </summary>
    Public WithEvents DWGFileViewerTxt As System.Windows.Forms.TextBox
    Public WithEvents DSNFileViewerTxt As System.Windows.Forms.TextBox
    Public WithEvents DocFileViewerTxt As System.Windows.Forms.TextBox
#End Region
End Class
#End Region
