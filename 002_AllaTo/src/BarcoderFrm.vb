Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports VB = Microsoft.VisualBasic
Imports System.IO.Ports
Imports QBFC6Lib
Imports System.ComponentModel
Imports System.Threading
Imports VID = AllaTo.PRIDANIA.ViewImage
Imports VIN = AllaTo.IniUtils.CIni
Partial Friend Class BarcoderFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first qualifying instance becomes the shared default; later instances never
		' replace it.
		If m_vb6FormDefInstance Is Nothing Then
			' When this shared flag is set, the instance under construction becomes the default
			' regardless of the entry point.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Owned components are released only on an explicit Dispose; the finalizer path must not
		' touch other managed objects.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths so the window handle is always released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ContinueCmd As System.Windows.Forms.Button
	Public WithEvents SerialNumberLst As System.Windows.Forms.CheckedListBox
    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents EnterTxt As System.Windows.Forms.TextBox
	Public WithEvents SerialNumberLbl As System.Windows.Forms.Label
	Public WithEvents SerialNumberInfoLbl As System.Windows.Forms.Label
	Public WithEvents WarehouseLbl As System.Windows.Forms.Label
	Public WithEvents QtyOnOrderLbl2 As System.Windows.Forms.Label
	Public WithEvents QtyOnOrderLbl1 As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents AccountNameLbl As System.Windows.Forms.Label
	Public WithEvents QtyEnteredLbl As System.Windows.Forms.Label
	Public WithEvents UserNameLbl As System.Windows.Forms.Label
	Public WithEvents ActionLbl As System.Windows.Forms.Label
	Public WithEvents DescriptionLbl As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents QtyInstkLbl As System.Windows.Forms.Label
	Public WithEvents ManfPartNumTxt As System.Windows.Forms.Label
	Public WithEvents StockNumLbl As System.Windows.Forms.Label
	Friend WithEvents SerialInput1Lbl As System.Windows.Forms.Label
	Friend WithEvents SerialInput2Lbl As System.Windows.Forms.Label
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Infotxt As System.Windows.Forms.Label
	Friend WithEvents statusBar As System.Windows.Forms.StatusBar
	Friend WithEvents panelMain As System.Windows.Forms.StatusBarPanel
	Public WithEvents CustomerOrderNumLbl1 As System.Windows.Forms.Label
	Public WithEvents CustomerOrderNumLbl As System.Windows.Forms.Label
	Public WithEvents AccountNameLbl1 As System.Windows.Forms.Label
	Public WithEvents QtyEnteredLbl1 As System.Windows.Forms.Label
	Public WithEvents UserNameLbl1 As System.Windows.Forms.Label
	Public WithEvents ActionLbl1 As System.Windows.Forms.Label
	Public WithEvents DescriptionLbl1 As System.Windows.Forms.Label
	Public WithEvents StockNumLbl1 As System.Windows.Forms.Label
	Public WithEvents ManfPartNumLbl1 As System.Windows.Forms.Label
	Public WithEvents QtyInStockLbl1 As System.Windows.Forms.Label
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents MultiSelectFrame As System.Windows.Forms.GroupBox
	Public WithEvents ClearSelectCmd As System.Windows.Forms.Button
	Public WithEvents SelectCmd As System.Windows.Forms.Button
	Public WithEvents EndSerialNumberLbl As System.Windows.Forms.Label
	Public WithEvents StartSerialNumberLbl As System.Windows.Forms.Label
    Friend WithEvents EndSerialNumberCmb As System.Windows.Forms.ComboBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents SerialPort2 As System.IO.Ports.SerialPort
    Friend WithEvents StartSerialNumberCmb As System.Windows.Forms.ComboBox
#End Region

    ''' <summary>
    ''' Shared across all instances, so every caller asking for the default form gets this one
    ''' object.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As BarcoderFrm
    Private Shared m_InitializingDefInstance As Boolean

    Private img As System.Drawing.Bitmap

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string checks are safe before a warehouse
    ''' is chosen.
    ''' </summary>
    Private WareHouseNumber As String = ""


    Private imgFormat As System.Drawing.Imaging.ImageFormat
    Private TmpBarName As String 'the barcode alone e.g. Ven100000f
    Private TmpFullName As String
    Private TmpAccntName As String
    Private TmpAccntNum As String

    Private TmpStockNum As String
    Private TmpPartNum As String
    Private TmpDescription As String
    Private TmpBinLocation As String

    ''' <summary>
    ''' Empty rather than Nothing until an order number is entered.
    ''' </summary>
    Private TmpCustomerOrderNum As String = ""
    Private TmpQty As Integer 'declaration for the integer TmpQty
    Private TmpQtyStr As String
    Private TmpInvQty As String
    Private TmpReason As String
    Private SerialNumberDS As DataSet
    Private TempQtyEntered As Integer
    Private SerialNumOKFlag As Boolean
    Private NumberOfSerialNumbersEntered As Integer
    ''' <summary>
    ''' Stays Nothing until an array is assigned, so code must not read its length before then.
    ''' </summary>
    Private TotalNumOfSerialNums() As String
    Private L As Integer 'the number of characters in the string barcode
    ''' <summary>
    ''' Holds exactly 60 characters, so a longer barcode does not fit in it whole.
    ''' </summary>
    Dim Buffer As New FixedLengthString(60) 'buffer to hold the barcode input
    Private Prompt1 As String 'to display what is in themoment in the buffer
    Private Prompt2 As String 'to display what is in the moment in the buffer
    Private Prompt3 As String 'to display what is in the moment in the buffer
    Private Prompt4 As String 'to display what is in the moment in the buffer
    Private Prompt5 As String 'to display what is in the moment in the buffer
    Private Prompt6 As String 'to display what is in the moment in the buffer
    Private Prompt7 As String 'to display what is in the moment in the buffer
    Private Prompt8 As String 'to display what is in the moment in the buffer
    Private ScanRefused As Boolean 'the scan was not taken (SkipNext with Flag 0)

    Private Employee As New AllaTo.PRIDANIA.EmployeeInfo
    Private VicImage As New AllaTo.PRIDANIA.ViewImage
    Private SerialInStr As String

    ''' <summary>
    ''' True from construction onward until it is cleared.
    ''' </summary>
    Private m_IsInitializing As Boolean = True


    ''' <summary>
    ''' Created with the form, and WithEvents lets this form's handlers receive its events.
    ''' </summary>
    Private WithEvents _server As ServerSocket = New ServerSocket()

    Private _processCommand As ProcessSocketCommandHandler

End Class
