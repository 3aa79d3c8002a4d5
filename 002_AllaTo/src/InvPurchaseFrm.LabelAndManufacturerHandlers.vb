' Event handlers for the purchase form: clicking a label shows the chosen supplier's contact card,
' another label opens a ship-date picker, and the manufacturer name and part number combos
' autocomplete as keys are typed and are checked when the user leaves them. Autocomplete builds a
' lookup string from the text before the caret plus the new key and queries VIC.InventoryInfo with
' it. It then refills the dropdown from the rows returned and selects the first item that starts
' with the typed text. Both KeyPress handlers depend on the form-level SmartCMBFlag and on their
' own AsciiCheck string, which each resets to empty after a smart lookup. LanguageFlag 0 or 1
' picks English or Spanish messages.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class InvPurchaseFrm
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Looks up the supplier named in SupplierNameCmb and shows a box built only from the first
    ''' returned row. Each null field becomes an empty string through CheckNull, so a missing phone
    ''' still prints its label.
    ''' </summary>
    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        Dim SupplierRs As DataSet
        Dim Msg As String
        Dim TitleBar As String
        Dim Response As String
        Dim SupplierInfoClass As VIC.VendorInfo
        Dim AddressMemo As String
        Dim ContactName As String
        Dim EmailAddress As String
        Dim Comment As String

        Msg = ""
        SupplierInfoClass = New VIC.VendorInfo

        SupplierRs = SupplierInfoClass.GetSingleInfo(SupplierNameCmb.Text)


        ' When the lookup returns no rows, no message box appears at all.
        If SupplierRs.Tables("Supplier").Rows.Count > 0 Then


            If CheckNull(SupplierRs.Tables("Supplier").Rows(0).Item("SupplierName")) = False Then
                ' Pads the name with spaces to 63 characters, so a 10-character name gets 53
                ' trailing spaces; a null name gives a title of 63 spaces.
                TitleBar = SupplierRs.Tables("Supplier").Rows(0).Item("SupplierName") + Space(63 - Len(SupplierRs.Tables("Supplier").Rows(0).Item("SupplierName")))
            Else
                TitleBar = Space(63)
            End If


            If CheckNull(SupplierRs.Tables("Supplier").Rows(0).Item("AddressMemo")) = False Then
                AddressMemo = SupplierRs.Tables("Supplier").Rows(0).Item("AddressMemo")
            Else
                AddressMemo = ""
            End If

            Dim myPhone As String
            If CheckNull(SupplierRs.Tables("Supplier").Rows(0).Item("Phone")) = False Then
                myPhone = SupplierRs.Tables("Supplier").Rows(0).Item("Phone")
            Else
                myPhone = ""
            End If
            Dim myFax As String
            If CheckNull(SupplierRs.Tables("Supplier").Rows(0).Item("Fax")) = False Then
                myFax = SupplierRs.Tables("Supplier").Rows(0).Item("Fax")
            Else
                myFax = ""
            End If
            If CheckNull(SupplierRs.Tables("Supplier").Rows(0).Item("ContactName")) = False Then
                ContactName = SupplierRs.Tables("Supplier").Rows(0).Item("ContactName")
            Else
                ContactName = ""
            End If
            If CheckNull(SupplierRs.Tables("Supplier").Rows(0).Item("EmailAddress")) = False Then
                EmailAddress = SupplierRs.Tables("Supplier").Rows(0).Item("EmailAddress")
            Else
                EmailAddress = ""
            End If
            If CheckNull(SupplierRs.Tables("Supplier").Rows(0).Item("Comment")) = False Then
                Comment = SupplierRs.Tables("Supplier").Rows(0).Item("Comment")
            Else
                Comment = ""
            End If

            ' A LanguageFlag other than 0 or 1 leaves Msg empty, and the box then shows only the
            ' title.
            If LanguageFlag = 0 Then
                Msg = AddressMemo & vbNewLine & vbNewLine & "Phone # :   " & myPhone & vbNewLine & "Fax # :       " & myFax & vbNewLine & "Contact :    " & ContactName & vbNewLine & "E-mail :     " & EmailAddress & vbNewLine & "Comments :   " & Comment
            End If
            If LanguageFlag = 1 Then
                Msg = AddressMemo & vbNewLine & vbNewLine & "Teléfono # :   " & myPhone & vbNewLine & "Fax # :       " & myFax & vbNewLine & "Contacto :    " & ContactName & vbNewLine & "E-mail :     " & EmailAddress & vbNewLine & "Comentarios :   " & Comment
            End If
            Response = MsgBox(Msg, MsgBoxStyle.OkOnly, TitleBar)
        End If

    End Sub

    ''' <summary>
    ''' Only works while the ship date is editable: it shows the picker, starting from the typed
    ''' date, or from today when the text is blank.
    ''' </summary>
    Private Sub Label14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label14.Click
        If DateShipTxt.ReadOnly = False Then
            DateShipPick.Visible = True
            If Len(Trim(DateShipTxt.Text)) > 0 Then
                Try
                    ' Text that cannot be converted to a date is ignored here, and the picker
                    ' keeps whatever value it already had.
                    DateShipPick.Value = DateShipTxt.Text
                Catch excep As Exception
                End Try
            Else
                DateShipPick.Value = Today
            End If
            DateShipPick.Focus()
        End If
    End Sub

    Private Sub LeadTimeTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LeadTimeTxt.Leave

    End Sub

    ''' <summary>
    ''' Swallowing a key is done by setting KeyAscii to 0, which the final check turns into Handled;
    ''' the early exits set Handled directly instead.
    ''' </summary>
    Private Sub ManfNameCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ManfNameCmb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim rs As DataSet
        Dim N As Integer
        Dim testSTR As String
        Dim MySmartCounter As Integer
        Dim MyKeyAscii As Short
        Dim SelStart As Integer
        Dim LookStr As String

        Dim InventoryClass As New VIC.InventoryInfo

        ' Backspace returns before any filtering, so it always reaches the combo unchanged and
        ' never triggers a lookup.
        If KeyAscii = 8 Then 'backspace 

            Exit Sub

        End If
        ' Space is always allowed; any other key for which CheckAndFixSQLChar returns 32 is
        ' blocked.
        If KeyAscii <> 32 Then 'space
            If CheckAndFixSQLChar(KeyAscii) = 32 Then 'space
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        ' Once the trimmed text passes 20 characters, every further key except backspace is
        ' discarded.
        If VB.Len(VB.Trim(ManfNameCmb.Text)) > 20 Then
            KeyAscii = 0
        Else
            ' Enter is swallowed so it does not reach the combo.
            If KeyAscii = 13 Then
                KeyAscii = 0
            Else
                If SmartCMBFlag = True Then
                    MyKeyAscii = KeyAscii
                    ' During KeyPress the new character is not yet in Text, so the lookup uses the
                    ' text before the caret plus the new character. When Text still equals
                    ' ManfNameAsciiCheck, only the new character is looked up.
                    If ManfNameCmb.Text = ManfNameAsciiCheck Then
                        LookStr = Chr(MyKeyAscii)
                    Else
                        ' Example: text "ACM" with the caret at 3 and key "E" gives LookStr
                        ' "ACME"; any text after the caret is left out.
                        If ManfNameCmb.SelectionStart > -1 Then
                            LookStr = VB.Left(ManfNameCmb.Text, ManfNameCmb.SelectionStart) & Chr(MyKeyAscii)
                        Else
                            LookStr = ManfNameCmb.Text & Chr(MyKeyAscii)

                        End If
                    End If
                    ' A blank LookStr skips the query, so SelStart stays 0 and the match below
                    ' uses only the new character.
                    If Len(Trim(LookStr)) > 0 Then
                        rs = InventoryClass.SmartComboGetManfNameInfo(LookStr)
                        If ManfNameCmb.SelectionStart > -1 Then
                            SelStart = ManfNameCmb.SelectionStart 'find the cursor position cause it can only pop up at the end
                        Else
                            SelStart = 0
                        End If
                        ' The list is replaced only when the query returns rows; otherwise the old
                        ' items stay and are still searched below.
                        If rs.Tables("Inventory").Rows.Count > 0 Then
                            ManfNameCmb.Items.Clear()
                            For N = 1 To rs.Tables("Inventory").Rows.Count 'dump them into the control
                                ' FindStringExact is a case-insensitive whole-item match, so a
                                ' name is skipped if an item already equals it. Stored items are
                                ' upper-cased.
                                If ManfNameCmb.FindStringExact(rs.Tables("Inventory").Rows(N - 1).Item("ManfName")) = -1 Then
                                    ManfNameCmb.Items.Add(UCase(rs.Tables("Inventory").Rows(N - 1).Item("ManfName"))) 'this added to smart it up
                                End If
                            Next N 'sweep controls to fill in array to populate list
                        End If
                    End If
                    ' FindString is a case-insensitive prefix search that returns the first
                    ' matching index, or -1 when nothing matches.
                    testSTR = VB.Left(ManfNameCmb.Text, SelStart) & Chr(KeyAscii)
                    MySmartCounter = ManfNameCmb.FindString(testSTR)
                    ' No item matches and the caret is past the start: the text is cut at the
                    ' caret and the typed character is appended, which drops any highlighted
                    ' completion. Example: "ACME TOOLS" with the caret at 4 and key "Z" becomes
                    ' "ACMEZ", with the caret at 5.
                    If MySmartCounter = -1 And SelStart > 0 Then
                        ManfNameCmb.SelectionStart = SelStart
                        ManfNameCmb.Text = VB.Left(ManfNameCmb.Text, SelStart) & Chr(MyKeyAscii)
                        eventArgs.Handled = True
                        ManfNameCmb.SelectionStart = SelStart + 1
                        Exit Sub
                    End If
                    ' On a match the whole item fills the box and the part after the typed prefix
                    ' is highlighted, so the next key overwrites it. Example: testSTR "ACM" with
                    ' item "ACME TOOLS" puts the selection start at 3.
                    If MySmartCounter <> -1 Then
                        ManfNameCmb.SelectedIndex = MySmartCounter
                        ManfNameCmb.Text = GetItemString(ManfNameCmb, MySmartCounter)
                        ManfNameCmb.SelectionStart = Len(testSTR)
                        ManfNameCmb.SelectionLength = Len(ManfNameCmb.Text)
                        ' Zeroing the key stops the typed character from being inserted a second
                        ' time on top of the completed text.
                        KeyAscii = 0
                    End If
                    ' After this reset, the branch that uses only the new key runs only while the
                    ' text is empty.
                    ManfNameAsciiCheck = ""
                End If
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the text one character at a time through CheckAndFixSQLChar1, then enforces the
    ''' 20-character limit used by the KeyPress handler.
    ''' </summary>
    Private Sub ManfNameCmb_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNameCmb.Leave
        Dim CheckSTR As String
        Dim X As Short
        Dim Response As MsgBoxResult
        CheckSTR = ""
        For X = 1 To Len(ManfNameCmb.Text)
            CheckSTR = CheckSTR & CheckAndFixSQLChar1(Mid(ManfNameCmb.Text, X, 1))
        Next
        ManfNameCmb.Text = CheckSTR
        ' The length test uses the trimmed text, but the cut keeps the first 20 raw characters.
        ' Example: a 25-character entry keeps characters 1 to 20 after the warning.
        If Len(Trim(ManfNameCmb.Text)) > 20 Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Manf Name Is Too Long", MsgBoxStyle.Critical, "Truncating to 20 Char's")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Fabricante Nombre Es demasiado largo", MsgBoxStyle.Critical, "Cortando a 20 Car's")

            End If
            ManfNameCmb.Text = VB.Left(ManfNameCmb.Text, 20)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as the manufacturer name handler, but uses a 40-character limit,
    ''' CheckAndFixSQLChar2, the part-number query and a wait cursor during lookups.
    ''' </summary>
    Private Sub ManfPartNumCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ManfPartNumCmb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim rs As DataSet
        Dim N As Integer
        Dim testSTR As String
        Dim MySmartCounter As Integer
        Dim MyKeyAscii As Short
        Dim SelStart As Integer
        Dim LookStr As String

        Dim InventoryClass As New VIC.InventoryInfo

        ' Unlike the name handler, the filter runs before the backspace check, so backspace is
        ' dropped whenever CheckAndFixSQLChar2 returns 32 for it.
        If KeyAscii <> 32 Then 'space
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then 'space
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 8 Then 'backspace 

            Exit Sub

        End If


        If VB.Len(VB.Trim(ManfPartNumCmb.Text)) > 40 Then
            KeyAscii = 0
        Else
            If KeyAscii = 13 Then
                KeyAscii = 0
            Else
                If SmartCMBFlag = True Then
                    ' The wait cursor is reset to the default both on the early exit and at the
                    ' end, so every path through the smart branch restores it.
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    MyKeyAscii = KeyAscii
                    If ManfPartNumCmb.Text = ManfPartNumAsciiCheck Then
                        LookStr = Chr(MyKeyAscii)
                    Else
                        If ManfPartNumCmb.SelectionStart > -1 Then
                            LookStr = VB.Left(ManfPartNumCmb.Text, ManfPartNumCmb.SelectionStart) & Chr(MyKeyAscii)
                        Else
                            LookStr = ManfPartNumCmb.Text & Chr(MyKeyAscii)

                        End If
                    End If

                    MyKeyAscii = KeyAscii
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    If Len(Trim(LookStr)) > 0 Then

                        rs = InventoryClass.SmartComboGetManfPartNumInfo(LookStr)
                        If ManfPartNumCmb.SelectionStart > -1 Then
                            SelStart = ManfPartNumCmb.SelectionStart 'find the cursor position cause it can only pop up at the end
                        Else
                            SelStart = 0
                        End If
                        If rs.Tables("Inventory").Rows.Count > 0 Then
                            ManfPartNumCmb.Items.Clear()
                            For N = 1 To rs.Tables("Inventory").Rows.Count 'dump them into the control
                                ' Rows whose part number already matches an item exactly, ignoring
                                ' case, are skipped, so the dropdown holds no duplicates.
                                If ManfPartNumCmb.FindStringExact(rs.Tables("Inventory").Rows(N - 1).Item("ManfPartNum")) = -1 Then
                                    ManfPartNumCmb.Items.Add(UCase(rs.Tables("Inventory").Rows(N - 1).Item("ManfPartNum"))) 'this added to smart it up
                                End If
                            Next N 'sweep controls to fill in array to populate list
                        End If
                    End If
                    testSTR = VB.Left(ManfPartNumCmb.Text, SelStart) & Chr(KeyAscii)
                    MySmartCounter = ManfPartNumCmb.FindString(testSTR)
                    ' Same truncate-at-caret step as in the name combo: the text becomes the
                    ' characters before the caret plus the typed key, and the caret moves past it.
                    If MySmartCounter = -1 And SelStart > 0 Then
                        ManfPartNumCmb.SelectionStart = SelStart
                        ManfPartNumCmb.Text = VB.Left(ManfPartNumCmb.Text, SelStart) & Chr(MyKeyAscii)
                        eventArgs.Handled = True
                        ManfPartNumCmb.SelectionStart = SelStart + 1
                        Me.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                    If MySmartCounter <> -1 Then
                        ManfPartNumCmb.SelectedIndex = MySmartCounter
                        ManfPartNumCmb.Text = GetItemString(ManfPartNumCmb, MySmartCounter)
                        ManfPartNumCmb.SelectionStart = Len(testSTR)
                        ManfPartNumCmb.SelectionLength = Len(ManfPartNumCmb.Text)
                        KeyAscii = 0
                    End If
                    ManfPartNumAsciiCheck = ""
                End If
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default


    End Sub
End Class
