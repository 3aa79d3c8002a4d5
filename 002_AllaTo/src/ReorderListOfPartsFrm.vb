' Shows the rows of the shared reorder table held in GlobalS in a read-only grid of stock number,
' manufacturer part number and description. On load the grid style is built once and the table is
' bound. The Refresh button rebinds the same shared table, so changes made to it elsewhere appear.
' Callers reach the form through DefInstance, which hands out one shared instance and builds a new
' one when none exists or the last one was disposed.
Option Strict Off
Option Explicit On
Friend Class ReorderListOfPartsFrm
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ReorderListOfPartsFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As ReorderListOfPartsFrm
		Get
			' A closed form is disposed, so a disposed instance is replaced rather than returned.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag is True only while the constructor runs.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ReorderListOfPartsFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ReorderListOfPartsFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
    Private NumberOfItems As Integer
	
    Private Sub ReorderListOfPartsFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        SetupGrid()

        NumberOfItems = GlobalS.CreatePurchaseReorderPurchaseOrderDT.Rows.Count

    End Sub

    Private Sub SetupGrid()

        Dim TableStyle As New DataGridTableStyle
        ' The style applies only while the bound table's name is Inventory, and NavigateTo below
        ' relies on the same name.
        TableStyle.MappingName = "Inventory"
        TableStyle.AlternatingBackColor = Color.FromName(GlobalS.CurrentAlternatingBackColor)

        Dim ColumnStyle1 As New DataGridTextBoxColumn
        Dim ColumnStyle2 As New DataGridTextBoxColumn
        Dim ColumnStyle3 As New DataGridTextBoxColumn

        With ColumnStyle1
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Disabling the cell text box keeps the column from being edited.
            .TextBox.Enabled = False
        End With

        With ColumnStyle2
            .MappingName = "ManfPartNum"
            .HeaderText = "Manf Part #"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False

        End With

        With ColumnStyle3
            .MappingName = "PartDescription"
            .HeaderText = "Part Description"
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False

        End With

        With TableStyle.GridColumnStyles
            .Add(ColumnStyle1)
            .Add(ColumnStyle2)
            .Add(ColumnStyle3)

        End With

        ' Any failure while adding the style, such as a second style with the same mapping name,
        ' is ignored.
        Try
            DBGrid1.TableStyles.Add(TableStyle)
        Catch ex As Exception

        End Try


        ' With zero rows the grid is left unbound and its visibility is unchanged.
        If GlobalS.CreatePurchaseReorderPurchaseOrderDT.Rows.Count > 0 Then

            With DBGrid1
                .DataSource = GlobalS.CreatePurchaseReorderPurchaseOrderDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "Inventory")
                .Visible = True
            End With

        End If

    End Sub

    Private Sub DisplayGrid()

        If GlobalS.CreatePurchaseReorderPurchaseOrderDT.Rows.Count > 0 Then

            With DBGrid1
                .DataSource = GlobalS.CreatePurchaseReorderPurchaseOrderDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "Inventory")
                .Visible = True
            End With

        End If

    End Sub

    ''' <summary>
    ''' Rebinding reuses the style added on load.
    ''' </summary>
    Private Sub RefreshCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshCmd.Click
        DisplayGrid()
    End Sub

End Class
