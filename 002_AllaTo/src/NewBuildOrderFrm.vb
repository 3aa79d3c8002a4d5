' Collects the settings for a new build order, checks them, and hands them out through GlobalS
' fields rather than a return value, then closes. Load fills the warehouse list when
' multiwarehouse mode is on and presets the date mode from the saved create method. Create checks
' the number, the name, duplicates and the drop-ship address in that order, and stops at the first
' failure. Cancel sets CancelFlag instead. Every close, however it happens, runs the Closing
' handler, which stores the chosen date mode and saves setup only if that mode changed.
Option Strict Off
Option Explicit On
Public Class NewBuildOrderFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the create method read at load so Closing can tell whether the user switched modes; it
    ''' is typed Object, so the later comparison is late-bound under Option Strict Off.
    ''' </summary>
    Dim OldBuildOrderCreateMethod As Object

    Private Sub NewBuildOrderFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'adds warehouse
        Dim ds As DataSet

        '
        Dim k As Integer
        Dim warehouses As VIC.WareHouseInfo
        Dim SimpleAnswer As MsgBoxResult

        '
        warehouses = New VIC.WareHouseInfo

        If MultiWarehouseFlag = 1 Then
            '======================================================
            'fills warehouse combobox
            ds = warehouses.LoadWarehouseDataset
            ' With no warehouse rows the form closes from inside Load; a message is shown only
            ' when LanguageFlag is 0 or 1.
            If ds.Tables("WarehouseNames").Rows.Count = 0 Then
                If LanguageFlag = 0 Then
                    SimpleAnswer = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                End If
                If LanguageFlag = 1 Then
                    SimpleAnswer = MsgBox("Debes agregar un Almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                End If
                Me.Close()
                Exit Sub
            End If
            'DO NOT EXEC Then update sub
            GlobalS.DoNotExecFlag = True

            Me.WarehouseCmb.DataSource = ds.Tables("WarehouseNames")
            Me.WarehouseCmb.DisplayMember = "WareHouseNum"

            ' Rows are walked 1-based, so the row index is k-1. If several rows match the user's
            ' warehouse, the last one wins; if none match, the combo keeps whatever index binding
            ' gave it.
            For k = 1 To ds.Tables("WarehouseNames").Rows.Count
                If ds.Tables("WarehouseNames").Rows(k - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    Me.WarehouseCmb.SelectedIndex = k - 1
                End If
            Next

            'DO EXEC Then update sub
            Me.WarehouseLbl.Visible = False
            ' The combo starts hidden and is shown only when Subtract Qty In Stock is checked, but
            ' Create reads its text either way.
            Me.WarehouseCmb.Visible = False
            GlobalS.DoNotExecFlag = False
        End If

        Me.StartDateTxt.Value = Today
        Me.BuildOrderNumTxt.Focus()

        ' Checking an option button here fires its CheckedChanged handler, which sets the date
        ' label and drop-ship controls. For example, a saved method of 0 gives Offset Days, "Build
        ' Start Date" and visible drop-ship fields; any other value gives Lead Time.
        OldBuildOrderCreateMethod = GlobalS.BuildOrderCreateMethod
        If GlobalS.BuildOrderCreateMethod = 0 Then
            Me.UseOffsetDaysOpt.Checked = True
        Else
            Me.UseLeadTimeOpt.Checked = True

        End If

    End Sub

    Private Sub NewBuildOrderFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Sub SubtractQtyInStockChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubtractQtyInStockChk.CheckedChanged
        ' Visibility only changes in multiwarehouse mode; otherwise the warehouse controls stay as
        ' they are.
        If MultiWarehouseFlag = 1 Then
            If Me.SubtractQtyInStockChk.Checked Then
                Me.WarehouseLbl.Visible = True
                Me.WarehouseCmb.Visible = True
            Else
                Me.WarehouseLbl.Visible = False
                Me.WarehouseCmb.Visible = False
            End If
        End If
    End Sub

    Private Sub UseOffsetDaysOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseOffsetDaysOpt.CheckedChanged
        ' Acts only when this button becomes checked, so the unchecking event of the other button
        ' changes nothing.
        If Me.UseOffsetDaysOpt.Checked Then
            Me.DateLbl.Text = "Build Start Date"
            Me.DropShipInfoLbl.Visible = True
            Me.DropShipAddressLbl.Visible = True
            Me.DropShipAddressTxt.Visible = True
            Me.NoteLbl.Visible = True
        End If
    End Sub

    Private Sub UseLeadTimeOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseLeadTimeOpt.CheckedChanged
        If Me.UseLeadTimeOpt.Checked Then
            Me.DateLbl.Text = "Build Due Date"
            Me.DropShipInfoLbl.Visible = False
            Me.DropShipAddressLbl.Visible = False
            Me.DropShipAddressTxt.Visible = False
            Me.NoteLbl.Visible = False
        End If
    End Sub

    Private Sub CreateCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateCmd.Click
        Dim SimpleAnswer As MsgBoxResult
        Dim buildOrder As VIC.BuildOrderInfo


        ' The first failed check moves focus to the offending field and leaves the form open with
        ' nothing written to GlobalS.
        buildOrder = New VIC.BuildOrderInfo
        'checks to make sure all fields are okay
        If Len(Trim(Me.BuildOrderNumTxt.Text)) < 1 Then

            If LanguageFlag = 0 Then
                SimpleAnswer = MsgBox("Please Enter Build Order #", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                SimpleAnswer = MsgBox("Por favor, escriba Estructura Orden Número", MsgBoxStyle.Critical, "Información requirió")
            End If
            Me.BuildOrderNumTxt.Focus()
            Exit Sub
        End If
        If Len(Trim(Me.BuildOrderNameTxt.Text)) < 1 Then

            If LanguageFlag = 0 Then
                SimpleAnswer = MsgBox("Please Give Build Order a Name", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                SimpleAnswer = MsgBox("Por favor, Proporcionar Un Estructura Orden Nombre", MsgBoxStyle.Critical, "Información requirió")
            End If
            BuildOrderNameTxt.Focus()
            Exit Sub
        End If

        ' The duplicate check gets the text as typed, while the stored number is uppercased below.
        If CType(buildOrder.CheckForDupBuildOrder(Me.BuildOrderNumTxt.Text), Boolean) = True Then

            If LanguageFlag = 0 Then
                SimpleAnswer = MsgBox("Please Change Build Order #", MsgBoxStyle.Critical, "Duplicate Number Found")
            End If
            If LanguageFlag = 1 Then
                SimpleAnswer = MsgBox("Por favor, Cambio Estructura Orden Número", MsgBoxStyle.Critical, "Duplicado número encontrados")
            End If
            Me.BuildOrderNumTxt.Focus()
            Exit Sub
        End If

        ' A blank drop-ship address matters only in Offset Days mode. No is the default button, so
        ' pressing Enter returns to the field. With a LanguageFlag other than 0 or 1, no prompt
        ' appears, SimpleAnswer stays at its default rather than No, and creation goes ahead.
        If Me.UseOffsetDaysOpt.Checked Then
            If Len(Trim(Me.DropShipAddressTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    SimpleAnswer = MsgBox("Drop Ship Address is Blank" & Chr(13) & "If any Assemblies have the Drop Ship Checked ON" & Chr(13) & "The Generated Purchase Order will NOT have a Drop Ship Address" & Chr(13) & Chr(13) & "Are you Sure you want to leave the Ship To Address Blank", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "No Drop Ship To Address Entered")
                End If
                If LanguageFlag = 1 Then
                    SimpleAnswer = MsgBox("Gota Nave Dirección es blanco" & Chr(13) & "Si alguno de las Asambleas Tiene El Gota Nave Activada (ON)" & Chr(13) & "La orden de compra generado no tendrá una caída buque Dirección" & Chr(13) & Chr(13) & "¿Está seguro de que desea Licencia de la Dirección de destino en blanco", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "No Gota Nave Dirección se inscribió")
                End If
                If SimpleAnswer = MsgBoxResult.No Then
                    Me.DropShipAddressTxt.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' The number is stored uppercased; for example, "bo-12" becomes "BO-12".
        GlobalS.GlobalBuildOrderNum = UCase(Me.BuildOrderNumTxt.Text)
        GlobalS.GlobalBOName = Me.BuildOrderNameTxt.Text
        GlobalS.GlobalBOComment = Me.BOComment.Text
        GlobalS.GlobalBOUseOffsetDays = Me.UseOffsetDaysOpt.Checked
        GlobalS.GlobalBOUseLeadTime = Me.UseLeadTimeOpt.Checked

        ' The date is stored as text in the machine's date format, not as a Date.
        GlobalS.GlobalBOStartDate = Format(Me.StartDateTxt.Value, GlobalS.ComputerDateFormat)
        GlobalS.GlobalBOSubtractQtyInStock = Me.SubtractQtyInStockChk.Checked
        GlobalS.GlobalBOIncludeSubAssemblies = Me.IncludeSubAssembliesChk.Checked
        GlobalS.GlobalDropShipAddress = Me.DropShipAddressTxt.Text

        If MultiWarehouseFlag = 1 Then
            ' The warehouse number is taken from the combo's displayed WareHouseNum text.
            GlobalS.GlobalBOWarehouseNum = Me.WarehouseCmb.Text

        Else
            GlobalS.GlobalBOWarehouseNum = ""
        End If

        Me.Close()


    End Sub

    Private Sub BuildOrderNameTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BuildOrderNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        'checks for validity of part num


        If KeyAscii <> 32 Then
            ' Space always passes. Any other key that CheckAndFixSQLChar reports as 32 is
            ' swallowed before it reaches the box.
            If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
                e.Handled = True
                Exit Sub
            End If
        End If
        ' A key code of 0 is also thrown away.
        If KeyAscii = 0 Then
            'something wrong with the key
            'get rid of it
            e.Handled = True
        End If


    End Sub
    Private Sub BuildOrderNumTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BuildOrderNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii <> 32 Then
            ' Same filter as the name box: space passes, and keys mapped to 32 or with code 0 are
            ' dropped.
            If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
                e.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            'something wrong with the key
            'get rid of it
            e.Handled = True
        End If
    End Sub

    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        ' Only this handler sets CancelFlag; Create leaves it untouched, so the flag is what
        ' separates a cancel from a create.
        CancelFlag = True
        Me.Close()
    End Sub

    Private Sub NewBuildOrderFrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim connectionString As VIC.ConnectionStrings = New VIC.ConnectionStrings
        ' Runs on Create, Cancel and a window close alike, so the chosen mode is kept even when no
        ' order is created. Setup is written only when the mode differs from the one read at load.
        If Me.UseOffsetDaysOpt.Checked Then
            GlobalS.BuildOrderCreateMethod = 0
        Else
            GlobalS.BuildOrderCreateMethod = 1
        End If

        If GlobalS.BuildOrderCreateMethod <> OldBuildOrderCreateMethod Then
            connectionString.SaveSetup()
        End If
    End Sub

    Private Sub NewBuildOrderFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' F1 on the form opens the help page for creating a build order through gotoweb.
        GlobalS.gotoweb("http://help.example/HtmlHelpFiles/Inventory-Create-New-Build-Order.htm")
    End Sub
End Class
