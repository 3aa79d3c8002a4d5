''' <summary>
''' Edits one stored settings row that decides which item details appear in a work order traveler's
''' item info box: part number, description, manufacturer, serial number and four user-defined
''' fields, each with a caption and a link target. Load reads the row through
''' VIC.WorkOrderTravelerInfo, sets the checkboxes and captions, builds the same link list in all
''' four combo boxes and then selects each stored link. The four checkbox handlers show or hide the
''' label, text box and combo of their field. Save sends the current control values back in one call
''' and closes the form, which then disposes itself.
''' </summary>
Public Class WorkOrderTravelerItemInfoFrm

    ''' <summary>
    ''' Filled once in Load and read only there; Save does not use it and sends the current control
    ''' values instead.
    ''' </summary>
    Dim WOTravelerItemInfoBoxDs As DataSet

    Private Sub WorkOrderTravelerItemInfoFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim WOTravelerItemInfoObj As New VIC.WorkOrderTravelerInfo

        ' Only the table named "WOTravelerItemInfoBox" is used, and only its first row; any
        ' further rows are ignored.
        WOTravelerItemInfoBoxDs = WOTravelerItemInfoObj.GetAllItemBoxInfo

        ' Part number is checked on every load whatever is stored, so Save sends True unless the
        ' user clears it.
        IncludePartNumChk.Checked = True

        ' With no stored row, the checkboxes keep their designer state, the caption boxes stay
        ' empty, and the combos later fall back to "No Link".
        If WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows.Count > 0 Then

            ' Each stored value is converted to Boolean on assignment. For the user fields, a
            ' change in Checked raises the matching CheckedChanged handler, which also toggles the
            ' label and text box.
            IncludePartDescriptionChk.Checked = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludePartDescription")
            IncludeManfNameChk.Checked = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeManfName")
            IncludeSerialNumChk.Checked = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeSerialNum")
            IncludeUsr1Chk.Checked = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef1")
            IncludeUsr2Chk.Checked = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef2")
            IncludeUsr3Chk.Checked = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef3")
            IncludeUsr4Chk.Checked = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef4")

            ' Combo visibility is set straight from the stored flags, so it follows the stored
            ' setting even when Checked did not change and no CheckedChanged event ran.
            Field1LinktoCmb.Visible = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef1")
            Field2LinktoCmb.Visible = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef2")
            Field3LinktoCmb.Visible = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef3")
            Field4LinktoCmb.Visible = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef4")

            ' A caption is copied only when GlobalS.CheckNull reports a value, so a null column
            ' leaves the text box as designed.
            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")) Then
                UserDefField1Txt.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")
            End If

            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")) Then
                UserDefField2Txt.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")
            End If

            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")) Then
                UserDefField3Txt.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")
            End If

            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")) Then
                UserDefField4Txt.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")
            End If

        End If

        ' All four combos get the same list in the same order: five fixed entries, then one title
        ' for each enabled global text field.
        Field1LinktoCmb.Items.Add("No Link")
        Field2LinktoCmb.Items.Add("No Link")
        Field3LinktoCmb.Items.Add("No Link")
        Field4LinktoCmb.Items.Add("No Link")

        Field1LinktoCmb.Items.Add("Part Date Code")
        Field2LinktoCmb.Items.Add("Part Date Code")
        Field3LinktoCmb.Items.Add("Part Date Code")
        Field4LinktoCmb.Items.Add("Part Date Code")

        Field1LinktoCmb.Items.Add("Category")
        Field2LinktoCmb.Items.Add("Category")
        Field3LinktoCmb.Items.Add("Category")
        Field4LinktoCmb.Items.Add("Category")

        Field1LinktoCmb.Items.Add("Usage Location")
        Field2LinktoCmb.Items.Add("Usage Location")
        Field3LinktoCmb.Items.Add("Usage Location")
        Field4LinktoCmb.Items.Add("Usage Location")

        Field1LinktoCmb.Items.Add("Weight")
        Field2LinktoCmb.Items.Add("Weight")
        Field3LinktoCmb.Items.Add("Weight")
        Field4LinktoCmb.Items.Add("Weight")

        ' A global field is offered only when its flag is exactly 1. For example, if only fields 2
        ' and 4 are enabled, each combo holds seven items, ending with the field 2 title and then
        ' the field 4 title.
        If GlobalS.GlobalUseTextField1 = 1 Then
            Field1LinktoCmb.Items.Add(GlobalS.GlobalTextField1Title)
            Field2LinktoCmb.Items.Add(GlobalS.GlobalTextField1Title)
            Field3LinktoCmb.Items.Add(GlobalS.GlobalTextField1Title)
            Field4LinktoCmb.Items.Add(GlobalS.GlobalTextField1Title)
        End If

        If GlobalS.GlobalUseTextField2 = 1 Then
            Field1LinktoCmb.Items.Add(GlobalS.GlobalTextField2Title)
            Field2LinktoCmb.Items.Add(GlobalS.GlobalTextField2Title)
            Field3LinktoCmb.Items.Add(GlobalS.GlobalTextField2Title)
            Field4LinktoCmb.Items.Add(GlobalS.GlobalTextField2Title)
        End If

        If GlobalS.GlobalUseTextField3 = 1 Then
            Field1LinktoCmb.Items.Add(GlobalS.GlobalTextField3Title)
            Field2LinktoCmb.Items.Add(GlobalS.GlobalTextField3Title)
            Field3LinktoCmb.Items.Add(GlobalS.GlobalTextField3Title)
            Field4LinktoCmb.Items.Add(GlobalS.GlobalTextField3Title)
        End If

        If GlobalS.GlobalUseTextField4 = 1 Then
            Field1LinktoCmb.Items.Add(GlobalS.GlobalTextField4Title)
            Field2LinktoCmb.Items.Add(GlobalS.GlobalTextField4Title)
            Field3LinktoCmb.Items.Add(GlobalS.GlobalTextField4Title)
            Field4LinktoCmb.Items.Add(GlobalS.GlobalTextField4Title)
        End If

        If GlobalS.GlobalUseTextField5 = 1 Then
            Field1LinktoCmb.Items.Add(GlobalS.GlobalTextField5Title)
            Field2LinktoCmb.Items.Add(GlobalS.GlobalTextField5Title)
            Field3LinktoCmb.Items.Add(GlobalS.GlobalTextField5Title)
            Field4LinktoCmb.Items.Add(GlobalS.GlobalTextField5Title)
        End If


        'Need to display the correct value that is in the database.

        Try

            ' The stored links are applied only after the lists are built, so a stored link text
            ' can match an item already in the list. Any exception in this block is caught and
            ' discarded, so the form still opens with whatever combo text was already set.
            If WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows.Count > 0 Then
            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo")) Then
                Field1LinktoCmb.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo")
            End If

            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo")) Then
                Field2LinktoCmb.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo")
            End If

            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo")) Then
                Field3LinktoCmb.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo")
            End If

            If Not GlobalS.CheckNull(WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo")) Then
                Field4LinktoCmb.Text = WOTravelerItemInfoBoxDs.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo")
            End If
            End If

            ' Text that is blank or only spaces becomes "No Link". This covers a missing row, a
            ' null link column or a stored blank, so each combo shows a value after load.
            If Len(Trim(Field1LinktoCmb.Text)) = 0 Then
                Field1LinktoCmb.Text = "No Link"
            End If

            If Len(Trim(Field2LinktoCmb.Text)) = 0 Then
                Field2LinktoCmb.Text = "No Link"
            End If

            If Len(Trim(Field3LinktoCmb.Text)) = 0 Then
                Field3LinktoCmb.Text = "No Link"
            End If

            If Len(Trim(Field4LinktoCmb.Text)) = 0 Then
                Field4LinktoCmb.Text = "No Link"
            End If

        Catch ex As Exception


        End Try


    End Sub

    Private Sub WorkOrderTravelerItemInfoFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposing on Closed frees the form as soon as it closes, so each opening needs a new
        ' instance.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps the label, text box and link combo of user field 1 visible together or hidden
    ''' together. The handler also runs during Load when the stored flag differs from the designer
    ''' state.
    ''' </summary>
    Private Sub IncludeUsr1Chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeUsr1Chk.CheckedChanged

        If IncludeUsr1Chk.Checked = True Then

            UserDefField1Lbl.Visible = True
            UserDefField1Txt.Visible = True
            Field1LinktoCmb.Visible = True
        Else
            UserDefField1Lbl.Visible = False
            UserDefField1Txt.Visible = False
            Field1LinktoCmb.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Same show/hide rule as field 1, applied to the controls of user field 2.
    ''' </summary>
    Private Sub IncludeUsr2Chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeUsr2Chk.CheckedChanged

        If IncludeUsr2Chk.Checked = True Then

            UserDefField2Lbl.Visible = True
            UserDefField2Txt.Visible = True
            Field2LinktoCmb.Visible = True
        Else
            UserDefField2Lbl.Visible = False
            UserDefField2Txt.Visible = False
            Field2LinktoCmb.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Same show/hide rule as field 1, applied to the controls of user field 3.
    ''' </summary>
    Private Sub IncludeUsr3Chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeUsr3Chk.CheckedChanged

        If IncludeUsr3Chk.Checked = True Then

            UserDefField3Lbl.Visible = True
            UserDefField3Txt.Visible = True
            Field3LinktoCmb.Visible = True
        Else
            UserDefField3Lbl.Visible = False
            UserDefField3Txt.Visible = False
            Field3LinktoCmb.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Same show/hide rule as field 1, applied to the controls of user field 4.
    ''' </summary>
    Private Sub IncludeUsr4Chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeUsr4Chk.CheckedChanged
        If IncludeUsr4Chk.Checked = True Then

            UserDefField4Lbl.Visible = True
            UserDefField4Txt.Visible = True
            Field4LinktoCmb.Visible = True
        Else
            UserDefField4Lbl.Visible = False
            UserDefField4Txt.Visible = False
            Field4LinktoCmb.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Sends all settings in one call, whether or not their controls are visible, so a hidden
    ''' field's caption and link are still saved.
    ''' </summary>
    Private Sub SaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCmd.Click

        Dim SaveWOTravelerItemInfoBoxInfoObj As New VIC.WorkOrderTravelerInfo

        ' There are sixteen positional arguments, and their order must match SaveAllInfo: eight
        ' include flags (part number, description, manufacturer, serial number, user fields 1 to
        ' 4), then the four captions, then the four link texts.
        SaveWOTravelerItemInfoBoxInfoObj.SaveAllInfo(IncludePartNumChk.Checked, IncludePartDescriptionChk.Checked, IncludeManfNameChk.Checked, _
                                                     IncludeSerialNumChk.Checked, IncludeUsr1Chk.Checked, IncludeUsr2Chk.Checked, IncludeUsr3Chk.Checked, _
                                                     IncludeUsr4Chk.Checked, UserDefField1Txt.Text, UserDefField2Txt.Text, UserDefField3Txt.Text, _
                                                     UserDefField4Txt.Text, Field1LinktoCmb.Text, Field2LinktoCmb.Text, Field3LinktoCmb.Text, _
                                                     Field4LinktoCmb.Text)

        ' Close runs only after SaveAllInfo returns; if the save throws, the exception leaves this
        ' handler and the form stays open. Closing raises Closed, which disposes the form.
        Me.Close()


    End Sub
End Class
