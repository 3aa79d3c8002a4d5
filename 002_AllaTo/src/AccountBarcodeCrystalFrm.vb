' Lists account names in a list box when the form loads, then prints barcode labels for the
' accounts the user selects. Load fills ReqAccountDS from VIC.AccountInfo, and the print handler
' reads that same DataSet by list position, so Load must run before printing. For each selected
' account, the print handler builds a label row from the account number, the cleaned-up name and
' the bytes of that account's barcode JPEG. It then passes the table and a report name to a
' PrintPortrait form through GlobalS shared fields. A shared default instance lets callers reach
' the form without keeping a reference.
Option Strict Off
Option Explicit On
Friend Class AccountBarcodeCrystalFrm
	Inherits System.Windows.Forms.Form
    Private Image As New VIC.ViewImage
	''' <summary>
	''' Rows of its "ReqAccount" table line up one-to-one with List1 items, because Load adds them
	''' in order; PrintItCmd_Click depends on that index match.
	''' </summary>
	Private ReqAccountDS As DataSet
    ''' <summary>
    ''' Starts True and is cleared at the end of Load.
    ''' </summary>
    Private m_IsInitializing As Boolean = True

    Public Sub New()
        MyBase.New()
        ' A new form becomes the default instance only if none exists yet, and only when the
        ' DefInstance getter is building it or it is the start-up form.
        If m_vb6FormDefInstance Is Nothing Then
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

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As AccountBarcodeCrystalFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As AccountBarcodeCrystalFrm
        Get
            ' A missing or disposed instance is rebuilt; raising the flag first makes the
            ' constructor register the new form as the default.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New AccountBarcodeCrystalFrm
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As AccountBarcodeCrystalFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Public Property IsInitializing() As Boolean
        Get
            Return Me.m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsInitializing = Value
        End Set
    End Property

    Private Sub AccountBarcodeCrystalFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim myAccountInfo As New VIC.AccountInfo
        ReqAccountDS = myAccountInfo.GetInfo("AccountName")
        GlobalS.DoNotExecFlag = False
        Dim I As Integer
        ' The loop runs from 1 and reads index I - 1, so list item k holds the name from table row
        ' k.
        For I = 1 To ReqAccountDS.Tables("ReqAccount").Rows.Count
            List1.Items.Add(ReqAccountDS.Tables("ReqAccount").Rows(I - 1).Item("AccountName"))
        Next I
        ' The flag is cleared on the default instance rather than on Me.
        DefInstance.IsInitializing = False
    End Sub

    Private Sub AccountBarcodeCrystalFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Disposing on close makes the next DefInstance access build a fresh form.
        Dispose()
    End Sub

    Private Sub PrintItCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintItCmd.Click
        Dim myAccountInfo As New VIC.AccountInfo
        'If user did not select an account from the list exit
        If List1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim frm As Windows.Forms.Form
        Dim barcodeFile As Integer
        ' The blank table has the AccountNum, AccountName and BarcodeImage columns filled below.
        Dim dtLabels As DataTable = myAccountInfo.CreateBlankLabelDT
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Called once, before any image file is read in the loop.
        myAccountInfo.GenerateBarcodes()

        Dim labelRow As DataRow
        'Build Barcode image file name
        Dim labelrows As DataRowCollection
        Dim barcodeimagefilepath As String
        Dim I As Integer
        Dim J As Integer
        labelrows = dtLabels.Rows
        For I = 1 To List1.Items.Count
            ' Index I - 1 selects both the list item and the matching ReqAccount row.
            If List1.GetSelected(I - 1) Then
                labelRow = dtLabels.NewRow
                Dim accountnum As String
                Dim accountname As String

                If Not GlobalS.CheckNull(ReqAccountDS.Tables("ReqAccount").Rows(I - 1).Item("AccountNum")) Then
                    accountnum = Trim(ReqAccountDS.Tables("ReqAccount").Rows(I - 1).Item("AccountNum"))
                Else
                    ' A null number becomes a single space, which gives the file name "Account
                    ' .jpg".
                    accountnum = " "
                End If
                If Not GlobalS.CheckNull(ReqAccountDS.Tables("ReqAccount").Rows(I - 1).Item("AccountName")) Then
                    accountname = ReqAccountDS.Tables("ReqAccount").Rows(I - 1).Item("AccountName")
                Else
                    accountname = " "
                End If
                ' Commas and double quotes (character code 34) become spaces, one character at a
                ' time, so the length stays the same; Smith, "Bob" becomes Smith   Bob followed by
                ' a space.
                For J = 1 To Len(accountname)
                    If (Mid(accountname, J, 1) <> ",") And (Asc(Mid(accountname, J, 1)) <> 34) Then
                        Mid(accountname, J, 1) = Mid(accountname, J, 1)
                    Else
                        Mid(accountname, J, 1) = " "
                    End If
                Next J
                'Get barcode image file path
                barcodeFile = FreeFile()
                ' No separator is added between the directory and the name, so account 1042 gives
                ' SystemBarcodeImageDir & "Account1042.jpg".
                barcodeimagefilepath = GlobalS.SystemBarcodeImageDir & "Account" & accountnum & ".jpg"
                Dim fs As IO.FileStream
                ' OpenOrCreate creates an empty file if none exists; the buffer below is then zero
                ' length.
                fs = New IO.FileStream(barcodeimagefilepath, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                ' A VB array bound is the upper index, so the buffer holds fs.Length bytes.
                Dim Imagebuffer(fs.Length - 1) As Byte
                ' The whole file is read with a single Read call of fs.Length bytes.
                fs.Read(Imagebuffer, 0, fs.Length)
                fs.Close()
                'accountnum
                If Not GlobalS.CheckNull(accountnum) Then
                    labelRow.Item("AccountNum") = accountnum
                End If
                'accountname
                If Not GlobalS.CheckNull(accountname) Then
                    labelRow.Item("AccountName") = accountname
                End If
                'BarcodeImage
                labelRow.Item("BarcodeImage") = Imagebuffer
                labelrows.Add(labelRow)

            End If
        Next I
        'Display report window
        frm = New PrintPortrait
        ' The report name and label table go to GlobalS before frm.Show().
        GlobalS.PrintReportName = "AccountBarcodeLabel.rpt"
        GlobalS.PrintDt = dtLabels
        frm.Show()
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub AccountBarcodeCrystalFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Opens this screen's help page through GlobalS.gotoweb.
        GlobalS.gotoweb("http://www.producthelp.example/HtmlHelpFiles/Print-Barcode-Account-Labels.htm")
    End Sub
End Class
