' Collects the data for a new E.C.O.: the user finds an assembly, picks it from a list,
' double-clicks to confirm it, chooses an originator and presses Create. The assembly search runs
' in one of two modes. In number mode a prefix search runs on each printable key. In name mode a
' contains-search runs only on Enter. The search result is kept in SearchAssyDS. The chosen row's
' details are copied into GlobalS globals, which the labels, the Released check and the picture
' lookup then read. IsInitializing and GlobalS.DoNotExecFlag stop the change handlers from running
' during start-up and while the list is being re-bound.
Option Explicit On
Friend Class NewECOFrm
	Inherits Form
	''' <summary>
	''' Shared default instance handed out by DefInstance; it is replaced once the form it holds has
	''' been closed and disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As NewECOFrm
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Last assembly search result; SearchAsyLst is bound to its "AssemblyName" table, so a list
	''' index is also a row index into that table.
	''' </summary>
	Private SearchAssyDS As DataSet
	''' <summary>
	''' Loads the assembly picture into AsyPicture, keyed by the trimmed stock number.
	''' </summary>
	Dim Image As New VIC.ViewImage
	''' <summary>
	''' Starts True and is cleared at the end of Load; the option and list handlers read the default
	''' instance's copy and exit while it is still set.
	''' </summary>
	Private m_IsInitializing As Boolean = True

	Public Sub New()
		MyBase.New()
		' The default instance is set only when DefInstance creates the form, or when this form is
		' the application's start-up type. A closed form is disposed, so it is replaced like a missing one.
		If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing when the executing assembly is a library, so the
				' comparison can throw; the Catch ignores that and leaves no default instance.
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
	''' Setting m_InitializingDefInstance around the constructor call makes New take its first
	''' branch and register itself. A closed form is disposed by the Closed handler, so the next
	''' read after a close builds a fresh form, and that form's Load runs again.
	''' </summary>
	Public Shared Property DefInstance() As NewECOFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New NewECOFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As NewECOFrm)
			' Assigning Nothing here makes the next read create a new form.
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set(ByVal Value As Boolean)
			m_IsInitializing = Value
		End Set
	End Property

    Private Sub AssyNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyNameOpt.CheckedChanged
        ' Only the option being checked acts; the Checked test below ignores the event raised for
        ' the option being cleared.
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            ' Switching mode discards the typed text and the shown name, and hides the old result
            ' list and picture.
            EnterAsyTxt.Text = ""
            NameLbl.Text = ""

            EnterAsyTxt.Visible = True

            EnterAsyTxt.Text = ""
            AsyPicture.Visible = False
            SearchAsyLst.Visible = False
            EnterAsyTxt.Focus()
        End If
    End Sub

    Private Sub AssyNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyNumOpt.CheckedChanged
        ' Same reset as the name option, so neither mode reuses the other's search text.
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            'Change visable fields
            EnterAsyTxt.Text = ""
            NameLbl.Text = ""

            EnterAsyTxt.Visible = True

            EnterAsyTxt.Text = ""
            AsyPicture.Visible = False
            SearchAsyLst.Visible = False
            EnterAsyTxt.Focus()
        End If
    End Sub

    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        ' Load clears this flag, so it reads True only after this button.
        GlobalS.CancelFlag = True
        Me.Close()
    End Sub


    Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
        Dim EcoClass As New VIC.ECOInfo
        Dim Answer As MsgBoxResult

        ' ReleasedLbl reads "Yes" only after a search or list selection found a row whose Released
        ' column is True. Each check below shows its message only for LanguageFlag 0 or 1, but it
        ' exits whatever the flag is.
        If ReleasedLbl.Text <> "Yes" Then
            If GlobalS.LanguageFlag = 0 Then _
            Answer = MsgBox("Assembly MUST be Released to Production First", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Assembly NOT Released")
            If GlobalS.LanguageFlag = 1 Then _
            Answer = MsgBox("Asamblea DEBE Ser Released a Producción Primera", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Asamblea NO Released")
            EnterAsyTxt.Focus()
            Exit Sub
        End If

        If Len(Trim(EcoTxt.Text)) < 1 Then
            If GlobalS.LanguageFlag = 0 Then _
            Answer = MsgBox("Please Enter E.C.O. #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            If GlobalS.LanguageFlag = 1 Then _
            Answer = MsgBox("Por favor, escriba I.C.O. #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            EcoTxt.Focus()
            Exit Sub
        End If

        ' SelectedAssyNum is filled only by a double-click and is cleared on every selection
        ' change, so the last highlighted row must be double-clicked.
        If Len(Trim(SelectedAssyNum.Text)) < 1 Then
            If GlobalS.LanguageFlag = 0 Then _
            Answer = MsgBox("Double Click on an Assembly", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Selected Assembly Required")
            If GlobalS.LanguageFlag = 1 Then _
            Answer = MsgBox("doble clic Sobre una Asamblea", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Selección de la Asamblea necesarios")
            SearchAsyLst.Focus()
            Exit Sub
        End If

        ' The combo's first item is the blank entry added in Load, so leaving it selected fails
        ' this check.
        If Len(Trim(OriginatorCmb.Text)) < 1 Then
            If GlobalS.LanguageFlag = 0 Then _
            Answer = MsgBox("Please Select Originator", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            If GlobalS.LanguageFlag = 1 Then _
            Answer = MsgBox("Por favor, seleccione iniciador", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            OriginatorCmb.Focus()
            Exit Sub
        End If

        ' Runs last, so the duplicate lookup is made only once every field has passed.
        If EcoClass.CheckForDupECONum(Trim(EcoTxt.Text)) = True Then
            If GlobalS.LanguageFlag = 0 Then _
            Answer = MsgBox("Please Change E.C.O. #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicate Number Found")
            If GlobalS.LanguageFlag = 1 Then _
            Answer = MsgBox("Por favor, Cambio I.C.O. Número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Duplicado número encontrados")
            EcoTxt.Focus()
            Exit Sub
        End If

        'Initalize Global variables
        GlobalS.GlobalEcoNumber = EcoTxt.Text
        GlobalS.GlobalOriginator = OriginatorCmb.Text
        GlobalS.CancelFlag = False

        ' The number and originator have already been copied to GlobalS; CancelFlag False marks
        ' the close as a successful create.
        Close()
    End Sub
	
	Private Sub EcoTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EcoTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		'Check for everything except for spaces.  No need to make a record unreadable
		If KeyAscii <> 32 Then
			' A key is dropped when CheckAndFixSQLChar returns 32 for it. Spaces skip the call, so
			' they are always typed.
			If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
				eventArgs.Handled = True
				Exit Sub
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Filters each key and upper-cases letters. In number mode it prefix-searches on every
	''' printable key; in name mode it contains-searches on Enter. It binds the result to
	''' SearchAsyLst and copies row 0 into the GlobalS assembly globals unless DataHasBeenRefined is
	''' set. It then refreshes the labels, the Released state and the picture from those globals.
	''' </summary>
	Private Sub EnterAsyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterAsyTxt.KeyPress
		Dim KeyAsciiX As Short = Asc(eventArgs.KeyChar)
		Dim KeyAscii As Short
		Dim NumberOfRows As Integer
        Dim myAssyInfo As New VIC.AssemblyInfo
		Dim TempStr As String

        KeyAscii = KeyAsciiX

		Select Case KeyAscii
			' The letter is upper-cased in the box and in the search text: 'a' (97) becomes 'A' (65).
			Case 97 To 122 'Upper Case the Character
				KeyAsciiX = KeyAsciiX - 32
				eventArgs.KeyChar = Chr(KeyAsciiX)
			' These keys are swallowed from the box, and no search runs.
			Case 39, 124, 91, 93  ' ', |, [ and ]
				KeyAsciiX = 32
                eventArgs.Handled = True
                Exit Sub
		End Select
		
		' Escape is swallowed and nothing else happens.
		If KeyAsciiX = 27 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default
            eventArgs.Handled = True
			Exit Sub
		End If
		
		'If it is not Enter Key, then return
		If KeyAsciiX <> 13 And KeyAsciiX < 25 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		KeyAscii = KeyAsciiX
		
		' During KeyPress the new key is not yet in Text, so it is put in at the caret, in place
		' of any selected text. Quotes are doubled, and the trailing % makes a prefix match: text
		' "AB" plus 'c' at the end gives 'ABC%';.
		TempStr = "'" & Replace(GlobalS.TextWithKey(Me.EnterAsyTxt, Chr(KeyAscii)), "'", "''") & "%';"
		'Check if we need to Search for all Assemblies Like
		If KeyAscii = 13 Then
			' Enter searches anywhere in the field using the box text as it stands: "AB" gives
			' '%AB%'; so any value containing AB matches.
			TempStr = "'%" & Replace(Me.EnterAsyTxt.Text, "'", "''") & "%';"
		End If
		
		' Name mode does no search while typing; its search runs only on Enter further down.
		If Me.AssyNumOpt.Checked = True Then
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

			' Codes 25 to 31 and Enter run no new search here. The block below then redisplays row
			' 0 of the previous result, if there is one.
			If KeyAscii <> 13 And KeyAscii > 31 Then
				' Mid drops the trailing ";" so the ORDER BY can follow: 'ABC%'; becomes 'ABC%'
				' ORDER BY AssemblyNumber;.
				TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
				TempStr = TempStr & " ORDER BY AssemblyNumber;"
                SearchAssyDS = myAssyInfo.SearchAssembly(TempStr, "AssyNum")
				NumberOfRows = SearchAssyDS.Tables("AssemblyName").Rows.Count
				
				' With no match, the list is emptied and the picture hidden, and the labels keep
				' their previous values.
				If NumberOfRows = 0 Then
					Me.SearchAsyLst.DataSource = SearchAssyDS.Tables("AssemblyName")
					Me.SearchAsyLst.DisplayMember = "AssemblyNumber"
					
					Me.SearchAsyLst.DataSource = Nothing
					Me.SearchAsyLst.Items.Clear()
                    Me.AsyPicture.Visible = False
					
					Me.Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				Else
					' Binding raises SelectedIndexChanged, which exits while this flag is set.
					' This stops the binding from overwriting the globals before row 0 is read.
					GlobalS.DoNotExecFlag = True
					Me.SearchAsyLst.DataSource = SearchAssyDS.Tables("AssemblyName")
					Me.SearchAsyLst.DisplayMember = "AssemblyNumber"
					GlobalS.DoNotExecFlag = False
					If GlobalS.CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")) = False Then 
                        Me.NameLbl.Text = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                    End If
				End If
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default

			' SearchAssyDS is still Nothing when Enter is the first key pressed in number mode,
			' and this test guards that case.
			If Not SearchAssyDS Is Nothing AndAlso SearchAssyDS.Tables("AssemblyName").Rows.Count > 0 Then
				Me.NameLbl.Visible = True
				' When DataHasBeenRefined is set, the globals keep their earlier values, yet the
				' labels below are still refreshed from them.
				If Me.AssyNumOpt.Checked = True And GlobalS.DataHasBeenRefined = False Then
	                Me.NameLbl.Text = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
	                GlobalS.GlobalAssemblyStockNum = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
	                GlobalS.GlobalAssemblyName = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
	                GlobalS.GlobalRevLevel = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("RevNum")
	                ' The format keeps at least one whole digit and exactly three decimals: 2.5
	                ' becomes "2.500".
	                GlobalS.GlobalLaborHrs = Format(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("LaborHrs"), "############0.000")
	                GlobalS.GlobalOffsetDays = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("OffsetDays")
	                GlobalS.GlobalDropShip = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("DropShip")
	                If CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyType")) = False Then
	                    GlobalS.GlobalAssyType = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyType")
	                End If

	            End If
	            ' In name mode the label shows the assembly number instead of the name.
	            If Me.AssyNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False Then
	                Me.NameLbl.Text = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
	                GlobalS.GlobalAssemblyStockNum = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
	                GlobalS.GlobalAssemblyName = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
	                GlobalS.GlobalRevLevel = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("RevNum")
	                GlobalS.GlobalLaborHrs = Format(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("LaborHrs"), "############0.000")
	                GlobalS.GlobalOffsetDays = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("OffsetDays")
	                GlobalS.GlobalDropShip = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("DropShip")
	                If CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyType")) = False Then
	                    GlobalS.GlobalAssyType = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyType")
	                End If

	            End If
	            If SearchAssyDS.Tables("AssemblyName").Rows(0).Item("Released") = True Then
	                ReleasedLbl.Text = "Yes"
	                ' OLE colours are laid out as &HBBGGRR, so &HC000 is a green and &HFF a pure
	                ' red.
	                ReleasedLbl.ForeColor = ColorTranslator.FromOle(&HC000)
	            Else
	                ReleasedLbl.Text = "No"
	                ReleasedLbl.ForeColor = ColorTranslator.FromOle(&HFF)
	            End If
	            Me.TypeOfAssyLbl.Text = GlobalS.GlobalAssyType
	            Me.AssyRevLevelLbl.Text = GlobalS.GlobalRevLevel
	            Me.AssyHrsLbl.Text = GlobalS.GlobalLaborHrs
	            ' The format prints a whole number with no separators: 7 gives "7" and 0 gives
	            ' "0".
	            Me.OffsetDaysLbl.Text = Format(GlobalS.GlobalOffsetDays, "############0")
	            Me.DropShipChk.Checked = GlobalS.GlobalDropShip
	            GlobalS.PictureFilename = Trim(GlobalS.GlobalAssemblyStockNum)
	            ' The picture is looked up by the trimmed stock number of whichever row filled the
	            ' globals.
	            Image.FindImage(Me.AsyPicture, GlobalS.PictureFilename)
	        End If
		End If

        ' A name search always starts unrefined, so row 0 of the new result fills the globals.
        If (Me.AssyNameOpt.Checked = True) And (KeyAscii = 13) Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            GlobalS.DataHasBeenRefined = False
            ' As in number mode, the ";" is trimmed: '%AB%'; becomes '%AB%' ORDER BY
            ' AssemblyName;.
            TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
            TempStr = TempStr & " ORDER BY AssemblyName;"
            SearchAssyDS = myAssyInfo.SearchAssembly(TempStr, "AssyName")
            NumberOfRows = SearchAssyDS.Tables("AssemblyName").Rows.Count

            If NumberOfRows = 0 Then
                Me.SearchAsyLst.DataSource = Nothing
                Me.SearchAsyLst.Items.Clear()
                Me.AsyPicture.Visible = False

                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            GlobalS.DoNotExecFlag = True
            Me.SearchAsyLst.DataSource = SearchAssyDS.Tables("AssemblyName")
            Me.SearchAsyLst.DisplayMember = "AssemblyName"
            GlobalS.DoNotExecFlag = False
            ' This is set after DoNotExecFlag is cleared, so row 0 is highlighted and the
            ' selection handler is no longer blocked.
            Me.SearchAsyLst.SelectedIndex = 0
            If GlobalS.CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")) = False Then Me.NameLbl.Text = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")

            Me.Cursor = System.Windows.Forms.Cursors.Default

            If Me.SearchAssyDS.Tables("AssemblyName").Rows.Count > 0 Then
                Me.NameLbl.Visible = True
                If Me.AssyNumOpt.Checked = True And GlobalS.DataHasBeenRefined = False Then
                    Me.NameLbl.Text = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                    GlobalS.GlobalAssemblyStockNum = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
                    GlobalS.GlobalAssemblyName = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                    GlobalS.GlobalRevLevel = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("RevNum")
                    GlobalS.GlobalLaborHrs = Format(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("LaborHrs"), "############0.000")
                    GlobalS.GlobalOffsetDays = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("OffsetDays")
                    GlobalS.GlobalDropShip = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("DropShip")
                    If CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyType")) = False Then
                        GlobalS.GlobalAssyType = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyType")
                    End If

                End If
                If Me.AssyNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False Then
                    Me.NameLbl.Text = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
                    GlobalS.GlobalAssemblyStockNum = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
                    GlobalS.GlobalAssemblyName = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                    GlobalS.GlobalRevLevel = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("RevNum")
                    GlobalS.GlobalLaborHrs = Format(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("LaborHrs"), "############0.000")
                    GlobalS.GlobalOffsetDays = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("OffsetDays")
                    GlobalS.GlobalDropShip = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("DropShip")
                    If CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyType")) = False Then
                        GlobalS.GlobalAssyType = SearchAssyDS.Tables("AssemblyName").Rows(0).Item("AssemblyType")
                    End If
                End If
                If SearchAssyDS.Tables("AssemblyName").Rows(0).Item("Released") = True Then
                    Me.ReleasedLbl.Text = "Yes"
                    Me.ReleasedLbl.ForeColor = ColorTranslator.FromOle(&HC000)
                Else
                    Me.ReleasedLbl.Text = "No"
                    Me.ReleasedLbl.ForeColor = ColorTranslator.FromOle(&HFF)
                End If
                Me.TypeOfAssyLbl.Text = GlobalS.GlobalAssyType
                Me.AssyRevLevelLbl.Text = GlobalS.GlobalRevLevel
                Me.AssyHrsLbl.Text = GlobalS.GlobalLaborHrs
                Me.OffsetDaysLbl.Text = Format(GlobalS.GlobalOffsetDays, "############0")
                Me.DropShipChk.Checked = GlobalS.GlobalDropShip
                GlobalS.PictureFilename = Trim(GlobalS.GlobalAssemblyStockNum)
                Image.FindImage(Me.AsyPicture, GlobalS.PictureFilename)
            End If
            ' The list is shown only when the name search found rows; an empty result exits above.
            SearchAsyLst.Visible = True
        End If

        ' In number mode every key that gets this far shows the list, Enter included.
        If Me.AssyNameOpt.Checked <> True Then
            SearchAsyLst.Visible = True
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
	
	Private Sub EnterAsyTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterAsyTxt.TextChanged
		
		' Only number mode hides the results when the box is emptied. In name mode they stay until
		' the next Enter search.
		If Me.AssyNameOpt.Checked = False And Len(Trim(EnterAsyTxt.Text)) = 0 Then
			Me.NameLbl.Visible = False
			Me.SearchAsyLst.Visible = False
			Me.AsyPicture.Visible = False
		End If
	End Sub
	
	Private Sub NewECOFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Runs on each activation, not only the first, so returning to the form always puts the
		' caret in the search box.
		EnterAsyTxt.Focus()
	End Sub
	
	Private Sub NewECOFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Fills the originator combo, sets up the E.C.O. number box and then clears the
		' initializing flag. Before that flag is cleared, the option and list handlers do nothing.
		Dim LocalClass As New VIC.EmployeeInfo
		Dim DS As DataSet
		Dim LocalCLAss2 As New VIC.LastNumInfo
		DS = LocalClass.GetInfo
		Dim I As Integer
		Dim NumberOfRows As Integer
		
		' The blank first item is the "nothing chosen" state that Create rejects.
		Me.OriginatorCmb.Items.Add("")
		NumberOfRows = DS.Tables("Employee").Rows.Count
		' The loop runs 1 to N and indexes rows I - 1; an empty employee table runs it zero times.
		For I = 1 To NumberOfRows
			OriginatorCmb.Items.Add(DS.Tables("Employee").Rows(I - 1).Item("Name"))
		Next I
		
		GlobalS.CancelFlag = False
		
		' With AutoEcoNum 1 the number comes from GetAndIncrementLastECONum when the form loads,
		' and the box is made read-only. Otherwise the user types the number and the box is tinted
		' as editable.
		If GlobalS.AutoEcoNum = 1 Then
			Dim EcoNum As Integer
            EcoNum = LocalCLAss2.GetAndIncrementLastECONum
			' Formats as a plain whole number, for example 1042 becomes "1042".
			EcoTxt.Text = Format(EcoNum, "###############0")
			EcoTxt.ReadOnly = True
			EcoTxt.BackColor = System.Drawing.Color.White
		Else
			EcoTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			EcoTxt.ReadOnly = False
		End If
		'Clean up Window form manager code
        DefInstance.IsInitializing = False
	End Sub
	
	Private Sub NewECOFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		'Clean up VB window forms manager code
        Me.Dispose()
	End Sub
	
    Private Sub SearchAsyLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchAsyLst.SelectedIndexChanged
        ' The three exits cover start-up, an empty list (-1) and the binding done by the search
        ' handler.
        If DefInstance.IsInitializing Then Exit Sub
        If Me.SearchAsyLst.SelectedIndex = -1 Then Exit Sub
        If DoNotExecFlag = True Then Exit Sub

        ' Reads the highlighted row by index, which matches the table because the list is bound to
        ' it. A row with a null AssemblyName clears the stock number, name, revision, hours and
        ' type instead.
        Me.NameLbl.Visible = True

        'Non Dupe
        If GlobalS.CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyName")) = False Then

            Me.NameLbl.Text = SearchAssyDS.Tables("AssemblyName").Rows(Me.SearchAsyLst.SelectedIndex).Item("AssemblyName")
            GlobalS.GlobalAssemblyStockNum = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyNumber")
            GlobalS.GlobalAssemblyName = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyName")
            GlobalS.GlobalRevLevel = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("RevNum")
            GlobalS.GlobalLaborHrs = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("LaborHrs")
            GlobalS.GlobalOffsetDays = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("OffsetDays")
            GlobalS.GlobalDropShip = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("DropShip")
            If CheckNull(SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyType")) = False Then
                GlobalS.GlobalAssyType = SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyType")
            End If

            If SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("Released") = True Then
                Me.ReleasedLbl.Text = "Yes"
                Me.ReleasedLbl.ForeColor = ColorTranslator.FromOle(&HC000)
            Else
                Me.ReleasedLbl.Text = "No"
                Me.ReleasedLbl.ForeColor = ColorTranslator.FromOle(&HFF)
            End If
        Else
            'This eliminates the part of displaying the assembly number twice
            Me.NameLbl.Text = ""
            GlobalS.GlobalAssemblyStockNum = ""
            GlobalS.GlobalAssemblyName = ""
            GlobalS.GlobalRevLevel = ""
            GlobalS.GlobalLaborHrs = "0"
            GlobalS.GlobalAssyType = ""
        End If
        ' The labels are refreshed from the globals in both branches, so a cleared row blanks
        ' them.
        Me.TypeOfAssyLbl.Text = GlobalS.GlobalAssyType
        Me.AssyRevLevelLbl.Text = GlobalS.GlobalRevLevel
        Me.AssyHrsLbl.Text = GlobalS.GlobalLaborHrs
        ' Offset days and drop ship are those of the selected row, as read above.
        Me.OffsetDaysLbl.Text = Format(GlobalS.GlobalOffsetDays, "############0")
        Me.DropShipChk.Checked = GlobalS.GlobalDropShip
        GlobalS.PictureFilename = Trim(GlobalS.GlobalAssemblyStockNum)
        Image.FindImage(Me.AsyPicture, GlobalS.PictureFilename)
        ' A new highlight cancels any earlier confirmation, so Create needs another double-click.
        SelectedAssyNum.Text = ""
    End Sub
	
	Private Sub SearchAsyLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchAsyLst.DoubleClick
		' Confirms the row last handled by SelectedIndexChanged by copying the stock number it
		' stored. Create only checks that this text is not empty.
		SelectedAssyNum.Text = GlobalS.GlobalAssemblyStockNum
		
	End Sub
End Class
