Imports System.Data.OleDb
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Namespace PRIDANIA
''' <summary>
''' Declares no fields. Methods share state only through the GlobalS members and the unqualified
''' Global, Company and ConnectionString1 values they read and write, so the assembly helpers
''' further down depend on LoadAssemblies having set those values first.
''' </summary>
Public Class ImportInfo

    ''' <summary>
    ''' Turns each row of Sheet1 in Import2.mdb into one vendor record. The name is case-converted
    ''' and loses its apostrophes and commas, the address parts are joined into one text block,
    ''' phone and fax go through FixPhone, and fixed terms and shipping defaults are added. Rows
    ''' whose processed name is blank are skipped. A name that CheckForDupSupplierName already knows
    ''' is sent to EditVendor instead of AddVendor. The method returns before touching the
    ''' ProgressBar when the sheet is empty, and it leaves the bar visible when it finishes.
    ''' </summary>
    Sub ImportSupplierInfo(ByRef PB As ProgressBar)
        Dim PRIDANIA As New VendorInfo
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet
        Dim strExcelLocationInfo As String
        Dim I As Integer, J As Integer
        ' Slots 1 to 4 and 6 to 14 are written for every kept row, while slots 0, 5 and 15 are not
        ' assigned here. The same array is reused from row to row.
        Dim Buffer(15) As String
        Dim City As String
        Dim State As String
        Dim Zip As String
        Dim DC As OleDbCommand
        Dim StrBuff As String
        Dim strCityState As String

        ' GlobalS.SystemBaseDir is joined directly to the relative file name, so it has to end
        ' with a path separator for the path to resolve.
        strExcelLocationInfo = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\Import2.mdb"
        DA = New OleDbDataAdapter
        DS = New DataSet
        'Linking to datafile 
        Dim conexcel As OleDbConnection = New OleDbConnection(strExcelLocationInfo)
        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("Sheet1", conexcel)

        DC.Connection = conexcel
        DC.CommandText = "SELECT * FROM Sheet1  ORDER BY AutoNumber ;"
        DA.SelectCommand = DC
        DS.Clear()
        ' Fill opens the closed connection itself and closes it again, so no explicit Open or
        ' Close is needed. The whole sheet is in memory before the first row is processed.
        DA.Fill(DS, "Sheet1")

        ' iterate through all Rows of the Table 
        If DS.Tables("Sheet1").Rows.Count = 0 Then Exit Sub 'no entries

        ' The loop counter runs from 1 to the row count so it can feed PB.Value directly, reaching
        ' PB.Maximum on the last row. Rows are addressed with I - 1 because the row collection is
        ' zero-based.
        PB.Maximum = DS.Tables("Sheet1").Rows.Count
        PB.Visible = True

        For I = 1 To DS.Tables("Sheet1").Rows.Count
            PB.Value = I
            ' CheckNull screens out a database null before Trim and ConvertCase see it. A null
            ' name becomes an empty string, which the blank-name test below then skips.
            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("Name")) Then
                Buffer(1) = ConvertCase(Trim(DS.Tables("Sheet1").Rows(I - 1).Item("Name")))
            Else
                Buffer(1) = ""
            End If

            'replace apostrophes
            For J = 1 To Len(Trim(Buffer(1)))
                ' Mid used as a statement overwrites the character in place and keeps the length.
                ' Example: a source name of O'NEIL SUPPLY comes out of ConvertCase as O'neil
                ' Supply and leaves this loop as O neil Supply.
                If Mid(Buffer(1), J, 1) = Chr(39) Then
                    Mid(Buffer(1), J, 1) = " "
                End If
            Next

            ' Catches names that were null, blank or made only of apostrophes, since a lone
            ' apostrophe has already become a space. SkipLine sits just before Next, so the jump
            ' moves on to the next row without writing a vendor.
            If Len(Trim(Buffer(1))) = 0 Then
                GoTo SkipLine
            End If

            'strip commas
            StrBuff = ""
            ' Copies every character except commas into StrBuff and keeps the separating space.
            ' Example: ACME, INC becomes Acme, Inc after ConvertCase and then Acme Inc here.
            For J = 1 To Len(Trim(Buffer(1)))
                If Mid(Buffer(1), J, 1) <> Chr(44) Then
                    StrBuff = StrBuff & Mid(Buffer(1), J, 1)
                End If
            Next

            Buffer(1) = StrBuff

            Dim Address As String

            '        'Handle Address  ----------------------------
            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("Address")) Then
                ' Address and State are only trimmed and keep their source casing, whereas City
                ' also goes through ConvertCase.
                Address = Trim(DS.Tables("Sheet1").Rows(I - 1).Item("Address"))
            Else
                Address = ""
            End If

            '        'Handle City ----------------------------
            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("City")) Then
                City = ConvertCase(Trim(DS.Tables("Sheet1").Rows(I - 1).Item("City")))
            Else
                City = ""
            End If

            '        'Handle State----------------------------
            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("State")) Then
                State = Trim(DS.Tables("Sheet1").Rows(I - 1).Item("State"))
            Else
                State = ""
            End If

            '        'Handle Zip----------------------------
            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("ZipCode")) Then
                Zip = Trim(DS.Tables("Sheet1").Rows(I - 1).Item("ZipCode"))
            Else
                Zip = ""
            End If

            ' Builds a three-line block: the name, the street address, then city, state and zip in
            ' the form City, ST Zip. The separators are added unconditionally, so with city, state
            ' and zip all empty the last line is still a comma followed by two spaces.
            Buffer(2) = Buffer(1) & ControlChars.NewLine & Address & ControlChars.NewLine & City & ", " & State & " " & Zip

            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("Phone")) Then
                Buffer(3) = FixPhone(Trim(DS.Tables("Sheet1").Rows(I - 1).Item("Phone")))
            Else
                Buffer(3) = ""
            End If

            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("Fax")) Then
                Buffer(4) = FixPhone(Trim(DS.Tables("Sheet1").Rows(I - 1).Item("Fax")))
            Else
                Buffer(4) = ""
            End If

            ' Cleared before the email test so that text moved into slot 7 on an earlier row does
            ' not carry over into a row whose email is valid or null.
            Buffer(7) = ""

            ' An email value without an @ is treated as other contact text: it moves to slot 7 and
            ' slot 6 is emptied. Example: a value of see website ends up in slot 7. The email is
            ' stored untrimmed.
            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("Email")) Then
                Buffer(6) = DS.Tables("Sheet1").Rows(I - 1).Item("Email")
                If InStr(Buffer(6), "@") = 0 Then
                    Buffer(7) = Buffer(6)
                    Buffer(6) = ""
                End If
            Else
                Buffer(6) = ""
            End If

            Buffer(8) = "0"
            Buffer(9) = "0"

            ' Assigns the shared company city and state on every row. After this method runs, the
            ' other import routines here and any later code reading GlobalS.CompanyCity and
            ' GlobalS.CompanyState see these values.
            GlobalS.CompanyCity = "Sampleville"
            GlobalS.CompanyState = "ZZ"
            strCityState = GlobalS.CompanyCity & " " & GlobalS.CompanyState
            ' Caps the combined text at 20 characters, so a city and state that total 26
            ' characters keep only their first 20.
            strCityState = Left(strCityState, 20)

            Buffer(10) = "Net 30"
            Buffer(11) = strCityState
            Buffer(12) = "UPS"
            Buffer(13) = "Ground"
            Buffer(14) = ""

            ' The duplicate test uses the processed name. A name already on file goes to
            ' EditVendor with that name as the key, and any other name becomes a new vendor
            ' through AddVendor.
            If PRIDANIA.CheckForDupSupplierName(Buffer(1)) = True Then
                PRIDANIA.EditVendor(Buffer, Buffer(1))
            Else
                PRIDANIA.AddVendor(Buffer)
            End If
' The label marks the end of the row's work, so GoTo SkipLine continues with the next row.
SkipLine:
        Next

    End Sub

    ''' <summary>
    ''' Copies each row of the Customer table into a customer record through AddCustomer. Blank
    ''' names are not skipped and existing customers are not checked for. The institution name loses
    ''' its apostrophes, the contact name is case-converted and cut to 25 characters, and the phone
    ''' number passes through FixPhone.
    ''' </summary>
    Sub ImportCustomerInfo(ByRef PB As ProgressBar)

        Dim CI As New CustomerInfo
        Dim strExcelLocationInfo As String
        Dim DA As OleDbDataAdapter
        Dim defDS As DataSet
        Dim Buffer(20) As String
        Dim Address As String
        Dim DC As OleDbCommand

        ' Uses an absolute path rather than one built from GlobalS.SystemBaseDir, as the
        ' EchoMaster routines further down also do.
        strExcelLocationInfo = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"
        DA = New OleDbDataAdapter
        defDS = New DataSet
        'Linking to datafile 
        Dim conexcel As OleDbConnection = New OleDbConnection(strExcelLocationInfo)

        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("Customer", conexcel)

        DC.Connection = conexcel
        DC.CommandText = "SELECT * FROM Customer  ORDER BY ID ;"
        DA.SelectCommand = DC
        defDS.Clear()
        DA.Fill(defDS, "Customer")

        ' Returns before the ProgressBar is touched when the source table has no rows.
        If defDS.Tables("Customer").Rows.Count = 0 Then Exit Sub 'no entries

        PB.Maximum = defDS.Tables("Customer").Rows.Count
        PB.Visible = True

        For myCount = 1 To defDS.Tables("Customer").Rows.Count
            PB.Value = myCount

            If Not CheckNull(defDS.Tables("Customer").Rows(myCount - 1).Item("Institution")) Then
                ' The institution name is stored as read, untrimmed and in its source casing; the
                ' loop below only replaces apostrophes.
                Buffer(1) = defDS.Tables("Customer").Rows(myCount - 1).Item("Institution")
            Else
                Buffer(1) = ""
            End If

            ' Apostrophes become spaces in place, the same way as in the supplier import.
            For J = 1 To Len(Trim(Buffer(1)))
                If Mid(Buffer(1), J, 1) = Chr(39) Then
                    Mid(Buffer(1), J, 1) = " "
                End If
            Next

            If Not CheckNull(defDS.Tables("Customer").Rows(myCount - 1).Item("Address")) Then
                Address = defDS.Tables("Customer").Rows(myCount - 1).Item("Address")
            Else
                Address = ""
            End If

            ' Slots 2 and 6 receive the same two-line block of institution and address. This
            ' source supplies no city, state or zip lines.
            Buffer(2) = Buffer(1) & ControlChars.NewLine & Address
            Buffer(6) = Buffer(1) & ControlChars.NewLine & Address

            If Not CheckNull(defDS.Tables("Customer").Rows(myCount - 1).Item("Phone")) Then
                Buffer(3) = FixPhone(Trim(defDS.Tables("Customer").Rows(myCount - 1).Item("Phone")))
            Else
                Buffer(3) = ""
            End If

            Dim FullName As String

            If Not CheckNull(defDS.Tables("Customer").Rows(myCount - 1).Item("Name")) Then
                FullName = ConvertCase(Trim(defDS.Tables("Customer").Rows(myCount - 1).Item("Name")))
            Else
                FullName = ""
            End If

            ' Both branches give the same value. Together with Left the result is the name capped
            ' at 25 characters, so a 32-character name keeps its first 25.
            If Len(FullName) = 0 Then
                Buffer(5) = ""
            Else
                Buffer(5) = FullName
            End If

            Buffer(5) = Left(Buffer(5), 25)

            If Not CheckNull(defDS.Tables("Customer").Rows(myCount - 1).Item("Email")) Then
                Buffer(8) = defDS.Tables("Customer").Rows(myCount - 1).Item("Email")
            Else
                Buffer(8) = ""
            End If

            Buffer(7) = ""

            ' Slots 0, 4 and 9 to 20 are never written in this method, so they reach AddCustomer
            ' as Nothing for every row.
            CI.AddCustomer(Buffer)

        Next

    End Sub

    ''' <summary>
    ''' Loads part rows from Sheet1 of Import.mdb and records each new part as a one-line purchase
    ''' order. A row is handled only when ManfPartNum is non-null and not already known to
    ''' InventoryInfo. Such a row is processed, given the next PH- number, and has its units,
    ''' employee and optional category ensured to exist. Its positional buffer then goes to
    ''' AddNewPoInfo, followed by sales tax, UpdatePOTotal, a second-source entry and an invoice
    ''' number. A row without InventoryUnits stops the run in a message box and is then skipped.
    ''' </summary>
    Sub ImportPurchaseInfo(ByRef PB As ProgressBar)
        'on a temp speedtest basis we are importing to get all key part nums to sfa master.

        Dim SupplierInternalPartNum As String
        Dim DC As OleDbCommand
        Dim DS As DataSet
        Dim FoundSupplierName As String
        Dim VendorCode As String
        Dim LineCount As Integer
        Dim NewPONum As String
        Dim strExcelLocationInfo As String
        Dim strTableData As String
        Dim DA As OleDbDataAdapter
        Dim I As Integer, J As Integer
        Dim CharRead As String
        Dim EA As Integer
        Dim strPartDescription As String
        Dim General As Boolean
        Dim ErrCode As Integer
        Dim CheckNum As String
        Dim dblPrice As Single
        Dim intSecondQty As Integer
        Dim strCityState As String
        Dim strManfName As String
        Dim strSupplierName As String
        Dim ledger As AssemblyInfo
        Dim PRIDANIA As VendorInfo
        Dim CompInfo As CompanyInformation
        Dim CI As CategoryInfo
        Dim PI As PurchaseInfo
        Dim ei As EmployeeInfo
        Dim STI As SalesTaxInfo
        Dim Descr As String
        Dim ss As SecondSourceInfo
        Dim invi As InventoryInfo
        Dim VendorInternalPartNum As String
        Dim DateOrdered As String
        Dim strManfPartNum As String
        Dim strPONum, RepName As String
        Dim dblSubTotal As Single
        Dim strManufacturerAsSupplerName As String
        Dim dbltotaltax As Single
        Dim qty As Integer
        Dim TotalCost As Single
        Dim LN As LastNumInfo
        Dim strFirstUnits As String
        Dim CategoryName As String
        Dim SubCategoryName As String
        Dim ManfName As String
        Dim UnitType As String
        Dim Answer As MsgBoxResult
        Dim UTI As New UnitsInfo
        LN = New LastNumInfo
        ledger = New AssemblyInfo
        PRIDANIA = New VendorInfo
        CompInfo = New CompanyInformation
        CI = New CategoryInfo
        PI = New PurchaseInfo
        ei = New EmployeeInfo
        STI = New SalesTaxInfo
        ss = New SecondSourceInfo
        invi = New InventoryInfo
        ' Buffer is shared by all rows, and only the slots written below change. Unassigned slots
        ' such as 31, 32, 49 to 54 and 57 upward stay Nothing throughout.
        Dim Buffer(100) As String
        Dim chk As New CheckBox
        'to get at company name for uniqueness.
        strCityState = GlobalS.CompanyCity & " " & GlobalS.CompanyState
        strCityState = Left(strCityState, 20)

        strExcelLocationInfo = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\Import.mdb"
        DA = New OleDbDataAdapter
        DS = New DataSet
        'Linking to datafile 
        Dim conexcel As OleDbConnection = New OleDbConnection(strExcelLocationInfo)
        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("Sheet1", conexcel)
        DC.Connection = conexcel
        DC.CommandText = "SELECT * FROM Sheet1  ORDER BY AutoNumber ;"
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "Sheet1")

        ' iterate through all Rows of the Table 
        If DS.Tables("Sheet1").Rows.Count = 0 Then Exit Sub 'no entries

        PB.Maximum = DS.Tables("Sheet1").Rows.Count
        PB.Visible = True

        For I = 1 To DS.Tables("Sheet1").Rows.Count
            PB.Value = I

            ' Resets the per-row values. dblSubTotal, qty, strPONum and RepName are not changed
            ' again, so each PO goes out with a zero subtotal and quantity and empty PO and rep
            ' fields.
            dblSubTotal = 0
            VendorInternalPartNum = ""
            strManufacturerAsSupplerName = ""
            ' The order date is today formatted with GlobalS.ComputerDateFormat. It fills both
            ' slot 2 and slot 33.
            DateOrdered = Format(Now, GlobalS.ComputerDateFormat)
            qty = 0
            strPONum = ""
            RepName = ""
            strManfName = ""
            CheckNum = CStr(I)
            '----------------------------------------------
            'ManfPartNum
            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("ManfPartNum")) Then
                ' Each character passes through CheckAndFixSQLChar1, and the result is then cut to
                ' 40 characters, trimmed and upper-cased, in that order. Example: a 45-character
                ' value whose 40th character is a space is cut to 40, loses that space to Trim,
                ' and is stored upper-case with 39 characters.
                strManfPartNum = DS.Tables("Sheet1").Rows(I - 1).Item("ManfPartNum")
                ' A value made only of spaces skips the character processing and reaches the
                ' duplicate test unchanged.
                If Len(Trim(strManfPartNum)) > 0 Then
                    strTableData = ""
                    'check for non-printing chars
                    For J = 1 To Len(strManfPartNum)
                        CharRead = Mid(strManfPartNum, J, 1)

                        strTableData = strTableData & CheckAndFixSQLChar1(CharRead)

                    Next
                    strManfPartNum = Trim(UCase(Left(strTableData, 40)))
                End If

                ' Parts already on file by manufacturer part number are skipped, so only parts new
                ' to inventory get a purchase order. The label is inside this If block, at its
                ' end.
                If invi.CheckForDupManfPartNum(strManfPartNum) = True Then
                    GoTo SkipLine
                End If

                LineCount = LineCount + 1
                ' From here on the manufacturer part number serves as the stock number. It goes to
                ' slots 3 and 6 and into the message box title below.
                CheckNum = strManfPartNum

                If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("VendorInternalPartNum")) Then
                    ' The supplier's own part number is processed character by character and cut
                    ' to 30 characters, but not trimmed or upper-cased. A null value becomes an
                    ' empty string.
                    SupplierInternalPartNum = DS.Tables("Sheet1").Rows(I - 1).Item("VendorInternalPartNum") 'SupplierInternalPartNum
                    If Len(Trim(SupplierInternalPartNum)) > 0 Then
                        strTableData = ""
                        'check for non-printing chars
                        For J = 1 To Len(SupplierInternalPartNum)
                            CharRead = Mid(SupplierInternalPartNum, J, 1)
                            strTableData = strTableData & CheckAndFixSQLChar1(CharRead)
                        Next
                        SupplierInternalPartNum = Left(strTableData, 30)
                    End If
                Else
                    SupplierInternalPartNum = ""
                End If

                ' Slot 4 receives this empty string; the processed description goes into slot 5
                ' instead.
                strPartDescription = ""

                '******************************************************
                'PartDescription
                If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("PartDescription")) Then
                    Descr = DS.Tables("Sheet1").Rows(I - 1).Item("PartDescription")
                    'Modified to strip non-printing characters.
                    If Len(Trim(Descr)) > 0 Then
                        strTableData = ""
                        'check for non-printing chars
                        For J = 1 To Len(Descr)
                            CharRead = Mid(Descr, J, 1)
                            ' CheckAndFixSizeChars turns size marks into words and other listed
                            ' symbols into spaces. The text is then cut to 100 characters, trimmed
                            ' and case-converted. Example: CABLE 6' becomes CABLE 6 Foot and then
                            ' Cable 6 Foot.
                            strTableData = strTableData & CheckAndFixSizeChars(CharRead)
                        Next
                        Descr = ConvertCase(Trim(Left(strTableData, 100)))
                    End If
                Else
                    Descr = ""
                End If


                ' These three names stay empty in this routine, so the category and subcategory
                ' blocks below do nothing and slots 8, 45 and 46 go out empty. UnitType and
                ' strFirstUnits start as Each.
                CategoryName = ""
                SubCategoryName = ""
                ManfName = ""
                UnitType = "Each"
                strFirstUnits = "Each"
                If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("InventoryUnits")) Then 'GetInventoryUnits
                    strFirstUnits = DS.Tables("Sheet1").Rows(I - 1).Item("InventoryUnits")
                    If Len(Trim(strFirstUnits)) > 0 Then
                        strTableData = ""
                        'check for non-printing chars
                        For J = 1 To Len(strFirstUnits)
                            CharRead = Mid(strFirstUnits, J, 1)
                            strTableData = strTableData & CheckAndFixSQLChar1(CharRead)
                        Next
                        strFirstUnits = Left(strTableData, 20)
                    End If
                Else
                    ' A null InventoryUnits value halts the run in a modal message box titled with
                    ' the manufacturer part number, and the row is then skipped. The answer is not
                    ' examined.
                    Answer = MsgBox("No InventoryUnits Units Found", MsgBoxStyle.Critical, "StockNum =  " & CheckNum)
                    GoTo SkipLine
                End If
                ' Expands the listed abbreviations so that both unit names match: ft gives Feet
                ' for both. Any other value keeps strFirstUnits as processed while UnitType stays
                ' Each, so roll gives UnitType Each and strFirstUnits roll.
                Select Case strFirstUnits
                    Case "box"
                        strFirstUnits = "Box"
                        UnitType = "Box"
                    Case "ea"
                        strFirstUnits = "Each"
                        UnitType = "Each"
                    Case "ft"
                        strFirstUnits = "Feet"
                        UnitType = "Feet"
                    Case "gal"
                        strFirstUnits = "Gallon"
                        UnitType = "Gallon"
                    Case "in"
                        strFirstUnits = "Inches"
                        UnitType = "Inches"
                    Case "oz"
                        strFirstUnits = "Ounce"
                        UnitType = "Ounce"
                    Case "pr"
                        strFirstUnits = "Pair"
                        UnitType = "Pair"
                    Case "qt"
                        strFirstUnits = "Quart"
                        UnitType = "Quart"
                End Select

                ' The price stays 0 and the second-quantity factor stays 1. Slot 12 therefore
                ' becomes 0, and the second-source entry below receives that zero price.
                intSecondQty = 1
                dblPrice = 0
                If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("SupplierName")) Then    'ManufacturerOrSupplier
                    FoundSupplierName = DS.Tables("Sheet1").Rows(I - 1).Item("SupplierName")
                    If Len(Trim(FoundSupplierName)) > 0 Then
                        strTableData = ""
                        'check for non-printing chars
                        For J = 1 To Len(FoundSupplierName)
                            CharRead = Mid(FoundSupplierName, J, 1)
                            strTableData = strTableData & CheckAndFixSQLChar1(CharRead)
                        Next
                        FoundSupplierName = strTableData
                    End If
                Else
                    ' A null supplier becomes Unknown. A non-null supplier is processed character
                    ' by character but kept at full length.
                    FoundSupplierName = "Unknown"
                End If
                strSupplierName = FoundSupplierName
                ' VendorCode mirrors the supplier name and decides whether a second-source entry
                ' is written below.
                VendorCode = strSupplierName

                '******************************************************
                '* Get next available number
                EA = EA + 1

                ' EA is a local counter that starts at zero on each call and counts only rows that
                ' reach this point, so numbering restarts at PH-000001 on every run. The ranges
                ' pad EA to six digits: 7 gives PH-000007, 42 gives PH-000042 and 12345 gives
                ' PH-012345. From 100000 upward no range matches, and NewPONum keeps the previous
                ' row's value.
                If EA < 10 Then
                    NewPONum = "PH-00000" & CStr(EA)
                End If

                If EA > 9 And EA < 100 Then
                    NewPONum = "PH-0000" & CStr(EA)
                End If


                If EA > 99 And EA < 1000 Then
                    NewPONum = "PH-000" & CStr(EA)
                End If

                If EA > 999 And EA < 10000 Then
                    NewPONum = "PH-00" & CStr(EA)
                End If

                If EA > 9999 And EA < 100000 Then
                    NewPONum = "PH-0" & CStr(EA)
                End If

                Dim DS3 As DataSet

                ' Looks up one fixed employee name and, when no Employee row comes back, adds a
                ' fixed employee record. The name of the added employee is the one written into
                ' slot 10 below. The lookup runs again for every imported row.
                DS3 = ei.GetSingleFullNameInfo("Sam Sample")
                If DS3.Tables("Employee").Rows.Count = 0 Then
                    ei.AddEmployee("Pat Example", "Pat_E", "pat.example@mail.example", "", "", "", "", "", "", "", "")
                End If

                ' Both unit names must exist in the Units table before the PO refers to them. When
                ' the two names match, as with Feet and Feet, the second lookup finds the row just
                ' added.
                DS3 = UTI.GetSingleUnitsInfo(UnitType)
                If DS3.Tables("Units").Rows.Count = 0 Then
                    UTI.AddNewUnits(UnitType)
                End If
                DS3 = UTI.GetSingleUnitsInfo(strFirstUnits)
                If DS3.Tables("Units").Rows.Count = 0 Then
                    UTI.AddNewUnits(strFirstUnits)
                End If

                'Category Logic
                'check for cat, subcat, create if needed.
                If Len(Trim(CategoryName)) > 0 Then
                    DS3 = CI.GetSingleCategoryInfo(CategoryName)
                    If DS3.Tables("Category").Rows.Count = 0 Then
                        CI.AddNewCategory(CategoryName)
                    End If
                End If
                '
                If Len(Trim(SubCategoryName)) > 0 Then
                    ' Subcategories are looked up and created under their parent category name.
                    DS3 = CI.GetSingleSubCategoryInfo(CategoryName, SubCategoryName)
                    If DS3.Tables("SubCategory").Rows.Count = 0 Then
                        CI.AddNewSubCategory(CategoryName, SubCategoryName)
                    End If
                End If


                ' The buffer is positional and has to line up with the slot order that
                ' AddNewPoInfo reads. Slot 0 is the PO number, 1 the supplier, 2 the order date, 3
                ' the stock number, 5 the description, 6 the manufacturer part number, 12 the
                ' price, 16 the supplier part number and 19 the quantity. The inline comments name
                ' several other slots.
                Buffer(0) = NewPONum
                Buffer(1) = strSupplierName
                Buffer(2) = DateOrdered
                Buffer(3) = CheckNum
                Buffer(4) = strPartDescription
                Buffer(5) = Descr
                Buffer(6) = strManfPartNum
                Buffer(7) = ""
                Buffer(8) = ManfName
                Buffer(9) = "0"    'CustomerAccntNumber
                ' The buyer is the employee added above when the lookup finds nothing.
                Buffer(10) = "Pat Example"
                Buffer(11) = "0"    'ShipToCode
                Buffer(12) = CStr(dblPrice)
                Buffer(13) = "0"    'RequestedCode
                Buffer(14) = strPONum
                Buffer(15) = "0.00" 'CustOrderNum
                Buffer(16) = SupplierInternalPartNum
                Buffer(17) = "0"    'CostPlusPercent
                Buffer(18) = "0"    'IsCodeEDo not Use
                Buffer(19) = CStr(qty)  'Qty
                Buffer(20) = "Net 30"
                Buffer(21) = "UPS"

                strCityState = GlobalS.CompanyCity & " " & GlobalS.CompanyState
                strCityState = Left(strCityState, 20)
                ' The computed company city and state are replaced by a fixed label, so slot 22
                ' holds that label for every PO from this import.
                strCityState = "Origin"
                Buffer(22) = strCityState

                Buffer(23) = ""
                Buffer(24) = ""
                Buffer(25) = "Ground"
                Buffer(26) = ""    'CompFax
                Buffer(27) = ""  'Email
                'PurchaseAgent
                Buffer(28) = ""
                'VerifiedBy
                Buffer(29) = ""
                Buffer(30) = "0"    'CustAuthSigID
                'DropShipped
                Buffer(33) = DateOrdered
                Buffer(34) = "0"    'AuthorizerID
                'GLAccntNumber
                Buffer(35) = ""
                Buffer(36) = ""
                Buffer(37) = ""
                Buffer(38) = ""
                Buffer(39) = ""
                ' Formats with at least one integer digit and two decimals, so the zero subtotal
                ' becomes 0.00.
                Buffer(40) = Format(dblSubTotal, "##########0.00")
                Buffer(41) = "0"    'AssemblySerialized
                Buffer(42) = RepName
                Buffer(43) = ""    'CustExistsAcct
                Buffer(44) = "0"    'ShipBlind
                Buffer(45) = CategoryName
                Buffer(46) = SubCategoryName
                Buffer(47) = "0.00"    'TaxRate
                Buffer(48) = "" 'strGroupName
                Buffer(55) = VendorInternalPartNum
                Buffer(56) = VendorInternalPartNum

                General = True
                dbltotaltax = 0

                ' AddNewPoInfo receives the buffer together with the unit type, the first-unit
                ' name and the second-quantity factor. Its return value is taken as the line cost,
                ' to which tax may be added below.
                TotalCost = PI.AddNewPoInfo(Buffer, True, General, ErrCode, UnitType, strFirstUnits, intSecondQty)

                ' With the sales-tax flag at 1, the tax for this PO and supplier is added to the
                ' cost. Example: a cost of 100 with tax 8 gives 108, and the 8 is also passed
                ' separately to UpdatePOTotal.
                If GlobalS.UseSalesTaxFlag = 1 Then
                    '* Add Sales Tax if any
                    dbltotaltax = STI.GetTotalSalesTax(NewPONum, strSupplierName)
                    TotalCost = TotalCost + dbltotaltax
                End If

                'TotalCost for single line po invoice for verifying invoice
                PI.UpdatePOTotal(NewPONum, TotalCost, ErrCode, dbltotaltax)

                ' The second-source row reuses slots 3, 6, 16 and 12. Because a null supplier
                ' already became Unknown, VendorCode is blank only when SupplierName held nothing
                ' but spaces.
                If Len(Trim(VendorCode)) > 0 Then
                    ss.AddNewSource(Buffer(3), Buffer(6), VendorCode, Buffer(16), Buffer(12), "")
                End If

                ' The checkbox is created in code only to carry a checked state into
                ' AddEditInvoiceNum, together with the fixed invoice text.
                chk.Checked = True

                PI.AddEditInvoiceNum(NewPONum, "Initial Load", chk)

SkipLine:
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds sales orders from the Invoice, InvoiceLine and InvoiceLineItemLocation tables of
    ''' db.mdb. For each invoice, the lines come from GetInvoiceLineItem and each line's quantity
    ''' comes from GetInvoiceLineQty. The customer is resolved through GetCustomerNameFromCode and
    ''' the part through the inventory manufacturer part number. Each line becomes one AddSoInfo
    ''' call, followed by the calls that log and mark the quantity as issued. There is no early exit
    ''' for an empty Invoice table: the bar's maximum becomes 0, the loop does not run, and the bar
    ''' is hidden at the end.
    ''' </summary>
    Sub ImportSalesOrderInfo(ByRef PB As ProgressBar)
        Dim DC As OleDbCommand
        Dim strNotes, CustomerName As String
        Dim SalesInfo() As String
        Dim DS12 As DataSet
        Dim strDBConnectionInfo As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\db.mdb"
        Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS6 As New DataSet
        Dim invi As InventoryInfo
        Dim I, ID As Integer
        Dim DS4, DS5 As DataSet
        Dim strStockNum As String

        'Linking to datafile 
        Dim conExcel As OleDbConnection = New OleDbConnection(strDBConnectionInfo)
        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("Invoice", conExcel)
        ' Slots 0 to 50 are reused for every line. Slots 8 to 11, 17, 18, 21, 22, 39, 40 and 45 to
        ' 50 are not written here, so they stay Nothing.
        ReDim SalesInfo(50)
        Dim strPartDescription As String
        Dim SO As New SalesInfo
        invi = New InventoryInfo
        Dim II As Integer
        Dim InputQty As Integer
        Dim InvoiceNumber As String
        Dim StockNum As String
        Dim UnitSellingPrice As Single
        Dim strCityState As String

        DC.Connection = conExcel
        DC.CommandText = "SELECT * FROM Invoice   ORDER BY ID ;"
        DA1.SelectCommand = DC
        DS6.Clear()
        DA1.Fill(DS6, "Invoice")

        PB.Maximum = DS6.Tables("Invoice").Rows.Count
        PB.Visible = True

        For I = 1 To DS6.Tables("Invoice").Rows.Count
            PB.Value = I

            ' ID links the invoice to its lines; GetInvoiceLineItem builds its query from this
            ' integer.
            ID = DS6.Tables("Invoice").Rows(I - 1).Item("ID")
            DS4 = GetInvoiceLineItem(ID)
            ' Invoices without any lines are passed over.
            If DS4.Tables("InvoiceLine").Rows.Count = 0 Then Continue For

            For II = 1 To DS4.Tables("InvoiceLine").Rows.Count
                DS5 = GetInvoiceLineQty(DS4.Tables("InvoiceLine").Rows(II - 1).Item("ID"))
                ' Exit For leaves the line loop, so a line without a location row also drops the
                ' remaining lines of the same invoice. Only the quantity of the first location
                ' row, in ID order, is used.
                If DS5.Tables("InvoiceLineItemLocation").Rows.Count = 0 Then Exit For
                InputQty = DS5.Tables("InvoiceLineItemLocation").Rows(0).Item("Quantity")
                ' GetCustomerNameFromCode returns the customer's AccountNo, or Unknown when no
                ' customer matches, and that value fills the customer slot.
                CustomerName = GetCustomerNameFromCode(DS6.Tables("Invoice").Rows(I - 1).Item("CustomerID"))
                InvoiceNumber = DS6.Tables("Invoice").Rows(I - 1).Item("InvoiceNo")
                strStockNum = DS4.Tables("InvoiceLine").Rows(II - 1).Item("Number")

                If Not CheckNull(DS6.Tables("Invoice").Rows(I - 1).Item("Notes")) Then
                    strNotes = DS6.Tables("Invoice").Rows(I - 1).Item("Notes")
                Else
                    strNotes = ""
                End If

                ' The invoice line's Number is matched against inventory manufacturer part
                ' numbers. A line with no match ends the line loop in the same way as above. The
                ' raw Number goes to slot 5 and the inventory StockNum to slot 6.
                DS12 = invi.GetManfPartNumInfo(DS4.Tables("InvoiceLine").Rows(II - 1).Item("Number"))
                If DS12.Tables("Inventory").Rows.Count <= 0 Then
                    Exit For
                End If

                StockNum = DS12.Tables("Inventory").Rows(0).Item("StockNum")
                strPartDescription = DS12.Tables("Inventory").Rows(0).Item("PartDescription")
                UnitSellingPrice = DS12.Tables("Inventory").Rows(0).Item("OemSellingPrice")
                SalesInfo(0) = InvoiceNumber
                SalesInfo(1) = CustomerName
                SalesInfo(2) = Format(DS6.Tables("Invoice").Rows(I - 1).Item("SubmittedDate"), GlobalS.ComputerDateFormat)
                SalesInfo(3) = ""
                ' Slot 4 holds the invoice's position in the import and is the same for all its
                ' lines. The same text is the key passed to LogQtyIssued and MarkItemIssued below.
                SalesInfo(4) = CStr(I)
                SalesInfo(5) = strStockNum
                SalesInfo(6) = StockNum
                SalesInfo(7) = strPartDescription
                ' Slot 12 receives a fixed name for every sales order from this import.
                SalesInfo(12) = "Lee Demo"
                SalesInfo(13) = Format(InputQty, "#############0")

                ' UnitCostDecimalPlaces selects 2, 3 or 4 decimals for the unit price, so 3.5
                ' becomes 3.50, 3.500 or 3.5000. For any other setting, slot 14 keeps the text
                ' from the previous line.
                If UnitCostDecimalPlaces = 2 Then
                    SalesInfo(14) = Format(UnitSellingPrice, "#############0.00")
                End If

                If UnitCostDecimalPlaces = 3 Then
                    SalesInfo(14) = Format(UnitSellingPrice, "#############0.000")
                End If

                If UnitCostDecimalPlaces = 4 Then
                    SalesInfo(14) = Format(UnitSellingPrice, "#############0.0000")
                End If

                ' The extended price is shown with two decimals: 3.5 times 4 gives 14.00. The
                ' price is a Single, so the product carries single-precision rounding.
                SalesInfo(15) = Format(UnitSellingPrice * InputQty, "##########0.00")
                SalesInfo(16) = "0.00"
                SalesInfo(19) = Format(Now, GlobalS.ComputerDateFormat)
                SalesInfo(20) = "False"
                SalesInfo(23) = "Net 30"

                strCityState = GlobalS.CompanyCity & " " & GlobalS.CompanyState
                strCityState = Left(strCityState, 20)
                SalesInfo(24) = strCityState
                SalesInfo(25) = "UPS"
                SalesInfo(26) = "Ground"
                SalesInfo(27) = ""
                SalesInfo(28) = ""
                SalesInfo(29) = ""
                SalesInfo(30) = ""
                SalesInfo(31) = ""
                SalesInfo(32) = "False"
                SalesInfo(33) = strNotes
                SalesInfo(34) = "False"
                SalesInfo(35) = "" 'GLAccountnumber = ""
                SalesInfo(36) = ""
                SalesInfo(37) = "False"
                SalesInfo(38) = ""
                '        'Tag# Comes in as SerialNumber 
                SalesInfo(41) = ""
                SalesInfo(42) = ""
                SalesInfo(43) = ""
                ' Slot 44 is the line's position within its invoice, starting at 1.
                SalesInfo(44) = Format(II, "###########0")
                SO.AddSoInfo(SalesInfo, "", GlobalS.SalesFooterMemo)
                '***Mark as issued

                SO.LogQtyIssued(CStr(I), StockNum, InputQty)
                SO.MarkItemIssued(CStr(I), StockNum)

                ' Runs after every line rather than once per invoice, so an invoice with three
                ' lines is passed to MarkAllItemsIssued three times.
                SO.MarkAllItemsIssued(InvoiceNumber)

            Next

        Next

        PB.Visible = False

    End Sub

    ''' <summary>
    ''' Returns all InvoiceLine rows of one invoice in a table named InvoiceLine, sorted by ID. An
    ''' invoice with no lines yields an empty table rather than Nothing. The Integer ID is placed
    ''' into the SQL as a number.
    ''' </summary>
    Function GetInvoiceLineItem(ByVal ID As Integer) As DataSet
        Dim strDBConnectionInfo3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\db.mdb"
        Dim DA As OleDbCommand
        Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS1 As New DataSet

        'linking to datafile
        'and setup data adapter to extract info
        Dim conImport3 As OleDbConnection = New OleDbConnection(strDBConnectionInfo3)
        DA = New OleDbCommand("InvoiceLine", conImport3)

        DA.Connection = conImport3

        DA.CommandText = "SELECT * FROM InvoiceLine WHERE InvoiceID = " & ID & "  ORDER BY ID ;"
        DA1.SelectCommand = DA
        'filling table (ds)
        DS1.Clear()
        DA1.Fill(DS1, "InvoiceLine")
        Return DS1
    End Function

    ''' <summary>
    ''' Follows the same pattern for the location rows of one invoice line, returned in a table
    ''' named InvoiceLineItemLocation.
    ''' </summary>
    Function GetInvoiceLineQty(ByVal InvoiceLineID As Integer) As DataSet
        Dim strDBConnectionInfo3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\db.mdb"
        Dim DA As OleDbCommand
        Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS1 As New DataSet


        'linking to datafile
        'and setup data adapter to extract info
        Dim conImport3 As OleDbConnection = New OleDbConnection(strDBConnectionInfo3)
        DA = New OleDbCommand("InvoiceLineItemLocation", conImport3)

        DA.Connection = conImport3

        DA.CommandText = "SELECT * FROM InvoiceLineItemLocation WHERE InvoiceLineID = " & InvoiceLineID & "  ORDER BY ID ;"
        DA1.SelectCommand = DA
        'filling table (ds)
        DS1.Clear()
        DA1.Fill(DS1, "InvoiceLineItemLocation")
        Return DS1
    End Function

    ''' <summary>
    ''' Returns the BusinessName of the vendor with the given ID, with apostrophes replaced by
    ''' spaces, so A'B Tools becomes A B Tools. Returns Unknown when no vendor has that ID.
    ''' </summary>
    Function GetSupplierNameFromCode(ByVal SupplierCode As Integer) As String
        Dim strDBConnectionInfo3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\db.mdb"
        Dim DA As OleDbCommand
        Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS1 As New DataSet
        Dim SupplierName As String


        'linking to datafile
        'and setup data adapter to extract info
        Dim conImport3 As OleDbConnection = New OleDbConnection(strDBConnectionInfo3)
        DA = New OleDbCommand("vendor", conImport3)

        DA.Connection = conImport3

        DA.CommandText = "SELECT * FROM vendor WHERE ID = " & SupplierCode & "  ORDER BY ID ;"
        DA1.SelectCommand = DA
        'filling table (ds)
        DS1.Clear()
        DA1.Fill(DS1, "vendor")

        ' The table was filled under the name vendor, and the lookup by Vendor still finds it,
        ' because DataSet table names are matched without regard to case when only one table fits.
        If DS1.Tables("Vendor").Rows.Count = 0 Then Return "Unknown"

        SupplierName = DS1.Tables("Vendor").Rows(0).Item("BusinessName")
        For i = 1 To Len(Trim(SupplierName))
            If Mid(SupplierName, i, 1) = "'"c Then Mid(SupplierName, i, 1) = " "c
        Next
        Return SupplierName

    End Function

    ''' <summary>
    ''' Returns the customer's AccountNo field for the given ID, or Unknown when no row has that ID.
    ''' ImportSalesOrderInfo stores this value as the customer of the sales order.
    ''' </summary>
    Function GetCustomerNameFromCode(ByVal CustomerCode As Integer) As String
        Dim strDBConnectionInfo3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\db.mdb"
        Dim DA As OleDbCommand
        Dim DA1 As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS1 As New DataSet
        Dim AccountNo As String


        'linking to datafile
        'and setup data adapter to extract info
        Dim conImport3 As OleDbConnection = New OleDbConnection(strDBConnectionInfo3)
        DA = New OleDbCommand("Customer", conImport3)

        DA.Connection = conImport3

        DA.CommandText = "SELECT * FROM Customer WHERE ID = " & CustomerCode & "  ORDER BY ID ;"
        DA1.SelectCommand = DA
        'filling table (ds)
        DS1.Clear()
        DA1.Fill(DS1, "Customer")

        If DS1.Tables("Customer").Rows.Count = 0 Then Return "Unknown"

        AccountNo = DS1.Tables("Customer").Rows(0).Item("AccountNo")
        Return AccountNo

    End Function

    ''' <summary>
    ''' Writes the placeholder purchase order that stands for an assembly. It uses the PO key
    ''' Assembly, the company as supplier, the GlobalS assembly stock number as both stock and
    ''' manufacturer number, the AssemblyBOM category, and the serialized flag as 1 or 0 in slot 41.
    ''' This overload stamps today in slots 2 and 33 and records the given user. LoadAssemblies
    ''' calls the parameterless overload further down instead.
    ''' </summary>
    Sub CreatePurchaseOrderRecord(ByVal User As String)
        Dim X As Integer
        Dim AssyPart(50) As String
        Dim PI As PurchaseInfo

        PI = New PurchaseInfo

        If GlobalAssySerialized = True Then
            X = 1
        Else
            X = 0
        End If

        AssyPart(0) = "Assembly"
        AssyPart(1) = CompanyName1
        AssyPart(2) = Format(Now, GlobalS.ComputerDateFormat)
        AssyPart(3) = GlobalS.GlobalAssemblyStockNum
        AssyPart(4) = GlobalS.GlobalAssyType
        AssyPart(5) = GlobalS.GlobalAssemblyName
        AssyPart(6) = GlobalS.GlobalAssemblyStockNum
        AssyPart(7) = Format(Now, GlobalS.ComputerDateFormat)
        AssyPart(8) = GlobalS.GlobalRevLevel
        AssyPart(9) = "0"
        AssyPart(10) = User
        AssyPart(11) = "0"
        AssyPart(12) = "0"
        AssyPart(13) = "0.0"
        AssyPart(14) = ""
        AssyPart(15) = "0"
        AssyPart(16) = ""
        AssyPart(17) = "0"
        AssyPart(18) = "0"
        AssyPart(19) = "0"
        AssyPart(20) = ""
        AssyPart(21) = ""
        AssyPart(22) = ""
        AssyPart(23) = ""
        AssyPart(24) = ""
        AssyPart(25) = ""
        AssyPart(26) = ""
        AssyPart(27) = ""
        AssyPart(28) = ""
        AssyPart(29) = ""
        AssyPart(30) = "0"
        AssyPart(31) = "0"
        AssyPart(32) = ""
        AssyPart(33) = Format(Now, GlobalS.ComputerDateFormat)
        AssyPart(34) = "0"
        AssyPart(35) = ""
        AssyPart(36) = ""
        AssyPart(37) = ""
        AssyPart(38) = ""
        AssyPart(39) = ""
        AssyPart(40) = "0"
        ' X is converted to the text 1 or 0 on assignment to the string slot.
        AssyPart(41) = X
        AssyPart(42) = ""
        AssyPart(43) = ""
        AssyPart(44) = "0"
        AssyPart(45) = "AssemblyBOM"
        AssyPart(46) = ""
        AssyPart(47) = "0"
        AssyPart(48) = ""
        PI.AddNewAssyPoInfo(AssyPart, True, True, 1)

    End Sub

    ''' <summary>
    ''' Registers the company as a source for the assembly, using the assembly stock number as both
    ''' stock and manufacturer part number, with no supplier part number and a price of 0.
    ''' </summary>
    Sub CreateSecondSourceRecord()
        Dim BSS As SecondSourceInfo

        BSS = New SecondSourceInfo
        'this is masking an issue with vendor and assy and diff numbers.  assume check for assy is okay then ignore vend sub.
        BSS.AddNewSource(GlobalAssemblyStockNum, GlobalAssemblyStockNum, CompanyName1, "", 0, "")
    End Sub

    ''' <summary>
    ''' Adds the assembly header from the Global values with CurrentUser. LoadAssemblies calls
    ''' AddAssemblyName directly with a fixed user name instead of using this method.
    ''' </summary>
    Sub CreateAssemblyRecord()
        Dim SA As AssemblyInfo

        SA = New AssemblyInfo
        SA.AddAssemblyName(GlobalAssemblyStockNum, GlobalAssemblyName, GlobalLaborHrs, GlobalRevLevel, GlobalAssyType, CurrentUser, GlobalOffsetDays, GlobalDropShip)
    End Sub

    ''' <summary>
    ''' Adds the inventory item for the assembly. GlobalAssemblyStockNum serves as both stock and
    ''' manufacturer number, the category is AssemblyBOM, the units are Each to Each with factor 1,
    ''' all prices are 0.00, and the serialized flag comes from X. The revision is then saved on the
    ''' purchase side.
    ''' </summary>
    Sub CreateInventoryRecord()
        Dim CDM As InventoryInfo
        Dim PI As PurchaseInfo

        CDM = New InventoryInfo

        PI = New PurchaseInfo

        'paint frame and paint bomb def have diff ways of getting assy data
        'so have to first create po then inventory record so the data for frame will not be zero across the board here.
        Dim X As Integer
        If GlobalAssySerialized = True Then
            X = 1
        Else
            X = 0
        End If

        CDM.AddNewInventoryItemInfo(GlobalAssemblyStockNum, _
                                               GlobalAssemblyStockNum, _
                                               GlobalAssyType, _
                                               GlobalAssemblyName, _
                                               GlobalRevLevel, _
                                               Format(Today, GlobalS.ComputerDateFormat), _
                                       "", _
                                       0, _
                                       "AssemblyBOM", _
                                       0, _
                                       0, _
                                       0, _
                                       "", _
                                       "", _
                                       "", "", "", _
                                       X, False, _
                                       False, _
                                       0, _
                                       "", "", _
                                       "Each", "Each", 1, _
                                       "0.00", "0.00", "0.00", "0.00", _
                                       "0.00", "0.00", "", "", "", "", "", "")

        ' Records GlobalRevLevel against the GlobalS assembly stock number through PurchaseInfo,
        ' after the inventory row has been added.
        PI.SavePurchaseRevNum(GlobalS.GlobalAssemblyStockNum, GlobalRevLevel)

    End Sub

    ''' <summary>
    ''' Sets the total of the placeholder PO to zero, using the same Assembly key that both
    ''' CreatePurchaseOrderRecord overloads write into slot 0.
    ''' </summary>
    Sub CreateLastPoItemRecord()
        Dim PI As PurchaseInfo

        PI = New PurchaseInfo
        'setup for temp assembly po
        PI.UpdatePOTotal("Assembly", 0, 0, 0)

    End Sub

    ''' <summary>
    ''' Maps one character. An apostrophe becomes a space followed by Foot, a double quote becomes a
    ''' space followed by Inch, each other listed symbol becomes a single space, and anything else
    ''' is returned unchanged. Example: 3/4 followed by a double quote, passed character by
    ''' character, gives 3/4 Inch. Asc fails on an empty string, so callers pass exactly one
    ''' character. The ByRef argument is not modified.
    ''' </summary>
    Function CheckAndFixSizeChars(ByRef CharRead As String) As String
        'replace size marks and characters that are not wanted in descriptions
        CheckAndFixSizeChars = CharRead

        If Asc(CharRead) = 39 Then CheckAndFixSizeChars = " Foot" '  ' Apostrophe
        If Asc(CharRead) = 35 Then CheckAndFixSizeChars = " " '  # Number sign
        If Asc(CharRead) = 34 Then CheckAndFixSizeChars = " Inch" '  " Quote
        If Asc(CharRead) = 91 Then CheckAndFixSizeChars = " " '  [ Brackets
        If Asc(CharRead) = 61 Then CheckAndFixSizeChars = " " '  = equal sign
        If Asc(CharRead) = 124 Then CheckAndFixSizeChars = " " '  | Pipe
        If Asc(CharRead) = 42 Then CheckAndFixSizeChars = " " '  * Asterick
        If Asc(CharRead) = 63 Then CheckAndFixSizeChars = " " '  ? Question mark
        If Asc(CharRead) = 60 Then CheckAndFixSizeChars = " " '  < Less than
        If Asc(CharRead) = 62 Then CheckAndFixSizeChars = " " '  > Greater than

    End Function

    ''' <summary>
    ''' Lower-cases the trimmed text, then capitalizes the first character and the character after
    ''' each space, carriage return, slash or hyphen, so HEX-HEAD BOLT becomes Hex-Head Bolt. After
    ''' a separator, the next character is taken in the same step and the counter skips it. A second
    ''' separator in a row is therefore copied as is, and the letter after it stays lower-case: AB
    ''' CD becomes Ab  cd. A trailing separator adds nothing extra, since Mid past the end returns
    ''' an empty string. Blank input returns an empty string.
    ''' </summary>
    Function ConvertCase(ByVal Str As String) As String
        If Len(Trim(Str)) = 0 Then Return ""
        'ensure that Str has not CAPS lock
        Str = LCase(Trim(Str))

        For iLoop As Integer = 1 To Len(Str)
            If iLoop = 1 Then 'Uppercase first character
                ConvertCase = UCase(Mid$(Str, 1, 1))
            ElseIf Mid$(Str, iLoop, 1) = " "c Or Mid$(Str, iLoop, 1) = vbCr Or Mid$(Str, iLoop, 1) = "/"c Or Mid$(Str, iLoop, 1) = "-"c Then 'Uppercase after a space, carriage return, a / or a -
                ConvertCase = ConvertCase & Mid$(Str, iLoop, 1) & UCase(Mid$(Str, iLoop + 1, 1))
                iLoop = iLoop + 1 'increase the loop counter because we have grabbed the next character
            Else
                ConvertCase = ConvertCase & Mid$(Str, iLoop, 1)
            End If
        Next

    End Function

    ''' <summary>
    ''' Normalizes two phone layouts and passes anything else through unchanged. A 14-character
    ''' value starting with 1- keeps the ten digits at positions 3, 7 and 11 and is formatted with
    ''' the VB6 mask as (NNN) NNN-NNNN. A 12-character value such as NNN-NNN-NNNN or NNN.NNN.NNNN is
    ''' rebuilt from positions 1, 5 and 9, ignoring its separators. After the first branch Str holds
    ''' ten digits, so the 12-character rebuild does not also apply. Blank input returns an empty
    ''' string.
    ''' </summary>
    Function FixPhone(ByVal Str As String) As String
        Dim strPhone As String

        If Len(Trim(Str)) = 0 Then Return ""
        If Left(Str, 2) = "1-" And Len(Trim(Str)) = 14 Then
            Str = Mid(Str, 3, 3) & Mid(Str, 7, 3) & Mid(Str, 11, 4)
            strPhone = VB6.Format(Str, "(###) ###-####")
        Else
            strPhone = Str
        End If


        If Len(Trim(Str)) = 12 Then
            strPhone = "(" & Mid(Str, 1, 3) & ") " & Mid(Str, 5, 3) & "-" & Mid(Str, 9, 4)
        End If

        Return strPhone
    End Function

    ''' <summary>
    ''' Looks up StockNum in Sheet1 of Inventory.mdb and returns the first match's
    ''' SupplierInternalPartNum. Returns an empty string when there is no match or the field is
    ''' null. The value is bound to the positional ? parameter, with Nothing sent as an empty
    ''' string. Because the comparison is LIKE, wildcard characters in StockNum can match several
    ''' rows, and the first one in StockNum order wins.
    ''' </summary>
    Function CheckForImportSupplierPartNum(ByVal StockNum As String) As String
        Dim DC As OleDbCommand
        Dim DA As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS As New DataSet

        'linking to datafile
        'and setup data adapter to extract info
        Dim conImport5 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\Inventory.mdb")

        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("Sheet1", conImport5)
        DC.Connection = conImport5
        DC.CommandText = "SELECT * FROM Sheet1 WHERE StockNum LIKE ? ORDER BY StockNum " & ";"
        DC.Parameters.AddWithValue("StockNum", If(StockNum, ""))

        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "Sheet1")
        If DS.Tables("Sheet1").Rows.Count = 0 Then Return ""

        If Not CheckNull(DS.Tables("Sheet1").Rows(0).Item("SupplierInternalPartNum")) Then
            Return DS.Tables("Sheet1").Rows(0).Item("SupplierInternalPartNum")
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Sets VendorInternalPartNum on each Purchase row in the main database whose StockNum matches,
    ''' newest PO first, and then writes the edits back. The OleDbCommandBuilder derives the UPDATE
    ''' from the SELECT, which requires a primary key or unique column among the selected columns.
    ''' With no matching rows, Update has nothing to send.
    ''' </summary>
    Sub ChangeSupplierPartNum(ByVal StockNum As String, ByVal SupplierPartNum As String)
        Dim DA As OleDbDataAdapter = New OleDbDataAdapter
        Dim dSet As DataSet = New DataSet
        Dim DCB As OleDbCommandBuilder
        Dim DC As OleDbCommand
        Dim ConOleDb As OleDbConnection

        ConOleDb = New OleDbConnection(ConnectionString1)
        DC = New OleDbCommand("Purchase", ConOleDb)
        DC.Connection = ConOleDb
        DC.CommandText = "SELECT *  FROM Purchase WHERE StockNum  LIKE ? ORDER BY PODate DESC;"
        DC.Parameters.AddWithValue("StockNum", If(StockNum, ""))
        DA.SelectCommand = DC
        dSet.Clear()
        DA.Fill(dSet, "Purchase")

        For I = 1 To dSet.Tables("Purchase").Rows.Count
            dSet.Tables("Purchase").Rows(I - 1).BeginEdit()
            dSet.Tables("Purchase").Rows(I - 1)("VendorInternalPartNum") = SupplierPartNum
            dSet.Tables("Purchase").Rows(I - 1).EndEdit()

        Next

        DCB = New OleDbCommandBuilder(DA)
        'Copy the disconnected table to the Access Database (Update it)
        DA.Update(dSet, "Purchase")

    End Sub

    ''' <summary>
    ''' Changes only the first SecondSource row found for the stock number. A blank part number
    ''' leaves that row as it is, and no match exits before any edit. The connection comes from the
    ''' command constructor, so no separate Connection assignment is made.
    ''' </summary>
    Sub ChangeSecondSourceSupplierPartNum(ByVal StockNum As String, ByVal VendorInternalPartNum As String)
        Dim DA As OleDbDataAdapter = New OleDbDataAdapter
        Dim dSet As DataSet = New DataSet
        Dim DCB As OleDbCommandBuilder
        Dim DC As OleDbCommand
        Dim ConOleDb As OleDbConnection

        ConOleDb = New OleDbConnection(ConnectionString1)
        DC = New OleDbCommand("SecondSource", ConOleDb)

        DC.CommandText = "SELECT * FROM SecondSource WHERE StockNum LIKE ? ORDER BY StockNum;"
        DC.Parameters.AddWithValue("StockNum", If(StockNum, ""))

        DA.SelectCommand = DC
        dSet.Clear()
        DA.Fill(dSet, "SecondSource")

        If dSet.Tables("SecondSource").Rows.Count = 0 Then Exit Sub
        dSet.Tables("SecondSource").Rows(0).BeginEdit()

        If Len(Trim(VendorInternalPartNum)) > 0 Then
            dSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum") = VendorInternalPartNum
        End If

        dSet.Tables("SecondSource").Rows(0).EndEdit()

        DCB = New OleDbCommandBuilder(DA)
        'Copy the disconnected table to the Access Database (Update it)
        DA.Update(dSet, "SecondSource")

    End Sub

    ''' <summary>
    ''' Makes sure the EchoMaster staging table in the fixed import database has the expected
    ''' columns, and returns a report. When GetDatabaseSchema is set, it only lists the planned
    ''' columns. Otherwise, a table that cannot be read is created outright, and an existing table
    ''' gets each column added, or altered when the add fails, one ALTER TABLE at a time. The report
    ''' starts with the table name and lists each change, separated by carriage returns.
    ''' </summary>
    Function CheckEchoNewTable() As String

        Dim DefInvLocS As New ConnectionStrings
        Dim Buffer(10) As String
        Dim NeedToAdd As Boolean
        Dim r As Integer
        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"
        Dim ExVal As Long
        Dim LastField As Integer
        Dim ad As OleDbCommand
        Dim BA() As String
        Dim tname As String
        Dim dad As OleDbDataAdapter
        Dim dds As DataSet
        Dim myChanges As String

        tname = "EchoMaster"

        Buffer = DefInvLocS.ReadAccessDBOwnerConnectionStrings
        'linking to datafile
        'and setup data adapter to extract info


        dad = New OleDbDataAdapter
        dds = New DataSet

        'Datareader objects are usually  hooked up to a specific command
        'linking to datafile 
        Dim DB As OleDbConnection = New OleDbConnection(strDBConnectionInfo2)
        ad = New OleDbCommand(tname, DB)

        Dim ads As New OleDbCommand(tname, DB)
        ad.Connection = DB
        ads.Connection = DB

        ad.CommandText = "SELECT * FROM " & tname

        dad.SelectCommand = ad
        dds.Clear()

        ExVal = 0

        ' This definition is executed when the table is missing, and it is also split below into
        ' the per-column clauses used by ALTER TABLE. A column definition therefore must not
        ' contain a comma.
        ads.CommandText = "CREATE TABLE EchoMaster (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , StockNum TEXT(25) , ManfPartNum TEXT(40) , PartDescription TEXT(100) , CategoryName TEXT(30) , ManfName TEXT(20) , PackageType TEXT(30) , DrawingPath TEXT(255) , UnitCost DOUBLE NOT NULL default 0 , QtyInStock  LONG NOT NULL default 0 , VendorInternalPartNum TEXT(30) , SupplierName TEXT(60) , Layout_PCB_Footprint  TEXT(30) , RevNum  TEXT(15) , SubCategoryName TEXT(30) )"

        ' Splitting on commas gives 15 pieces, indices 0 to 14. Piece 0 is the CREATE TABLE prefix
        ' with the AutoNumber column, which is handled separately below. Pieces 1 to 14 are one
        ' column each, each starting with a space.
        BA = ads.CommandText.Split(","c)
        ' LastField is 14. The last piece is 27 characters including its leading space and has a
        ' trimmed length of 26, so the statement after this one keeps its first 25 characters.
        ' That drops the trailing space and parenthesis and leaves the column clause intact.
        LastField = BA.GetUpperBound(0)

        'extra closing bracket on last field
        BA(LastField) = Mid(BA(LastField), 1, Len(Trim(BA(LastField))) - 1)

        ' In schema mode nothing is read or changed. The report is the table name followed by the
        ' 14 column clauses, without the AutoNumber piece.
        If GetDatabaseSchema = True Then

            myChanges = tname

            For r = 1 To LastField
                myChanges = myChanges & ControlChars.Cr & BA(r)
            Next

            Return myChanges

        End If

        ' Fill opens the connection itself. Reading a missing table throws, and the OLE DB error
        ' code is kept in ExVal. A successful read leaves ExVal at 0, and any code other than the
        ' table-missing one also leads on to the column checks.
        Try
            dad.Fill(dds, tname)
        Catch ex As Exception
            ExVal = CType(ex, OleDbException).ErrorCode
        End Try

        'table does not exist
        If ExVal = &H80040E37 Then
            'trying to add a column or create a new table
            Try
                ' ExecuteNonQuery needs an open connection, unlike Fill, so the connection is
                ' opened explicitly here. A failure to open becomes the returned text.
                DB.Open()
            Catch ex1 As Exception
                Return ex1.Message
            End Try

            Try
                ' Runs the CREATE TABLE. On failure the connection is closed and the provider's
                ' message becomes the return value.
                ads.ExecuteNonQuery()
            Catch ex2 As Exception
                DB.Close()
                Return ex2.Message
            End Try

            Try
                DB.Close()
            Catch ex1 As Exception
            End Try
            Return tname & " Table = Created"
        End If

        Try
            ' An existing table goes through the column checks on one open connection, which is
            ' closed again after the loop.
            DB.Open()
        Catch ex1 As Exception
            Return ex1.Message
        End Try
        '*-----------------Now check for new column needs
        myChanges = tname & " Table"

        ' First tries to add AutoNumber as a key column. If that fails, the second statement tries
        ' to add only the primary-key constraint on AutoNumber. When both fail, nothing is added
        ' to the report.
        ad.CommandText = "ALTER TABLE " & tname & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ad.ExecuteNonQuery()
            NeedToAdd = False
        Catch ex3 As Exception
            NeedToAdd = True
        End Try

        If NeedToAdd = False Then
            myChanges = myChanges & ControlChars.Cr & "AutoNumber Field  Added "
        End If

        If NeedToAdd = True Then
            'was not constrain type either, try adding
            ad.CommandText = "ALTER TABLE " & tname & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                ad.ExecuteNonQuery()
                NeedToAdd = False
            Catch ex3 As Exception
                NeedToAdd = True
            End Try
            If NeedToAdd = False Then
                myChanges = myChanges & ControlChars.Cr & "AutoNumber Field PRIMARY KEY Added "
            End If

        End If
        '* Now add the rest of the columns

        '******************************************
        For r = 1 To LastField

            ' Adds each column clause in turn. A failed ADD is followed by ALTER COLUMN with the
            ' same clause, which reapplies the type and size to the existing column. Only
            ' successful ADDs are listed in the report. Clauses containing LONGTEXT would skip the
            ' ALTER COLUMN step, but this definition has none.
            ad.CommandText = "ALTER TABLE " & tname & " ADD " & BA(r)
            Try
                ad.ExecuteNonQuery()
                NeedToAdd = False
            Catch ex3 As Exception
                NeedToAdd = True
            End Try

            If NeedToAdd = False Then
                myChanges = myChanges & ControlChars.Cr & BA(r) & " Field  Added "
            End If

            'optional memo change if field
            If InStr(BA(r), "LONGTEXT") = 0 Then
                If NeedToAdd = True Then
                    ad.CommandText = "ALTER TABLE " & tname & " ALTER COLUMN " & BA(r)
                    Try
                        ad.ExecuteNonQuery()
                        NeedToAdd = False
                    Catch ex3 As Exception
                        NeedToAdd = True
                    End Try
                End If
            End If
        Next

        Try
            DB.Close()
        Catch ex4 As Exception
        End Try

        ' A report that still holds only the starting text means neither key nor column statements
        ' succeeded.
        If myChanges = tname & " Table" Then
            myChanges = tname & " Table = NO Changes"
        End If

        Return myChanges

    End Function

    ''' <summary>
    ''' Merges the rows of the named source table into EchoMaster, in the same fixed import
    ''' database. It loads EchoMaster into memory, reads the source ordered by PartNumber, and adds
    ''' a new EchoMaster row for each usable source row whose stock number and manufacturer part
    ''' number are both absent. All new rows are written in one Update at the end.
    ''' </summary>
    Sub CondenceECHOTableInfo(ByRef PB As ProgressBar, ByVal TableName As String)
        'DS is the EchoMaster table, DS1 is the source table being merged into it.
        Dim strPackageType As String
        Dim DR1 As DataRow 'new datarow
        Dim RC1 As DataRowCollection 'EchoMaster rows
        Dim strManfPartno As String
        Dim strDescr As String
        Dim DescCommaIndex As Integer
        Dim strDrawingPath As String
        Dim strMfg As String
        Dim strVendor As String
        Dim strVPN As String
        Dim strSubCategory As String
        Dim strPartNum As String
        Dim strPackageType2 As String
        Dim strCategoryName As String
        Dim strSearch2 As String
        Dim DR2() As DataRow
        Dim dblPrice As Single
        Dim intStockQty As Integer
        Dim I As Integer
        Dim DC As OleDbCommand
        Dim DA As OleDbDataAdapter
        Dim DS1 As DataSet
        Dim DB As OleDbConnection

        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"
        Dim DS As DataSet
        Dim DA1 As OleDbDataAdapter
        DA1 = New OleDbDataAdapter
        DS = New DataSet
        'Datareader objects are usually  hooked up to a specific command
        'linking to datafile 
        Dim DB1 As OleDbConnection = New OleDbConnection(strDBConnectionInfo2)
        DC = New OleDbCommand("EchoMaster", DB1)
        DC.Connection = DB1
        ' Rows whose StockNum equals the dash literal are left out. All other EchoMaster rows are
        ' loaded so that duplicates can be found without further queries.
        DC.CommandText = "SELECT * FROM EchoMaster WHERE StockNum NOT LIKE '-----------------' ORDER BY StockNum;"
        DA1.SelectCommand = DC
        DS.Clear()
        DA1.Fill(DS, "EchoMaster")

        RC1 = DS.Tables("EchoMaster").Rows
        DA = New OleDbDataAdapter

        DS1 = New DataSet 'the data from the source table
        DB = New OleDbConnection(strDBConnectionInfo2)

        DC = New OleDbCommand(TableName, DB) 'define the command
        ' TableName is placed into the SQL as given. The source needs PartNumber plus the
        ' MfgPartNumber, Description, PartType, Mfg, Datasheet, VendorPartNo, Vendor, Price,
        ' StockQty and LayoutPCBFootprint columns read below; PackageType may be missing.
        DC.CommandText = "SELECT * FROM " & TableName & " ORDER BY PartNumber;"
        DA.SelectCommand = DC
        'filling table (DS1)
        DS1.Clear()
        DA.Fill(DS1, TableName)

        PB.Visible = True
        PB.Maximum = DS1.Tables(TableName).Rows.Count
        Dim strSearch As String = "StockNum"
        'looping through source table
        For I = 1 To DS1.Tables(TableName).Rows.Count
            ' A fresh detached row is made for every source row. It joins the table through
            ' RC1.Add only when the part is new, and is otherwise discarded.
            DR1 = DS.Tables("EchoMaster").NewRow
            PB.Value = I
            '*** get the manf part num info.
            If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("MfgPartNumber")) Then
                strManfPartno = DS1.Tables(TableName).Rows(I - 1).Item("MfgPartNumber")
                ' Rows whose manufacturer or stock part number is PLACEHOLDER in any case, or a
                ' lone ~, are skipped. Rows where either field is null are skipped as well.
                If UCase(strManfPartno) = "PLACEHOLDER" Then GoTo SkipLine
                If UCase(strManfPartno) = "~" Then GoTo SkipLine

                If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("PartNumber")) Then
                    strPartNum = DS1.Tables(TableName).Rows(I - 1).Item("PartNumber")

                    If UCase(strPartNum) = "PLACEHOLDER" Then GoTo SkipLine
                    If UCase(strPartNum) = "~" Then GoTo SkipLine

                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("Description")) Then
                        strDescr = DS1.Tables(TableName).Rows(I - 1).Item("Description")
                    Else
                        strDescr = ""
                    End If

                    'category is the first part of the description, else the part type
                    DescCommaIndex = InStr(strDescr, ",")
                    ' The category is the description text before the first comma when that comma
                    ' is at position 3 or later, so RES, 10K gives RES, which becomes Resistor
                    ' below. With no comma, or a comma at position 1 or 2, PartType is used, or an
                    ' empty string when PartType is null.
                    If DescCommaIndex > 2 Then
                        strCategoryName = Mid(strDescr, 1, DescCommaIndex - 1)
                    ElseIf Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("PartType")) Then
                        strCategoryName = DS1.Tables(TableName).Rows(I - 1).Item("PartType")
                    Else
                        strCategoryName = ""
                    End If

                    ' The four abbreviations are expanded regardless of case; any other category
                    ' is kept as found.
                    If UCase(strCategoryName) = "CAP" Then strCategoryName = "Capacitor"
                    If UCase(strCategoryName) = "CONN" Then strCategoryName = "Connector"
                    If UCase(strCategoryName) = "RES" Then strCategoryName = "Resistor"
                    If UCase(strCategoryName) = "TRANS" Then strCategoryName = "Transistor"

                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("PartType")) Then
                        strSubCategory = DS1.Tables(TableName).Rows(I - 1).Item("PartType")
                    Else
                        strSubCategory = ""
                    End If

                    'echomasterfield manf name
                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("Mfg")) Then
                        strMfg = DS1.Tables(TableName).Rows(I - 1).Item("Mfg")
                    Else
                        strMfg = ""
                    End If

                    'echomasterfield drawingpath
                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("Datasheet")) Then
                        strDrawingPath = DS1.Tables(TableName).Rows(I - 1).Item("Datasheet")
                    Else
                        strDrawingPath = ""
                    End If

                    '   'echomasterfield vend part #
                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("VendorPartNo")) Then
                        strVPN = DS1.Tables(TableName).Rows(I - 1).Item("VendorPartNo")
                    Else
                        strVPN = ""
                    End If

                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("Vendor")) Then
                        strVendor = DS1.Tables(TableName).Rows(I - 1).Item("Vendor")
                    Else
                        strVendor = ""
                    End If

                    ' Price and StockQty are converted inside Try blocks, so a value that cannot
                    ' convert to Single or Integer is stored as 0 instead of stopping the merge.
                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("Price")) Then
                        Try
                            dblPrice = DS1.Tables(TableName).Rows(I - 1).Item("Price")
                        Catch ex As Exception
                            dblPrice = 0
                        End Try

                    Else
                        dblPrice = 0
                    End If

                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("StockQty")) Then
                        Try
                            intStockQty = DS1.Tables(TableName).Rows(I - 1).Item("StockQty")
                        Catch ex As Exception
                            intStockQty = 0
                        End Try
                    Else
                        intStockQty = 0
                    End If

                    ' The Try absorbs a source table without a PackageType column. In that case
                    ' strPackageType is not reassigned for this row.
                    Try
                        If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("PackageType")) Then
                            strPackageType = DS1.Tables(TableName).Rows(I - 1).Item("PackageType")
                        Else
                            strPackageType = ""
                        End If
                    Catch ex As Exception
                    End Try

                    If Not CheckNull(DS1.Tables(TableName).Rows(I - 1).Item("LayoutPCBFootprint")) Then
                        strPackageType2 = DS1.Tables(TableName).Rows(I - 1).Item("LayoutPCBFootprint")
                    Else
                        strPackageType2 = ""
                    End If

                    '*logic for searches for dup at moment a stocknum or manfpartnum

                    strSearch2 = "StockNum LIKE '" & Replace(strPartNum, "'", "''") & "'"
                    ' Searches the in-memory EchoMaster, which already includes rows added earlier
                    ' in this loop, so a part number repeated in the source is added only once.
                    ' Apostrophes are doubled for the filter syntax. LIKE without wildcards acts
                    ' as an equality test, but * or % inside a part number would act as wildcards.
                    ' An empty result has an upper bound of -1.
                    DR2 = DS.Tables("EchoMaster").Select(strSearch2, strSearch)

                    If DR2.GetUpperBound(0) <= -1 Then

                        ' The row is added only when neither the stock number nor the manufacturer
                        ' part number is already present.
                        strSearch2 = "ManfPartNum LIKE '" & Replace(strManfPartno, "'", "''") & "'"
                        DR2 = DS.Tables("EchoMaster").Select(strSearch2, strSearch)
                        If DR2.GetUpperBound(0) <= -1 Then
                            'this is for none dups*********************************

                            If Len(Trim(strManfPartno)) > 0 And Trim(strManfPartno) <> "~" Then
                                ' The Left lengths match the TEXT sizes in CheckEchoNewTable's
                                ' CREATE TABLE, so inserted values fit their columns. Blank or ~
                                ' fields are not assigned.
                                DR1.Item("ManfPartNum") = Left(strManfPartno, 40)
                            End If

                            If Len(Trim(strPartNum)) > 0 And Trim(strPartNum) <> "~" Then
                                DR1.Item("StockNum") = Left(strPartNum, 25)
                            End If

                            If Len(Trim(strCategoryName)) > 0 And Trim(strCategoryName) <> "~" Then
                                DR1.Item("CategoryName") = Left(strCategoryName, 30)
                            End If

                            If Len(Trim(strSubCategory)) > 0 And Trim(strSubCategory) <> "~" Then
                                DR1.Item("SubCategoryName") = Left(strSubCategory, 30)
                            End If

                            If Len(Trim(strDescr)) > 0 And Trim(strDescr) <> "~" Then
                                DR1.Item("PartDescription") = Left(strDescr, 100)
                            End If

                            If Len(Trim(strMfg)) > 0 And Trim(strMfg) <> "~" Then
                                DR1.Item("ManfName") = Left(strMfg, 20)
                            End If

                            If Len(Trim(strDrawingPath)) > 0 And Trim(strDrawingPath) <> "~" Then
                                DR1.Item("DrawingPath") = Left(strDrawingPath, 255)
                            End If

                            If Len(Trim(strVPN)) > 0 And Trim(strVPN) <> "~" Then
                                DR1.Item("VendorInternalPartNum") = Left(strVPN, 30)
                            End If

                            If Len(Trim(strVendor)) > 0 And Trim(strVendor) <> "~" Then
                                DR1.Item("SupplierName") = Left(strVendor, 60)
                            End If

                            ' UnitCost and QtyInStock are set on every new row, with 0 when the
                            ' source had no usable number, since both columns are NOT NULL in the
                            ' table definition.
                            DR1.Item("UnitCost") = dblPrice
                            DR1.Item("QtyInStock") = intStockQty
                            If Len(Trim(strPackageType)) > 0 And Trim(strPackageType) <> "~" Then
                                DR1.Item("PackageType") = Left(strPackageType, 30)
                            End If

                            If Len(Trim(strPackageType2)) > 0 And Trim(strPackageType2) <> "~" Then
                                DR1.Item("Layout_PCB_Footprint") = Left(strPackageType2, 30)
                            End If

                            RC1.Add(DR1)

                            ' Lets the window repaint and handle input during a long merge.
                            Application.DoEvents()
                        End If
                    End If
                End If
            End If
