' Edits the program-wide default shipping settings, which are held in global variables. On Load
' the form fills its combo lists and copies the globals into the controls. On Closed it writes the
' controls back into the globals, calls SaveConfig and disposes itself. Checkbox settings travel
' as the strings "True" and "False". The shared default instance and its IsInitializing flag make
' the two SelectedIndexChanged handlers ignore the selection changes that Load itself causes.
Option Strict Off
Option Explicit On


Imports AllaTo.GlobalS
Imports AllaTo.PRIDANIA.ConnectionStrings
Friend Class DefaultShippingInfoFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shared default instance of the form. The DefInstance getter creates it lazily and creates it
	''' again once it is Nothing or disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As DefaultShippingInfoFrm
	''' <summary>
	''' True only while the DefInstance getter is constructing a form, so that the constructor
	''' registers exactly that object as the default.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean

	''' <summary>
	''' Starts True for every new instance. Load clears it on the default instance only after every
	''' control has been filled.
	''' </summary>
	Dim m_IsInitializing As Boolean = True

	Public Sub New()
		MyBase.New()
		' A new form registers itself only when no default exists yet. That happens either because
		' DefInstance is building it or because this form's type declares the assembly entry
		' point. Any exception from the reflection lookup is swallowed, and the default is then
		' left unset.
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

	''' <summary>
	''' Returns the shared form and builds a new one when none exists or the old one was disposed.
	''' After Closed has called Dispose, the next access therefore gets a fresh form that reloads
	''' from the globals. The setter can replace the instance or clear it.
	''' </summary>
	Public Shared Property DefInstance() As DefaultShippingInfoFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New DefaultShippingInfoFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As DefaultShippingInfoFrm)
			m_vb6FormDefInstance = value
		End Set
	End Property

	''' <summary>
	''' Both SelectedIndexChanged handlers read this flag through DefInstance rather than through
	''' Me.
	''' </summary>
	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set(ByVal value As Boolean)
			m_IsInitializing = value
		End Set
	End Property

    ''' <summary>
    ''' Fills the fixed choice lists, copies every default global into its control, and only then
    ''' clears the initializing flag.
    ''' </summary>
    Private Sub DefaultShippingInfoFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Each list is cleared before it is filled, so loading the form again does not duplicate
        ' the entries.
        TermsCmb.Items.Clear()
        TermsCmb.Items.Add("COD Company Check")
        TermsCmb.Items.Add("COD Cashiers Check")
        TermsCmb.Items.Add("Credit Card")
        TermsCmb.Items.Add("TT Wire in Advance")
        TermsCmb.Items.Add("TT Wire on Receipt")
        TermsCmb.Items.Add("TT Net 1")
        TermsCmb.Items.Add("ERAI Escrow")
        TermsCmb.Items.Add("Broker Forum Escrow")
        TermsCmb.Items.Add("Net 1")
        TermsCmb.Items.Add("Net 5")
        TermsCmb.Items.Add("Net 10")
        TermsCmb.Items.Add("Net 15")
        TermsCmb.Items.Add("Net 20")
        TermsCmb.Items.Add("Net 30")
        TermsCmb.Items.Add("Net 45")
        TermsCmb.Items.Add("Net 60")
        TermsCmb.Items.Add("Visa")
        TermsCmb.Items.Add("Master Card")
        TermsCmb.Items.Add("Discover Card")
        TermsCmb.Items.Add("Cash")
        TermsCmb.Items.Add("Check")
        TermsCmb.Items.Add("Split payment")
        TermsCmb.Items.Add("PrePaid")
        TermsCmb.Items.Add("On Account")

        ShipViaCmb.Items.Clear()
        ShipViaCmb.Items.Add("DHL")
        ShipViaCmb.Items.Add("Drop-off")
        ShipViaCmb.Items.Add("Fedex")
        ShipViaCmb.Items.Add("Other")
        ShipViaCmb.Items.Add("Pick-up")
        ShipViaCmb.Items.Add("Truck")
        ShipViaCmb.Items.Add("UPS")

        FobPointCmb.Items.Clear()
        FobPointCmb.Items.Add("Origin")
        FobPointCmb.Items.Add("Destination")
        ' The third FOB choice is the company city and state joined by a space and cut to 20
        ' characters. For example, "Springfield" and "Massachusetts" give 25 characters, which
        ' become "Springfield Massachu". Shorter text is kept whole.
        Dim MydefaultFob As String = CompanyCity & " " & CompanyState
        MydefaultFob = Strings.Left(MydefaultFob, 20)
        FobPointCmb.Items.Add(MydefaultFob)

        ShippingCostTxt.Text = DefaultShippingCost

        ' Only the exact string "False" leaves the box unchecked. Any other stored value, such as
        ' "True", checks it.
        If DefaulfShipOnDifferentAccount = "False" Then
            BilltoDifferentAccountChk.Checked = False
        Else
            BilltoDifferentAccountChk.Checked = True
        End If

        If DefaultWePayShipping = "False" Then
            WePayShippingChk.Checked = False
        Else
            WePayShippingChk.Checked = True
        End If

        TrackingNumTxt.Text = DefaultTrackingNum
        CheckNumTxt.Text = DefaultCheckNum
        ShippingAccountNumTxt.Text = DefaultShippingAccountNum
        If DefaultDropShipItem = "False" Then
            DropShipChk.Checked = False
        Else
            DropShipChk.Checked = True
        End If

        ShipToRTxt.Text = DefaultDropShipAddress
        ShippingCompanyTxt.Text = DefaultShippingCompany
        ' The stored text is assigned first. The Add branch runs only when that text trims to
        ' nothing.
        ServiceCmb.Text = DefaultService
        If Len(Trim(ServiceCmb.Text)) = 0 Then
            ServiceCmb.Items.Add(DefaultService)
            ServiceCmb.Text = DefaultService
        End If
        ' The handler for this combo returns early here because IsInitializing is still True.
        ' Carrier visibility and the service list are therefore not rebuilt while the saved
        ' defaults are restored.
        ShipViaCmb.Text = DefaultShipVia
        If Len(Trim(ShipViaCmb.Text)) = 0 Then
            ShipViaCmb.Items.Add(DefaultShipVia)
            ShipViaCmb.Text = DefaultShipVia
        End If
        FobPointCmb.Text = DefaultFobPoint
        If Len(Trim(FobPointCmb.Text)) = 0 Then
            FobPointCmb.Items.Add(DefaultFobPoint)
            FobPointCmb.Text = DefaultFobPoint
        End If
        TermsCmb.Text = DefaultTerms
        If Len(Trim(TermsCmb.Text)) = 0 Then
            TermsCmb.Items.Add(DefaultTerms)
            TermsCmb.Text = DefaultTerms
        End If

        ' This must come after all the combo Text assignments. From here on, user picks in the
        ' Ship Via and Terms combos run their handlers.
        DefInstance.IsInitializing = False

    End Sub

    
	''' <summary>
	''' Writes every control back into its global and persists the globals with SaveConfig. It then
	''' disposes the form so that DefInstance builds a new one next time.
	''' </summary>
	Private Sub DefaultShippingInfoFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dim config As New AllaTo.PRIDANIA.ConnectionStrings
        ' store into globals for program
        If Not IsNumeric(ShippingCostTxt.Text) Then ShippingCostTxt.Text = "0.00"
        ' A non-numeric cost is replaced before it is stored. For example, "12.50" is kept and
        ' "abc" becomes "0.00".
        DefaultShippingCost = ShippingCostTxt.Text

        ' This is the inverse of the Load mapping: Checked is stored as "True" and anything else
        ' as "False".
        If BilltoDifferentAccountChk.CheckState = System.Windows.Forms.CheckState.Checked Then
            DefaulfShipOnDifferentAccount = "True"
        Else
            DefaulfShipOnDifferentAccount = "False"
        End If
        If WePayShippingChk.CheckState = System.Windows.Forms.CheckState.Checked Then
            DefaultWePayShipping = "True"
        Else
            DefaultWePayShipping = "False"
        End If
        DefaultTrackingNum = TrackingNumTxt.Text
        DefaultCheckNum = CheckNumTxt.Text
        DefaultShippingAccountNum = ShippingAccountNumTxt.Text
        If DropShipChk.CheckState = System.Windows.Forms.CheckState.Checked Then
            DefaultDropShipItem = "True"
        Else
            DefaultDropShipItem = "False"
        End If
        DefaultDropShipAddress = ShipToRTxt.Text
        DefaultService = ServiceCmb.Text
        DefaultShippingCompany = ShippingCompanyTxt.Text
        DefaultShipVia = ShipViaCmb.Text
        DefaultFobPoint = FobPointCmb.Text
        DefaultTerms = TermsCmb.Text

        ' SaveConfig is called only after every global above has been assigned.
        config.SaveConfig()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Applies the same numeric guard as Closed as soon as focus leaves the box. For example, "12a"
    ''' becomes "0.00".
    ''' </summary>
    Private Sub ShippingCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShippingCostTxt.Leave
        If Not IsNumeric(ShippingCostTxt.Text) Then ShippingCostTxt.Text = "0.00"

    End Sub

    ''' <summary>
    ''' Sets which shipping fields are visible and which service choices are offered for the
    ''' selected carrier. Each carrier block clears ServiceCmb before refilling it. Text matching no
    ''' carrier only makes the tracking box visible and leaves everything else unchanged.
    ''' </summary>
    Private Sub ShipViaCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShipViaCmb.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        ' The tracking number is shown by default. Only the Pick-up and Drop-off branch hides it
        ' again.
        TrackingNumTxt.Visible = True
        ' Fedex is compared without Trim, while the other carriers are compared on trimmed text.
        If ShipViaCmb.Text = "Fedex" Then
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("First Overnight")
            ServiceCmb.Items.Add("Priority Overnight")
            ServiceCmb.Items.Add("Standard Overnight")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Express Saver")
            ServiceCmb.Items.Add("Freight Services")
            ServiceCmb.Items.Add("International 1st")
            ServiceCmb.Items.Add("International Priority")
            ServiceCmb.Items.Add("International Priority Freight")
            ServiceCmb.Items.Add("International Economy")
            ServiceCmb.Items.Add("International Economy Freight")
            ServiceCmb.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "UPS" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ServiceCmb.Items.Add("Next Day Air - Early")
            ServiceCmb.Items.Add("Next Day Air")
            ServiceCmb.Items.Add("Next Day Air Saver")
            ServiceCmb.Items.Add("2nd Day Air - AM")
            ServiceCmb.Items.Add("2nd Day Air")
            ServiceCmb.Items.Add("3 Day Select")
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("100 Weight")
            ServiceCmb.Items.Add("Worldwide Express Plus")
            ServiceCmb.Items.Add("Worldwide Express")
            ServiceCmb.Items.Add("Worldwide Economy")
            ServiceCmb.Visible = True
        End If

        ' Truck is the only choice that shows the shipping company field and makes it editable.
        If Trim(ShipViaCmb.Text) = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
            ShippingCompanyTxt.ReadOnly = False
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Overnight")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("3 Day")
            ServiceCmb.Items.Add("3-5 Day")
            ServiceCmb.Items.Add("5-7 Day")
            ServiceCmb.Visible = True
        End If

        ' This hides the service, company and tracking fields but does not clear ServiceCmb, so
        ' the previous carrier's list stays in it.
        If Trim(ShipViaCmb.Text) = "Pick-up" Or Trim(ShipViaCmb.Text) = "Drop-off" Then
            TrackingNumTxt.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
        End If

        ' DHL and Other also erase any shipping company text, whereas Fedex and UPS only hide that
        ' field.
        If Trim(ShipViaCmb.Text) = "DHL" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Visible = True
        End If

        If Trim(ShipViaCmb.Text) = "Other" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("First Class Post")
            ServiceCmb.Items.Add("Special Delivery")
            ServiceCmb.Items.Add("Recorded Delivery")
            ServiceCmb.Items.Add("Consolidated Air Freight")
            ServiceCmb.Items.Add("Sea Freight")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("Before 12")
            ServiceCmb.Items.Add("Before 10")
            ServiceCmb.Items.Add("Before  9")
            ServiceCmb.Visible = True
        End If

        ' These checks run the carrier tests a second time. Because each block clears ServiceCmb
        ' before adding, the list still ends with a single copy of the carrier's services.
        If ShipViaCmb.Text = "Fedex" Then
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("First Overnight")
            ServiceCmb.Items.Add("Priority Overnight")
            ServiceCmb.Items.Add("Standard Overnight")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Express Saver")
            ServiceCmb.Items.Add("Freight Services")
            ServiceCmb.Items.Add("International 1st")
            ServiceCmb.Items.Add("International Priority")
            ServiceCmb.Items.Add("International Priority Freight")
            ServiceCmb.Items.Add("International Economy")
            ServiceCmb.Items.Add("International Economy Freight")
            ServiceCmb.Visible = True
        End If

        If Trim(ShipViaCmb.Text) = "UPS" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ServiceCmb.Items.Add("Next Day Air - Early")
            ServiceCmb.Items.Add("Next Day Air")
            ServiceCmb.Items.Add("Next Day Air Saver")
            ServiceCmb.Items.Add("2nd Day Air - AM")
            ServiceCmb.Items.Add("2nd Day Air")
            ServiceCmb.Items.Add("3 Day Select")
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("100 Weight")
            ServiceCmb.Items.Add("Worldwide Express Plus")
            ServiceCmb.Items.Add("Worldwide Express")
            ServiceCmb.Items.Add("Worldwide Economy")
            ServiceCmb.Visible = True
        End If

        If Trim(ShipViaCmb.Text) = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
            ShippingCompanyTxt.ReadOnly = False
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Overnight")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("3 Day")
            ServiceCmb.Items.Add("3-5 Day")
            ServiceCmb.Items.Add("5-7 Day")
            ServiceCmb.Visible = True
        End If

        If Trim(ShipViaCmb.Text) = "Pick-up" Or Trim(ShipViaCmb.Text) = "Drop-off" Then
            TrackingNumTxt.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
        End If

        If Trim(ShipViaCmb.Text) = "DHL" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Visible = True
        End If

        If Trim(ShipViaCmb.Text) = "Other" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("First Class Post")
            ServiceCmb.Items.Add("Special Delivery")
            ServiceCmb.Items.Add("Recorded Delivery")
            ServiceCmb.Items.Add("Consolidated Air Freight")
            ServiceCmb.Items.Add("Sea Freight")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("Before 12")
            ServiceCmb.Items.Add("Before 10")
            ServiceCmb.Items.Add("Before  9")
            ServiceCmb.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Only the two COD check terms show the check number box and relabel it "Check #". Choosing
    ''' any other term afterwards does not hide the box again.
    ''' </summary>
    Private Sub TermsCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TermsCmb.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Then
            CheckNumTxt.Visible = True
            TextLbl1.Text = "Check #"
        End If

    End Sub

    ''' <summary>
    ''' Opens the form's help page through gotoweb when help is requested, for example by pressing
    ''' F1.
    ''' </summary>
    Private Sub DefaultShippingInfoFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.help-site.example/HtmlHelpFiles/Inventory-System-Default-Shipping-Information.htm")
    End Sub
End Class
