Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb


Namespace PRIDANIA
Partial Public Class AssemblyInfo

    Public Function CheckIfChildPartNumberExists(ByVal AssemblyNum As String, ByVal ChildPartNum As String) As Boolean

        Dim DA As New OleDb.OleDbDataAdapter
        Dim DS As New DataSet
        Dim DT As DataTable
        Dim Found As Boolean
        Dim UpperBound As Integer
        Dim MySearch As String
        Dim ResultDV() As DataRow
        Dim InventoryI As New InventoryInfo
        Dim cn = New OleDbConnection(ConnectionString3)
        Dim cm = New OleDbCommand("AssemblyMaster", cn)
        Dim FindField As String = "ChildPartNum"
        Found = False
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NULL  ORDER BY ItemNumber ;"
        cm.Parameters.AddWithValue("@ParentAssemblyNumber", If(AssemblyNum, String.Empty))
        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "AssemblyMaster")
        DT = DS.Tables("AssemblyMaster")
        MySearch = "ChildPartNum = '" & If(ChildPartNum, String.Empty).Replace("'", "''") & "'"
        ResultDV = DT.Select(MySearch, FindField)

        For UpperBound = 0 To ResultDV.GetUpperBound(0)
            Found = True
        Next

        Return Found
    End Function
    Public Function CheckIfHasSubLevel(ByVal AssemblyNum As String) As Boolean

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cn = New OleDbConnection(ConnectionString3)
        Dim cm = New OleDbCommand("AssemblyMaster", cn)

        cm.Connection = cn
        cm.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NULL  ORDER BY ItemNumber ;"
        cm.Parameters.AddWithValue("@ParentAssemblyNumber", If(AssemblyNum, String.Empty))
        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "AssemblyMaster")

        For x = 1 To DS.Tables("AssemblyMaster").Rows.Count

            If DS.Tables("AssemblyMaster").Rows(x - 1).Item("PartIsAnAssembly") = True Then

                Return True
            End If

        Next

        Return False
    End Function
    Public Function PrintPartsList(ByVal AssemblyNum As String) As DataSet

        Dim PI As New PurchaseInfo
        PI.GetALLPurchaseCostInfo()

        Dim AI As New AssemblyInfo
        Dim CI As New CompanyInformation
        Dim DA As New OleDb.OleDbDataAdapter
        Dim DS As DataSet
        Dim FileExists As String
        Dim ImageExists As Boolean
        Dim cn = New OleDbConnection(ConnectionString3)
        Dim cm = New OleDbCommand("AssemblyMaster", cn)
        Dim FindField As String = "PoDate"
        Dim PartName As String
        Dim PartManfName As String
        Dim PartCost As Single
        Dim TheDs2 As DataSet
        Dim LastChangeDate As Date
        DS = New ReportDataset
        Dim AssemblyNameDS As DataSet = AI.GetSingleInfo(AssemblyNum, "Assembly #")

        If AssemblyNameDS.Tables("AssemblyName").Rows.Count > 0 Then

            If Not IsDBNull(AssemblyNameDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")) Then

                PartName = AssemblyNameDS.Tables("AssemblyName").Rows(0).Item("AssemblyName")
            Else
                PartName = " "
            End If

            LastChangeDate = AssemblyNameDS.Tables("AssemblyName").Rows(0).Item("LastChangeDate")


            If Not IsDBNull(AssemblyNameDS.Tables("AssemblyName").Rows(0).Item("RevNum")) Then

                PartManfName = AssemblyNameDS.Tables("AssemblyName").Rows(0).Item("RevNum")
            Else
                PartManfName = " "
            End If

        End If

        TheDs2 = CI.GetInfo()

        Dim CoLogo As String = TheDs2.Tables("CompanyInfo").Rows(0).Item("Logo")
        ImageExists = File.Exists(SystemImageDir & CoLogo & PictureType)

        If ImageExists = False Then

            CoLogo = "SCRATCH1"

        End If

        Dim FileNumber As Integer = FreeFile()
        FileExists = SystemImageDir & CoLogo & PictureType
        Dim stream As FileStream = New FileStream(FileExists, FileMode.OpenOrCreate, FileAccess.Read)
        Dim logo2(stream.Length - 1) As Byte

        stream.Read(logo2, 0, CType(stream.Length, Integer))
        stream.Close()

        Dim NewDataSet As DataSet
        Dim IIC As New InventoryInfo

        cm.Connection = cn
        cm.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NULL  ORDER BY ItemNumber ;"
        cm.Parameters.AddWithValue("@ParentAssemblyNumber", If(AssemblyNum, String.Empty))
        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "AssemblyMaster")

        If DS.Tables("AssemblyMaster").Rows.Count > 0 Then

            For x = 0 To DS.Tables("AssemblyMaster").Rows.Count - 1

                DS.Tables("AssemblyMaster").Rows(x).BeginEdit()
                DS.Tables("AssemblyMaster").Rows(x).Item("Logo") = logo2

                NewDataSet = IIC.GetInfo(DS.Tables("AssemblyMaster").Rows(x).Item("ChildPartNum"))

                If NewDataSet.Tables("Inventory").Rows.Count > 0 Then

                    If Not IsDBNull(NewDataSet.Tables("Inventory").Rows(0).Item("PartDescription")) Then

                        DS.Tables("AssemblyMaster").Rows(x).Item("PartName") = NewDataSet.Tables("Inventory").Rows(0).Item("PartDescription")
                    End If

                    If Not IsDBNull(NewDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then

                        DS.Tables("AssemblyMaster").Rows(x).Item("ManfPartNum") = NewDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum")

                    End If

                End If

                PartCost = PI.GetItemCost1(DS.Tables("AssemblyMaster").Rows(x).Item("ChildPartNum"))
                DS.Tables("AssemblyMaster").Rows(x).Item("PartCost") = PartCost * DS.Tables("AssemblyMaster").Rows(x).Item("Quantity")
                DS.Tables("AssemblyMaster").Rows(x).Item("AssemblyName") = PartName
                DS.Tables("AssemblyMaster").Rows(x).Item("AssemblyNumRev") = PartManfName
                DS.Tables("AssemblyMaster").Rows(x).Item("LastChangeDate") = LastChangeDate
                DS.Tables("AssemblyMaster").Rows(x).EndEdit()
            Next

            DS.Tables("AssemblyMaster").AcceptChanges()

        End If
        PI.ClearALLPurchaseCostInfo()
        Return DS

    End Function

End Class
End Namespace