SkipLine:

        Next

        ' The command builder generates the INSERT for the added rows from DA1's single-table
        ' SELECT. All new rows reach the database in this one Update after the loop, so an
        ' exception partway through the loop writes nothing.
        Dim DCB As New OleDbCommandBuilder(DA1)
        'Copy the disconnected table to the Access Database (Update it)
        DA1.Update(DS, "EchoMaster")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns True when at least one EchoMaster row's StockNum matches the given value under LIKE.
    ''' Nothing is sent as an empty string.
    ''' </summary>
    Function CheckForDupImportStockNum(ByVal StockNum As String) As Boolean
        Dim DA As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim DB As OleDbConnection
        Dim DC As OleDbCommand
        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"

        'linking to datafile 
        DB = New OleDbConnection(strDBConnectionInfo2)
        'Datareader objects are usually  hooked up to a specific command

        DC = New OleDbCommand("EchoMaster", DB)
        DC.CommandText = "SELECT * FROM EchoMaster WHERE StockNum LIKE ? ORDER BY StockNum;"
        DC.Parameters.AddWithValue("StockNum", If(StockNum, ""))
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "EchoMaster")

        If DS.Tables("EchoMaster").Rows.Count = 0 Then
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Same test against ManfPartNum, with the same LIKE matching and Nothing sent as an empty
    ''' string.
    ''' </summary>
    Function CheckForDupImportManfPartNum(ByVal ManfPartNum As String) As Boolean
        Dim DA As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim DB As OleDbConnection
        Dim DC As OleDbCommand
        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"

        'linking to datafile 
        DB = New OleDbConnection(strDBConnectionInfo2)
        'Datareader objects are usually  hooked up to a specific command

        DC = New OleDbCommand("EchoMaster", DB)
        DC.CommandText = "SELECT * FROM EchoMaster WHERE ManfPartNum LIKE ? ORDER BY StockNum;"
        DC.Parameters.AddWithValue("ManfPartNum", If(ManfPartNum, ""))
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "EchoMaster")

        If DS.Tables("EchoMaster").Rows.Count = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns every EchoMaster2 row, ordered by ID, in a table named EchoMaster2.
    ''' </summary>
    Function GetEchoMaster2() As DataSet
        Dim DA As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS As DataSet = New DataSet

        Dim DB As OleDbConnection
        Dim DC As OleDbCommand
        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"


        'linking to datafile 
        DB = New OleDbConnection(strDBConnectionInfo2)
        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("EchoMaster2", DB)
        DC.CommandText = "SELECT * FROM EchoMaster2  ORDER BY ID;"
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "EchoMaster2")
        Return DS

    End Function
    ''' <summary>
    ''' Inserts one row into EchoMaster from the given values. Text is cut to the column sizes,
    ''' blank or ~ arguments leave their columns unset, QtyInStock is 0, and the row is written
    ''' through a command builder.
    ''' </summary>
    Sub WriteToEchoMaster(ByVal StockNum As String, _
                               ByVal ManfPartNum As String, _
                               ByVal PartDescription As String, _
                               ByVal ManfName As String, _
                               ByVal RevNum As String, _
                               ByVal UnitPrice As Single, _
                               ByVal Category As String)
        Dim BoundVariable As String
        Dim DA As OleDbDataAdapter = New OleDbDataAdapter
        Dim DS As DataSet = New DataSet

        Dim DB As OleDbConnection
        Dim DC As OleDbCommand
        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"


        'linking to datafile 
        DB = New OleDbConnection(strDBConnectionInfo2)
        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("EchoMaster", DB)
        BoundVariable = "'----------'"
        ' The SELECT supplies the column layout that NewRow needs. Rows whose StockNum equals the
        ' dash literal are loaded too, but they are left unchanged, so Update inserts only the new
        ' row.
        DC.CommandText = "SELECT * FROM EchoMaster WHERE StockNum LIKE " & BoundVariable & " ORDER BY StockNum;"
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "EchoMaster")

        Dim DR As DataRow
        Dim DRC As DataRowCollection
        DRC = DS.Tables("EchoMaster").Rows
        DR = DS.Tables("EchoMaster").NewRow


        ' The truncation lengths follow the EchoMaster TEXT sizes: 25 for StockNum, 40 for
        ' ManfPartNum, 100 for the description, 20 for ManfName, 30 for the category and 15 for
        ' RevNum.
        If Len(Trim(StockNum)) > 0 And Trim(StockNum) <> "~" Then
            DR.Item("StockNum") = Left(StockNum, 25)
        End If

        If Len(Trim(ManfPartNum)) > 0 And Trim(ManfPartNum) <> "~" Then
            DR.Item("ManfPartNum") = Left(ManfPartNum, 40)
        End If

        If Len(Trim(PartDescription)) > 0 And Trim(PartDescription) <> "~" Then
            DR.Item("PartDescription") = Left(PartDescription, 100)
        End If

        If Len(Trim(ManfName)) > 0 And Trim(ManfName) <> "~" Then
            DR.Item("ManfName") = Left(ManfName, 20)
        End If

        If Len(Trim(Category)) > 0 And Trim(Category) <> "~" Then
            DR.Item("CategoryName") = Left(Category, 30)
        End If

        ' UnitCost and QtyInStock are set unconditionally because both columns are NOT NULL.
        ' PackageType, DrawingPath and the supplier fields are not written by this method.
        DR.Item("UnitCost") = UnitPrice

        DR.Item("QtyInStock") = 0 'StockQty
        If Len(Trim(RevNum)) > 0 And Trim(RevNum) <> "~" Then
            DR.Item("RevNum") = Left(RevNum, 15)
        End If

        DRC.Add(DR)

        ' The builder derives the INSERT from DA's SELECT, and Update sends the single added row.
        Dim DCB As New OleDbCommandBuilder(DA)
        'Copy the disconnected table to the Access Database (Update it)
        DA.Update(DS, "EchoMaster")
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Reads the Item table and registers each row that has a DrawingPath as a drawing for that
    ''' row's StockNum. Every such drawing uses the category Data Sheet and the type PDF, whatever
    ''' the file extension. Returns before touching the bar when the table is empty, and hides the
    ''' bar at the end.
    ''' </summary>
    Sub LoadDrawing(ByRef PB As ProgressBar)
        Dim DI As DrawingInfo
        Dim FileName As String
        Dim FilePath As String
        Dim Ee() As String
        Dim Ex As Integer
        Dim DS As DataSet
        Dim DA1 As OleDbDataAdapter
        Dim DC As OleDbCommand
        Dim DB As OleDbConnection
        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\WholeSaleSQLSample\Import\cdo CIS.mdb"

        DI = New DrawingInfo
        'linking to datafile
        'and setup data adapter to extract info
        DA1 = New OleDbDataAdapter
        DS = New DataSet
        DB = New OleDbConnection(strDBConnectionInfo2)
        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("Item", DB)
        DC.Connection = DB
        DC.CommandText = "SELECT * FROM Item  ORDER BY AutoNumber ;"
        DA1.SelectCommand = DC
        DS.Clear()
        DA1.Fill(DS, "Item")

        ' iterate through all Rows of the Table 
        If DS.Tables("Item").Rows.Count = 0 Then Exit Sub 'no entries

        PB.Maximum = DS.Tables("Item").Rows.Count
        PB.Visible = True

        For I = 1 To DS.Tables("Item").Rows.Count
            PB.Value = I

            If Not CheckNull(DS.Tables("Item").Rows(I - 1).Item("DrawingPath")) Then
                FilePath = DS.Tables("Item").Rows(I - 1).Item("DrawingPath")
                ' The file name is the text after the last backslash, so a\b\sheet.pdf gives
                ' sheet.pdf. A path without a backslash is used whole.
                Ee = FilePath.Split("\"c)
                Ex = Ee.GetUpperBound(0)
                FileName = Ee(Ex)

                'strDrawingDesc, strDrawingCategory, strStockNum, strDrawingPath, strDrawingType
                DI.AddNewDrawing(FileName, "Data Sheet", DS.Tables("Item").Rows(I - 1).Item("StockNum"), FilePath, "PDF")

            End If

        Next

        PB.Visible = False

    End Sub

    ''' <summary>
    ''' Fills ChildPartNum in Sheet1 of Import1.mdb with up to eight characters taken after the PN:
    ''' marker in each row's PartDescription. All edits are written back in one Update at the end.
    ''' </summary>
    Sub StripPartNumber(ByVal PB As ProgressBar)
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet
        Dim DC As OleDbCommand
        Dim DB As OleDbConnection
        Dim strDBConnectionInfo2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\Import1.mdb"
        Dim cbBuilder As OleDbCommandBuilder
        'linking to datafile
        'and setup data adapter to extract info
        DA = New OleDbDataAdapter
        DS = New DataSet
        DB = New OleDbConnection(strDBConnectionInfo2)
        'Datareader objects are usually  hooked up to a specific command
        DC = New OleDbCommand("Sheet1", DB)
        DC.Connection = DB
        DC.CommandText = "SELECT * FROM Sheet1  ;"
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "Sheet1")

        ' iterate through all Rows of the Table 
        If DS.Tables("Sheet1").Rows.Count = 0 Then Exit Sub 'no entries

        PB.Maximum = DS.Tables("Sheet1").Rows.Count
        PB.Visible = True

        Dim strPartNum As String
        Dim strStrPartNum As String
        Dim strPartNum1 As String

        For I = 1 To DS.Tables("Sheet1").Rows.Count
            PB.Value = I

            If Not CheckNull(DS.Tables("Sheet1").Rows(I - 1).Item("PartDescription")) Then
                strStrPartNum = Trim(DS.Tables("Sheet1").Rows(I - 1).Item("PartDescription"))
            Else
                strStrPartNum = ""
            End If

            ' strPartNum is a String holding InStr's position, and it is converted back to a
            ' number in the addition on the next line. Example: in Bracket PN: 12345678 steel the
            ' marker starts at 9, so copying starts at 13 and yields 12345678. Without the marker
            ' InStr gives 0, so the copy starts at position 4 of the description. An empty
            ' description gives an empty result and no edit.
            strPartNum = InStr(strStrPartNum, "PN: ")
            strPartNum1 = Trim(Mid(strStrPartNum, strPartNum + 4, 8))
            If Len(Trim(strPartNum1)) > 0 Then
                DS.Tables("Sheet1").Rows(I - 1).BeginEdit()
                DS.Tables("Sheet1").Rows(I - 1).Item("ChildPartNum") = Trim(strPartNum1)
                DS.Tables("Sheet1").Rows(I - 1).EndEdit()
            End If

        Next

        ' The command builder turns the edited rows into UPDATE statements; Sheet1 needs a key
        ' column for that to work.
        cbBuilder = New OleDbCommandBuilder(DA)
        'Copy the disconnected table to the Access Database (Update it)
        DA.Update(DS, "Sheet1")
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Builds assemblies from Import1.mdb. Table1 lists each assembly's AssyNum and AssyName, and
    ''' Sheet1 lists the component rows, whose AssemblyNumber matches the AssyNum. For each assembly
    ''' it sets the Global values, creates the company vendor and category, the placeholder PO, the
    ''' second source, the assembly header, the inventory row and the PO total. It then adds each
    ''' component already in inventory as a BOM line and recalculates the levels.
    ''' </summary>
    Sub LoadAssemblies(ByVal PB As ProgressBar)
        Dim A As AssemblyInfo
        Dim DC1 As OleDbCommand
        Dim DS4 As DataSet
        Dim DA5 As OleDbDataAdapter
        Dim DC As OleDbCommand
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet
        Dim strDBConnectionInfo2 As String
        Dim oledbMaster As OleDbConnection
        Dim CDM As InventoryInfo
        Dim strStockNum1 As String

        A = New AssemblyInfo
        CDM = New InventoryInfo

        strDBConnectionInfo2 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Import\Import1.mdb"
        DA = New OleDbDataAdapter
        DS = New DataSet
        'Linking to datafile 
        oledbMaster = New OleDbConnection(strDBConnectionInfo2)
        DC = New OleDbCommand("Sheet1", oledbMaster)
        '*-------------------------------------
        'now do the table 1 entries into the Bom tables 
        '**---------------------------------------------------
        'part number and also need lowest as assy number
        DA5 = New OleDbDataAdapter
        DS4 = New DataSet
        'Linking to datafile 
        DC1 = New OleDbCommand("Table1", oledbMaster)
        Dim oleConn = New OleDbConnection(strDBConnectionInfo2)
        DC1.Connection = oleConn
        DC1.CommandText = "SELECT * FROM Table1  ;"
        DA5.SelectCommand = DC1
        DS4.Clear()

        DA5.Fill(DS4, "Table1")

        If DS4.Tables("Table1").Rows.Count = 0 Then Exit Sub 'no entries

        PB.Maximum = DS4.Tables("Table1").Rows.Count
        PB.Visible = True


        Dim strManf As String
        For I = 1 To DS4.Tables("Table1").Rows.Count
            PB.Value = I

            ' AssyNum names the assembly. The Sheet1 rows whose AssemblyNumber matches it under
            ' LIKE are its components.
            strManf = CStr(DS4.Tables("Table1").Rows(I - 1).Item("AssyNum"))
            DC.Connection = oledbMaster
            DC.CommandText = "SELECT * FROM Sheet1 WHERE AssemblyNumber LIKE ?;"
            ' DC is reused on every iteration, so the previous parameter is removed before binding
            ' the current assembly number; otherwise parameters would pile up from one assembly to
            ' the next.
            DC.Parameters.Clear()
            DC.Parameters.AddWithValue("AssemblyNumber", strManf)

            DA.SelectCommand = DC
            ' Clearing before Fill leaves only the current assembly's components in DS; without it
            ' the rows of earlier assemblies would remain.
            DS.Clear()
            DA.Fill(DS, "Sheet1")


            ' These Global values are read by CreatePurchaseOrderRecord, CreateSecondSourceRecord,
            ' CreateInventoryRecord and the AddAssemblyName call below, so they are set before any
            ' of those calls.
            GlobalAssemblyStockNum = DS4.Tables("Table1").Rows(I - 1).Item("AssyNum")
            GlobalAssemblyName = DS4.Tables("Table1").Rows(I - 1).Item("AssyName")
            ' Every assembly from this import gets revision A, zero labor hours and offset days,
            ' no drop ship, no serialization, and the In House type.
            GlobalRevLevel = "A"
            GlobalLaborHrs = "0"
            GlobalOffsetDays = "0"
            GlobalDropShip = False
            GlobalAssySerialized = False
            GlobalAssyType = "In House"

            ' The order matters. The company vendor and AssemblyBOM category come first, then the
            ' placeholder PO, second source and header, and only then the inventory row, which
            ' CreateInventoryRecord expects to follow the PO. The PO total comes last.
            SetupCategoryAndCompanyName()
            ' Calls the parameterless overload, which records CurrentUser.
            CreatePurchaseOrderRecord()
            CreateSecondSourceRecord()
            ' Adds the header directly with a fixed user name instead of going through
            ' CreateAssemblyRecord.
            A.AddAssemblyName(GlobalAssemblyStockNum, GlobalAssemblyName, GlobalLaborHrs, GlobalRevLevel, GlobalAssyType, "Pat Example", GlobalOffsetDays, GlobalDropShip)

            CreateInventoryRecord()
            CreateLastPoItemRecord()

            For K = 1 To DS.Tables("Sheet1").Rows.Count
                ' UOM abbreviations are expanded as in ImportPurchaseInfo; other values pass
                ' through unchanged.
                strStockNum1 = DS.Tables("Sheet1").Rows(K - 1).Item("UOM")

                Select Case strStockNum1
                    Case "box"
                        strStockNum1 = "Box"
                    Case "ea"
                        strStockNum1 = "Each"
                    Case "ft"
                        strStockNum1 = "Feet"
                    Case "gal"
                        strStockNum1 = "Gallon"
                    Case "in"
                        strStockNum1 = "Inches"
                    Case "oz"
                        strStockNum1 = "Ounce"
                    Case "pr"
                        strStockNum1 = "Pair"
                    Case "qt"
                        strStockNum1 = "Quart"
                End Select

                ' Only components whose ChildPartNum is already an inventory manufacturer part
                ' number become BOM lines, and the others are left out. K gives the line's
                ' position and A its revision.
                If CDM.CheckForDupManfPartNum(DS.Tables("Sheet1").Rows(K - 1).Item("ChildPartNum")) = True Then
                    A.AddAssemblyPart(GlobalAssemblyStockNum, DS.Tables("Sheet1").Rows(K - 1).Item("ChildPartNum"), strStockNum1, DS.Tables("Sheet1").Rows(K - 1).Item("Qty"), "", K, "A")
                End If

            Next
            ' Runs once per assembly, after all of its lines have been added.
            A.CalcLevels(GlobalAssemblyStockNum)

        Next

    End Sub

    ''' <summary>
    ''' Ensures that the AssemblyBOM category exists and that the company is on file as a vendor,
    ''' using the same buffer slots as ImportSupplierInfo: 1 name, 2 address block, 3 phone, 4 fax,
    ''' 5 current user, 6 and 7 empty, 8 and 9 zero.
    ''' </summary>
    Sub SetupCategoryAndCompanyName()
        Dim CH As New CategoryInfo
        Dim DS6 As DataSet
        Dim PRIDANIA As New VendorInfo
        Dim Buffer(50) As String

        Buffer(1) = CompanyName1

        ' The address lines are joined with carriage returns only, whereas ImportSupplierInfo
        ' joins them with full new lines.
        Buffer(2) = CompanyName1 & ControlChars.Cr & CompanyStreet & ControlChars.Cr & CompanyCity & ", " & CompanyState & " " & CompanyZip
        Buffer(3) = CompanyPhone
        Buffer(4) = CompanyFax
        Buffer(5) = CurrentUser
        Buffer(6) = ""
        Buffer(7) = ""
        Buffer(8) = "0"
        Buffer(9) = "0"

        DS6 = CH.GetSingleCategoryInfo("AssemblyBOM")
        If DS6.Tables("Category").Rows.Count = 0 Then
            CH.AddNewCategory("AssemblyBOM")
        End If

        ' The company is added only when GetSingleInfo returns no Supplier row for its name. An
        ' existing vendor is left unchanged.
        DS6 = PRIDANIA.GetSingleInfo(CompanyName1)
        If DS6.Tables("Supplier").Rows.Count = 0 Then
            PRIDANIA.AddVendor(Buffer)
        End If

    End Sub

    ''' <summary>
    ''' The overload that LoadAssemblies calls. It fills the same slot layout as the User overload,
    ''' but with a fixed date in slots 2 and 33, CurrentUser in slot 10, and the unqualified Global
    ''' assembly values.
    ''' </summary>
    Sub CreatePurchaseOrderRecord()
        Dim X As Integer
        Dim AssyPart(50) As String
        Dim PI As PurchaseInfo

        PI = New PurchaseInfo

        If GlobalAssySerialized = True Then
            X = 1
        Else
            X = 0
        End If

        AssyPart(0) = "Assembly"
        AssyPart(1) = CompanyName1
        AssyPart(2) = "01/01/1900"
        AssyPart(3) = GlobalAssemblyStockNum
        AssyPart(4) = GlobalAssyType
        AssyPart(5) = GlobalAssemblyName
        AssyPart(6) = GlobalAssemblyStockNum
        AssyPart(7) = Format(Now, GlobalS.ComputerDateFormat)
        AssyPart(8) = GlobalRevLevel
        AssyPart(9) = "0"
        AssyPart(10) = CurrentUser
        AssyPart(11) = "0"
        AssyPart(12) = "0"
        AssyPart(13) = "0.0"
        AssyPart(14) = ""
        AssyPart(15) = "0"
        AssyPart(16) = ""
        AssyPart(17) = "0"
        AssyPart(18) = "0"
        AssyPart(19) = "0"
        AssyPart(20) = ""
        AssyPart(21) = ""
        AssyPart(22) = ""
        AssyPart(23) = ""
        AssyPart(24) = ""
        AssyPart(25) = ""
        AssyPart(26) = ""
        AssyPart(27) = ""
        AssyPart(28) = ""
        AssyPart(29) = ""
        AssyPart(30) = "0"
        AssyPart(31) = "0"
        AssyPart(32) = ""
        AssyPart(33) = "01/01/1900"
        AssyPart(34) = "0"
        AssyPart(35) = ""
        AssyPart(36) = ""
        AssyPart(37) = ""
        AssyPart(38) = ""
        AssyPart(39) = ""
        AssyPart(40) = "0"
        AssyPart(41) = X
        AssyPart(42) = ""
        AssyPart(43) = ""
        AssyPart(44) = "0"
        AssyPart(45) = "AssemblyBOM"
        AssyPart(46) = ""
        AssyPart(47) = "0"
        AssyPart(48) = ""
        PI.AddNewAssyPoInfo(AssyPart, True, True, 1)

    End Sub

    ''' <summary>
    ''' Rewrites PartDescription in the Inventory and Purchase tables of the main database,
    ''' replacing each character with code 148 by a space followed by Inch. Each table is loaded
    ''' whole, edited in memory and written back with its own command builder, Inventory first.
    ''' </summary>
    Public Sub FixDescriptions(ByRef PB As ProgressBar)
        Dim DC1 As OleDbCommand
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet
        Dim DB1 As OleDbConnection
        Dim cbbuilder As OleDbCommandBuilder

        'linking to datafile
        'and setup data adapter to extract info

        DA = New OleDbDataAdapter
        DS = New DataSet
        DB1 = New OleDbConnection(ConnectionString1)
        'Datareader objects are usually  hooked up to a specific command
        DC1 = New OleDbCommand("Inventory", DB1)
        DC1.Connection = DB1
        DC1.CommandText = "SELECT * FROM Inventory  ORDER BY StockNum ;"
        DA.SelectCommand = DC1
        DS.Clear()
        DA.Fill(DS, "Inventory")

        PB.Visible = True
        PB.Maximum = DS.Tables("Inventory").Rows.Count
        Dim strDescr As String
        Dim strBuf As String

        Dim I As Integer, J As Integer
        For I = 1 To DS.Tables("Inventory").Rows.Count
            PB.Value = I
            If DS.Tables("Inventory").Rows(I - 1).Item("StockNum") = "55001605" Then
                strDescr = ""
            End If

            If Not CheckNull(DS.Tables("Inventory").Rows(I - 1).Item("PartDescription")) Then
                strDescr = DS.Tables("Inventory").Rows(I - 1).Item("PartDescription")
            Else
                strDescr = ""
            End If

            strBuf = ""
            For J = 1 To Len(Trim(strDescr))
                ' Characters other than code 148 are copied as they are. The loop length is the
                ' length of the trimmed description.
                If Mid(strDescr, J, 1) <> Chr(148) Then
                    strBuf = strBuf & Mid(strDescr, J, 1)
                Else
                    strBuf = strBuf & " Inch"
                End If
            Next

            strDescr = strBuf

            ' Every row receives the rebuilt description, whether or not it changed.
            DS.Tables("Inventory").Rows(I - 1).BeginEdit()
            DS.Tables("Inventory").Rows(I - 1).Item("PartDescription") = strDescr
            DS.Tables("Inventory").Rows(I - 1).EndEdit()

        Next

        ' Sends the Inventory edits before the Purchase pass starts.
        cbbuilder = New OleDbCommandBuilder(DA)
        'Copy the disconnected table to the Access Database (Update it)
        DA.Update(DS, "Inventory")
        Application.DoEvents()

        Dim DA1 As OleDbDataAdapter
        Dim DS1 As DataSet
        DA1 = New OleDbDataAdapter
        DS1 = New DataSet
        ' DC1 is reused for the Purchase query once the Inventory update has finished; DA is not
        ' used after that point.
        DC1.Connection = DB1
        DC1.CommandText = "SELECT * FROM Purchase ORDER BY PODate DESC;"
        DA1.SelectCommand = DC1
        DS1.Clear()
        DA1.Fill(DS1, "Purchase")

        PB.Maximum = DS1.Tables("Purchase").Rows.Count

        For x = 1 To DS1.Tables("Purchase").Rows.Count
            PB.Value = x
            If Not CheckNull(DS1.Tables("Purchase").Rows(x - 1).Item("PartDescription")) Then
                strDescr = DS1.Tables("Purchase").Rows(x - 1).Item("PartDescription")
            Else
                strDescr = ""
            End If

            strBuf = ""
            For J = 1 To Len(Trim(strDescr))
                If Mid(strDescr, J, 1) <> Chr(148) Then
                    strBuf = strBuf & Mid(strDescr, J, 1)
                Else
                    strBuf = strBuf & " Inch"
                End If
            Next

            strDescr = strBuf

            DS1.Tables("Purchase").Rows(x - 1).BeginEdit()
            DS1.Tables("Purchase").Rows(x - 1).Item("PartDescription") = strDescr
            DS1.Tables("Purchase").Rows(x - 1).EndEdit()

        Next

        Dim DVB As OleDbCommandBuilder
        ' A separate builder for DA1 generates the Purchase UPDATE statements from the new SELECT.
        DVB = New OleDbCommandBuilder(DA1)
        'Copy the disconnected table to the Access Database (Update it)
        DA1.Update(DS1, "Purchase")

    End Sub

End Class
End Namespace
