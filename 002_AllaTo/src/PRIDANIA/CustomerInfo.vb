Namespace PRIDANIA
Public Class CustomerInfo
    Function GetSearchInfo(ByVal Name As String) As DataSet
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        Dim myVariable As String
        myVariable = Name & "%"

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE CustomerName LIKE ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("CustomerName", myVariable)

      
        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        'provide dataset info to the datagrid object

        GetSearchInfo = DataSetInfo


    End Function

    Function CheckForDupCustomerName(ByVal Name As String) As Boolean
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        Dim myVariable As String
        myVariable = If(Name, "")

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE CustomerName = ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("CustomerName", myVariable)


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        If Not DataSetInfo.Tables.Item("Customer").Rows.Count > 0 Then
            Return False
        Else
            Return True
        End If


    End Function
    Function GetSingleInfo(ByVal Name As String) As DataSet
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        Dim myVariable As String
        myVariable = If(Name, "")

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE CustomerName LIKE ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("CustomerName", myVariable)


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        GetSingleInfo = DataSetInfo


    End Function
    Function GetShippingAddress(ByVal Name As String) As String
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        Dim myVariable As String
        myVariable = If(Name, "")

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE CustomerName LIKE ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("CustomerName", myVariable)


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        If DataSetInfo.Tables.Item("Customer").Rows.Count = 0 Then
            Return ""
        End If

        If Not CheckNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingAddressMemo")) Then
            Return CStr(DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingAddressMemo"))
        Else
            Return ""
        End If


    End Function
    Function GetSingleInfoFromNameAndEmail(ByVal Name As String, ByVal EmailAddress As String) As DataSet
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        Dim myVariable As String
        Dim myVariable2 As String
        myVariable = If(Name, "")
        myVariable2 = If(EmailAddress, "")

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE CustomerName LIKE ? AND EmailAddress LIKE ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("CustomerName", myVariable)
        OleDbCommand1.Parameters.AddWithValue("EmailAddress", myVariable2)


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        GetSingleInfoFromNameAndEmail = DataSetInfo


    End Function
    Function GetCustomerNameFromLoginAndAccountNum(ByVal ContactName As String, ByVal AccountNum As String) As String
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        Dim myVariable As String
        Dim myVariable2 As String
        myVariable = If(ContactName, "")
        myVariable2 = If(AccountNum, "")

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE ContactName = ? AND AccountNum = ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("ContactName", myVariable)
        OleDbCommand1.Parameters.AddWithValue("AccountNum", myVariable2)


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")


        If DataSetInfo.Tables.Item("Customer").Rows.Count > 0 Then

            If Not CheckNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CustomerName")) Then
                Return CStr(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CustomerName"))
            Else
                Return ""
            End If

        Else
            Return ""

        End If

    End Function
    Function GetSingleInfoFromAutoNum(ByVal AutoNum As Integer) As DataSet
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)



        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE AutoNumber = " & AutoNum & " ORDER BY CustomerName ;"


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        GetSingleInfoFromAutoNum = DataSetInfo


    End Function
    Function AddCustomer(ByVal InfoAry() As String) As Boolean

        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet
        Dim OleDbCommand1 As OleDb.OleDbCommand
        Dim DataRowInfo As DataRow
        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider

        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        OleDbCommand1.Connection = Connecting

        Dim myVariable As String
        myVariable = If(InfoAry(1), "")

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE CustomerName LIKE ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("CustomerName", myVariable)


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        If DataSetInfo.Tables.Item("Customer").Rows.Count > 0 Then
            AddCustomer = False
            Exit Function
        End If

        Dim InfoRows As DataRowCollection = DataSetInfo.Tables.Item("Customer").Rows
        DataRowInfo = DataSetInfo.Tables.Item("Customer").NewRow

        DataRowInfo.Item("SalesTaxPercent") = 0.0



        If Len(Trim$(InfoAry(1))) > 0 Then DataRowInfo.Item("CustomerName") = InfoAry(1)
        If Len(Trim$(InfoAry(2))) > 0 Then DataRowInfo.Item("BillingAddressMemo") = InfoAry(2)
        If Len(Trim$(InfoAry(3))) > 0 Then DataRowInfo.Item("Phone") = InfoAry(3)
        If Len(Trim$(InfoAry(4))) > 0 Then DataRowInfo.Item("Fax") = InfoAry(4)
        If Len(Trim$(InfoAry(5))) > 0 Then DataRowInfo.Item("ContactName") = InfoAry(5)
        If Len(Trim$(InfoAry(6))) > 0 Then DataRowInfo.Item("ShippingAddressMemo") = InfoAry(6)
        If Len(Trim$(InfoAry(7))) > 0 Then DataRowInfo.Item("Comment") = InfoAry(7)
        If Len(Trim$(InfoAry(8))) > 0 Then DataRowInfo.Item("EmailAddress") = InfoAry(8)
        If Len(Trim$(InfoAry(9))) > 0 Then DataRowInfo.Item("UserPassword") = InfoAry(9)
        If Len(Trim$(InfoAry(10))) > 0 Then DataRowInfo.Item("AccountNum") = InfoAry(10)
        If Len(Trim$(InfoAry(11))) > 0 Then DataRowInfo.Item("CardType") = InfoAry(11)
        If Len(Trim$(InfoAry(12))) > 0 Then DataRowInfo.Item("CardHolderName") = InfoAry(12)
        If Len(Trim$(InfoAry(13))) > 0 Then DataRowInfo.Item("CreditCardNum") = InfoAry(13)
        If Len(Trim$(InfoAry(14))) > 0 Then DataRowInfo.Item("CreditCardExpMonth") = InfoAry(14)
        If Len(Trim$(InfoAry(15))) > 0 Then DataRowInfo.Item("CreditCardExpYear") = InfoAry(15)
        If Len(Trim$(InfoAry(16))) > 0 Then DataRowInfo.Item("CIDNum") = InfoAry(16)
        If Len(Trim$(InfoAry(17))) > 0 Then DataRowInfo.Item("SalesTaxPercent") = InfoAry(17)
        If Len(Trim$(InfoAry(24))) > 0 Then DataRowInfo.Item("WarehouseNum") = InfoAry(24)

        Try
            If Len(Trim$(InfoAry(18))) > 0 Then DataRowInfo.Item("SalesTaxState") = InfoAry(18)

        Catch ex As Exception

        End Try

        Try
            If Len(Trim$(InfoAry(19))) > 0 Then DataRowInfo.Item("Terms") = InfoAry(19)
            If Len(Trim$(InfoAry(20))) > 0 Then DataRowInfo.Item("FobPoint") = InfoAry(20)
            If Len(Trim$(InfoAry(21))) > 0 Then DataRowInfo.Item("ShipVia") = InfoAry(21)
            If Len(Trim$(InfoAry(22))) > 0 Then DataRowInfo.Item("Service") = InfoAry(22)
            If Len(Trim$(InfoAry(23))) > 0 Then DataRowInfo.Item("ShippingCompany") = InfoAry(23)

        Catch ex As Exception

        End Try

        DataRowInfo.Item("WebGenerated") = False
        InfoRows.Add(DataRowInfo)

        Dim CustomerWebDataAdapterBuilder As New OleDb.OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(DataSetInfo, "Customer")
        AddCustomer = True
    End Function
    Sub EditCustomer(ByVal InfoAry() As String, ByVal AutoNum As Integer, ByVal PrevName As String)
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet
        Dim OleDbCommand1 As OleDb.OleDbCommand


        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider


        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE AutoNumber = " & AutoNum & " ORDER BY CustomerName ;"


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter using the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        If DataSetInfo.Tables.Item("Customer").Rows.Count > 0 Then

            DataSetInfo.Tables.Item("Customer").Rows(0).BeginEdit()

            If Len(Trim$(InfoAry(1))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("CustomerName") = InfoAry(1)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CustomerName")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("CustomerName") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(2))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("BillingAddressMemo") = InfoAry(2)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("BillingAddressMemo")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("BillingAddressMemo") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(3))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("Phone") = InfoAry(3)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("Phone")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("Phone") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(4))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("Fax") = InfoAry(4)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("Fax")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("Fax") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(5))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("ContactName") = InfoAry(5)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("ContactName")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("ContactName") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(6))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingAddressMemo") = InfoAry(6)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingAddressMemo")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingAddressMemo") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(7))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("Comment") = InfoAry(7)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("Comment")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("Comment") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(8))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("EmailAddress") = InfoAry(8)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("EmailAddress")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("EmailAddress") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(9))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("UserPassword") = InfoAry(9)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("UserPassword")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("UserPassword") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(10))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("AccountNum") = InfoAry(10)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("AccountNum")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("AccountNum") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(11))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("CardType") = InfoAry(11)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CardType")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("CardType") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(12))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("CardHolderName") = InfoAry(12)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CardHolderName")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("CardHolderName") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(13))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardNum") = InfoAry(13)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardNum")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardNum") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(14))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardExpMonth") = InfoAry(14)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardExpMonth")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardExpMonth") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(15))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardExpYear") = InfoAry(15)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardExpYear")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("CreditCardExpYear") = Nothing
                End If
            End If

            If Len(Trim$(InfoAry(16))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("CIDNum") = InfoAry(16)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("CIDNum")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("CIDNum") = Nothing
                End If
            End If

            If UseSalesTaxFlag = 1 Then
                If Len(Trim$(InfoAry(17))) > 0 Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxPercent") = CSng(InfoAry(17))
                Else
                    If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxPercent")) Then
                        DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxPercent") = 0
                    End If
                End If


                Try
                    If Len(Trim$(InfoAry(18))) > 0 Then
                        DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxState") = InfoAry(18)
                    Else
                        If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxState")) Then
                            DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxState") = Nothing
                        End If
                    End If
                Catch ex As Exception

                End Try

            End If

            Try
                If Len(Trim$(InfoAry(19))) > 0 Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("Terms") = InfoAry(19)
                Else
                    If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("Terms")) Then
                        DataSetInfo.Tables.Item("Customer").Rows(0).Item("Terms") = Nothing
                    End If
                End If

                If Len(Trim$(InfoAry(20))) > 0 Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("FobPoint") = InfoAry(20)
                Else
                    If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("FobPoint")) Then
                        DataSetInfo.Tables.Item("Customer").Rows(0).Item("FobPoint") = Nothing
                    End If
                End If

                If Len(Trim$(InfoAry(21))) > 0 Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShipVia") = InfoAry(21)
                Else
                    If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShipVia")) Then
                        DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShipVia") = Nothing
                    End If
                End If

                If Len(Trim$(InfoAry(22))) > 0 Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("Service") = InfoAry(22)
                Else
                    If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("Service")) Then
                        DataSetInfo.Tables.Item("Customer").Rows(0).Item("Service") = Nothing
                    End If
                End If

                If Len(Trim$(InfoAry(23))) > 0 Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingCompany") = InfoAry(23)
                Else
                    If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingCompany")) Then
                        DataSetInfo.Tables.Item("Customer").Rows(0).Item("ShippingCompany") = Nothing
                    End If
                End If
            Catch ex As Exception

            End Try

            If Len(Trim$(InfoAry(24))) > 0 Then
                DataSetInfo.Tables.Item("Customer").Rows(0).Item("WarehouseNum") = InfoAry(24)
            Else
                If Not IsDBNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("WarehouseNum")) Then
                    DataSetInfo.Tables.Item("Customer").Rows(0).Item("WarehouseNum") = Nothing
                End If
            End If


            DataSetInfo.Tables.Item("Customer").Rows(0).EndEdit()
            Dim CustomerWebDataAdapterBuilder As New OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DataSetInfo, "Customer")

            'check for name change and update sales file if needed
            If InfoAry(1) <> PrevName Then
                Dim SaleInfol As New SalesInfo
                SaleInfol.ChangeSalesCustomerName(PrevName, InfoAry(1))
            End If

        End If


    End Sub

    Sub DeleteCustomer(ByVal AutoNum As Integer)
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE AutoNumber = " & AutoNum & " ORDER BY CustomerName ;"


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the Data Adapter using the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        If DataSetInfo.Tables.Item("Customer").Rows.Count > 0 Then

            DataSetInfo.Tables.Item("Customer").Rows(0).Delete()


            Dim CustomerWebDataAdapterBuilder As New OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DataSetInfo, "Customer")

        End If

    End Sub


    Function GetAllCustomerNames() As DataSet
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        OleDbCommand1.Connection = Connecting
        OleDbCommand1.CommandText = "SELECT CustomerName FROM Customer ORDER BY CustomerName ;"

        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        GetAllCustomerNames = DataSetInfo
    End Function

    Function GetAllCustomerInfo() As DataSet
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        OleDbCommand1.Connection = Connecting
        OleDbCommand1.CommandText = "SELECT * FROM Customer ORDER BY CustomerName ;"

        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        GetAllCustomerInfo = DataSetInfo
    End Function


    Function GetCustomerSalesTaxState(ByVal CustomerName As String, ByRef CustomerSalesTaxPercentage As Single) As String
        Dim DataAdapter As New OleDb.OleDbDataAdapter()
        Dim DataSetInfo As New DataSet                'set up a new DataSet Object
        Dim OleDbCommand1 As OleDb.OleDbCommand        'Set up Ole command object to select from the Customer Table on all the fields

        Dim Connecting As New OleDb.OleDbConnection(GlobalS.ConnectionString1)  'connect the connection object to the oledb provider
        OleDbCommand1 = New Data.OleDb.OleDbCommand("Customer", Connecting)
        Dim myVariable As String
        myVariable = If(CustomerName, "")

        OleDbCommand1.Connection = Connecting

        OleDbCommand1.CommandText = "SELECT * FROM Customer WHERE CustomerName LIKE ? ORDER BY CustomerName ;"
        OleDbCommand1.Parameters.AddWithValue("CustomerName", myVariable)


        ' Associate the select command with the Data Adapter object.
        DataAdapter.SelectCommand = OleDbCommand1
        'clear any existing dataset
        DataSetInfo.Clear()
        'fill the dataset by means of the dataadapter uning the Customer table
        DataAdapter.Fill(DataSetInfo, "Customer")

        If DataSetInfo.Tables.Item("Customer").Rows.Count > 0 Then
            Try
                If Not CheckNull(DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxState")) Then
                    CustomerSalesTaxPercentage = CSng(DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxPercent"))
                    GetCustomerSalesTaxState = CStr(DataSetInfo.Tables.Item("Customer").Rows(0).Item("SalesTaxState"))
                   
                Else
                    CustomerSalesTaxPercentage = 0.0F
                    GetCustomerSalesTaxState = ""
                End If


            Catch ex As Exception
                CustomerSalesTaxPercentage = 0.0F
                GetCustomerSalesTaxState = ""

            End Try

        Else

            CustomerSalesTaxPercentage = 0.0F
            Return ""
        End If


    End Function

    Function GetTwoLeterState(ByVal StateName As String) As String


        GetTwoLeterState = "XX"
        Select Case UCase(StateName)

            Case "ALABAMA"
                GetTwoLeterState = "AL"
                
            Case "ALASKA"
                GetTwoLeterState = "AK"
            Case "ARIZONA"
                GetTwoLeterState = "AZ"
            Case "ARKANSAS"
                GetTwoLeterState = "AR"
            Case "CALIFORNIA"
                GetTwoLeterState = "CA"
            Case "COLORADO"
                GetTwoLeterState = "CO"
            Case "CONNECTICUT"
                GetTwoLeterState = "CT"
            Case "DELAWARE"
                GetTwoLeterState = "DE"
            Case "DISTRICT OF COLUMBIA"
                GetTwoLeterState = "DC"
            Case "FLORIDA"
                GetTwoLeterState = "FL"
            Case "GEORGIA"
                GetTwoLeterState = "GA"
            Case "HAWAII"
                GetTwoLeterState = "HI"
            Case "IDAHO"
                GetTwoLeterState = "ID"
            Case "ILLINOIS"
                GetTwoLeterState = "IL"
            Case "INDIANA"
                GetTwoLeterState = "IN"
            Case "IOWA"
                GetTwoLeterState = "IA"
            Case "KANSAS"
                GetTwoLeterState = "KS"
            Case "KENTUCKY"
                GetTwoLeterState = "KY"
            Case "LOUISIANA"
                GetTwoLeterState = "LA"
            Case "MAINE"
                GetTwoLeterState = "ME"
            Case "MARYLAND"
                GetTwoLeterState = "MD"
            Case "MASSACHUSETTS"
                GetTwoLeterState = "MA"
            Case "MICHIGAN"
                GetTwoLeterState = "MI"
            Case "MINNESOTA"
                GetTwoLeterState = "MN"
            Case "MISSISSIPPI"
                GetTwoLeterState = "MS"
            Case "MISSOURI"
                GetTwoLeterState = "MO"
            Case "MONTANA"
                GetTwoLeterState = "MT"
            Case "NEBRASKA"
                GetTwoLeterState = "NE"
            Case "NEVADA"
                GetTwoLeterState = "NV"
            Case "NEW HAMPSHIRE"
                GetTwoLeterState = "NH"
            Case "NEW JERSEY"
                GetTwoLeterState = "NJ"
            Case "NEW MEXICO"
                GetTwoLeterState = "NM"
            Case "NEW YORK"
                GetTwoLeterState = "NY"
            Case "NORTH CAROLINA"
                GetTwoLeterState = "NC"
            Case "NORTH DAKOTA"
                GetTwoLeterState = "ND"
            Case "OHIO"
                GetTwoLeterState = "OH"
            Case "OKLAHOMA"
                GetTwoLeterState = "OK"
            Case "OREGON"
                GetTwoLeterState = "OR"
            Case "PENNSYLVANIA"
                GetTwoLeterState = "PA"
            Case "RHODE ISLAND"
                GetTwoLeterState = "RI"
            Case "SOUTH CAROLINA"
                GetTwoLeterState = "SC"
            Case "SOUTH DAKOTA"
                GetTwoLeterState = "SD"
            Case "TENNESSEE"
                GetTwoLeterState = "TN"
            Case "TEXAS"
                GetTwoLeterState = "TX"
            Case "UTAH"
                GetTwoLeterState = "UT"
            Case "VERMONT"
                GetTwoLeterState = "VT"
            Case "VIRGINIA"
                GetTwoLeterState = "VA"
            Case "WASHINGTON"
                GetTwoLeterState = "WA"
            Case "WEST VIRGINIA"
                GetTwoLeterState = "WV"
            Case "WISCONSIN"
                GetTwoLeterState = "WI"
            Case "WYOMING"
                GetTwoLeterState = "WY"

        End Select

    End Function

    Sub FillStateNameList(ByRef StateNameList As System.Windows.Forms.ComboBox)


        StateNameList.Items.Clear()
        StateNameList.Items.Add("")
        StateNameList.Items.Add("ALABAMA")
        StateNameList.Items.Add("ALASKA")
        StateNameList.Items.Add("ARIZONA")
        StateNameList.Items.Add("ARKANSAS")
        StateNameList.Items.Add("CALIFORNIA")
        StateNameList.Items.Add("COLORADO")
        StateNameList.Items.Add("CONNECTICUT")
        StateNameList.Items.Add("DELAWARE")
        StateNameList.Items.Add("DISTRICT OF COLUMBIA")
        StateNameList.Items.Add("FLORIDA")
        StateNameList.Items.Add("GEORGIA")
        StateNameList.Items.Add("HAWAII")
        StateNameList.Items.Add("IDAHO")
        StateNameList.Items.Add("ILLINOIS")
        StateNameList.Items.Add("INDIANA")
        StateNameList.Items.Add("IOWA")
        StateNameList.Items.Add("KANSAS")
        StateNameList.Items.Add("KENTUCKY")
        StateNameList.Items.Add("LOUISIANA")
        StateNameList.Items.Add("MAINE")
        StateNameList.Items.Add("MARYLAND")
        StateNameList.Items.Add("MASSACHUSETTS")
        StateNameList.Items.Add("MICHIGAN")
        StateNameList.Items.Add("MINNESOTA")
        StateNameList.Items.Add("MISSISSIPPI")
        StateNameList.Items.Add("MISSOURI")
        StateNameList.Items.Add("MONTANA")
        StateNameList.Items.Add("NEBRASKA")
        StateNameList.Items.Add("NEVADA")
        StateNameList.Items.Add("NEW HAMPSHIRE")
        StateNameList.Items.Add("NEW JERSEY")
        StateNameList.Items.Add("NEW MEXICO")
        StateNameList.Items.Add("NEW YORK")
        StateNameList.Items.Add("NORTH CAROLINA")
        StateNameList.Items.Add("NORTH DAKOTA")
        StateNameList.Items.Add("OHIO")
        StateNameList.Items.Add("OKLAHOMA")
        StateNameList.Items.Add("OREGON")
        StateNameList.Items.Add("PENNSYLVANIA")
        StateNameList.Items.Add("RHODE ISLAND")
        StateNameList.Items.Add("SOUTH CAROLINA")
        StateNameList.Items.Add("SOUTH DAKOTA")
        StateNameList.Items.Add("TENNESSEE")
        StateNameList.Items.Add("TEXAS")
        StateNameList.Items.Add("UTAH")
        StateNameList.Items.Add("VERMONT")
        StateNameList.Items.Add("VIRGINIA")
        StateNameList.Items.Add("WASHINGTON")
        StateNameList.Items.Add("WEST VIRGINIA")
        StateNameList.Items.Add("WISCONSIN")
        StateNameList.Items.Add("WYOMING")
        StateNameList.Items.Add("NON-US STATE")

    End Sub

    Function GetFullStateName(ByVal StateAbr As String) As String

        Select Case StateAbr

            Case "AL"
                Return "ALABAMA"
            Case "AK"
                Return "ALASKA"
            Case "AZ"
                Return "ARIZONA"
            Case "AR"
                Return "ARKANSAS"
            Case "CA"
                Return "CALIFORNIA"
            Case "CO"
                Return "COLORADO"
            Case "CT"
                Return "CONNECTICUT"
            Case "DE"
                Return "DELAWARE"
            Case "DC"
                Return "DISTRICT OF COLUMBIA"
            Case "FL"
                Return "FLORIDA"
            Case "GA"
                Return "GEORGIA"
            Case "HI"
                Return "HAWAII"
            Case "ID"
                Return "IDAHO"
            Case "IL"
                Return "ILLINOIS"
            Case "IN"
                Return "INDIANA"
            Case "IA"
                Return "IOWA"
            Case "KS"
                Return "KANSAS"
            Case "KY"
                Return "KENTUCKY"
            Case "LA"
                Return "LOUISIANA"
            Case "ME"
                Return "MAINE"
            Case "MD"
                Return "MARYLAND"
            Case "MA"
                Return "MASSACHUSETTS"
            Case "MI"
                Return "MICHIGAN"
            Case "MN"
                Return "MINNESOTA"
            Case "MS"
                Return "MISSISSIPPI"
            Case "MO"
                Return "MISSOURI"
            Case "MT"
                Return "MONTANA"
            Case "NE"
                Return "NEBRASKA"
            Case "NV"
                Return "NEVADA"
            Case "NH"
                Return "NEW HAMPSHIRE"
            Case "NJ"
                Return "NEW JERSEY"
            Case "NM"
                Return "NEW MEXICO"
            Case "NY"
                Return "NEW YORK"
            Case "NC"
                Return "NORTH CAROLINA"
            Case "ND"
                Return "NORTH DAKOTA"
            Case "OH"
                Return "OHIO"
            Case "OK"
                Return "OKLAHOMA"
            Case "OR"
                Return "OREGON"
            Case "PA"
                Return "PENNSYLVANIA"
            Case "RI"
                Return "RHODE ISLAND"
            Case "SC"
                Return "SOUTH CAROLINA"
            Case "SD"
                Return "SOUTH DAKOTA"
            Case "TN"
                Return "TENNESSEE"
            Case "TX"
                Return "TEXAS"
            Case "UT"
                Return "UTAH"
            Case "VT"
                Return "VERMONT"
            Case "VA"
                Return "VIRGINIA"
            Case "WA"
                Return "WASHINGTON"
            Case "WV"
                Return "WEST VIRGINIA"
            Case "WI"
                Return "WISCONSIN"
            Case "WY"
                Return "WYOMING"

        End Select
        Return ""


    End Function

    '========================================
#Region "Versions Comments"
    '======================================
    'VERSION 2.1
    '===========
    ' Changes to the customer maint screen require changes to some of the sub methods in this class.
    '================
    'VERSION 2.0 REV 2.600 Aug 2010
    '================
    ': Make any changes to correspond with changes made to the Customer Maint screen
    '
    '================
    'VERSION 2.0 Dec 2008
    '================
    ': Separate many functions out of each Maint module into different new modules dedicated to getting data from a particular table
    ': This module created exclusively for maintaining customer information within the program.  This module can be copied into any
    ': other programs that also handle customer information.
    '======================================



#End Region
End Class
End Namespace
