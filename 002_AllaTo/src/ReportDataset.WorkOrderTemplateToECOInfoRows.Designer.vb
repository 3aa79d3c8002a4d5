Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTemplateRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateNameNull()
            Me(Me.tableWorkOrderTemplate.TemplateNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOffsetDaysNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.OffsetDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOffsetDaysNull()
            Me(Me.tableWorkOrderTemplate.OffsetDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubLevelNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.SubLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubLevelNull()
            Me(Me.tableWorkOrderTemplate.SubLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsPiecePartNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.IsPiecePartColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsPiecePartNull()
            Me(Me.tableWorkOrderTemplate.IsPiecePartColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDropShipNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.DropShipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDropShipNull()
            Me(Me.tableWorkOrderTemplate.DropShipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostCodeNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.CostCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostCodeNull()
            Me(Me.tableWorkOrderTemplate.CostCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.AccountNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNumNull()
            Me(Me.tableWorkOrderTemplate.AccountNumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ECOInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableECOInfo As ECOInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableECOInfo = CType(Me.Table,ECOInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EcoNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.EcoNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EcoNum' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.EcoNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.AssemblyNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNum' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.AssemblyNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrevRevLevel() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.PrevRevLevelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrevRevLevel' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.PrevRevLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewRevLevel() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.NewRevLevelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewRevLevel' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.NewRevLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.DateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateCreated' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.DateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateClosed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.DateClosedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateClosed' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.DateClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EcoClosedTxt() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.EcoClosedTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EcoClosedTxt' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.EcoClosedTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChangeReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.ChangeReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeReason' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.ChangeReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EffectitvityDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.EffectitvityDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EffectitvityDate' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.EffectitvityDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StopProductionTxt() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.StopProductionTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StopProductionTxt' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.StopProductionTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WhatToDoTxt() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.WhatToDoTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WhatToDoTxt' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.WhatToDoTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreparedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.PreparedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreparedBy' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.PreparedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectMgr() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.ProjectMgrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectMgr' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.ProjectMgrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DrawingNums() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.DrawingNumsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DrawingNums' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.DrawingNumsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewLastItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.NewLastItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewLastItemNum' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.NewLastItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LaborHrs() As Double
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.LaborHrsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LaborHrs' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.LaborHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyType() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.AssemblyTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyType' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.AssemblyTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_ItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_ItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_ItemNum' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_ItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_StockNum' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_ManfPartNum' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Function() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_FunctionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Function' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_FunctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_RefDes() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_RefDesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_RefDes' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_RefDesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Qty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_QtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Qty' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Units() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_UnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Units' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_PartName() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_PartNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_PartName' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_PartNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_PartRev() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.C_PartRevColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_PartRev' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.C_PartRevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevType() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.RevTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevType' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.RevTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevAction() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.RevActionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevAction' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.RevActionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpperLevels() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.UpperLevelsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpperLevels' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.UpperLevelsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpperLevelsName() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.UpperLevelsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpperLevelsName' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.UpperLevelsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.AssemblyImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyImage' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.AssemblyImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.PartImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartImage' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.PartImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyLogo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.CompanyLogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyLogo' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.CompanyLogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpperLevelsRev() As String
            Get
                Try 
                    Return CType(Me(Me.tableECOInfo.UpperLevelsRevColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpperLevelsRev' in table 'ECOInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableECOInfo.UpperLevelsRevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEcoNumNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.EcoNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEcoNumNull()
            Me(Me.tableECOInfo.EcoNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.AssemblyNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumNull()
            Me(Me.tableECOInfo.AssemblyNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableECOInfo.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrevRevLevelNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.PrevRevLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrevRevLevelNull()
            Me(Me.tableECOInfo.PrevRevLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewRevLevelNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.NewRevLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewRevLevelNull()
            Me(Me.tableECOInfo.NewRevLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.DateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateCreatedNull()
            Me(Me.tableECOInfo.DateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateClosedNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.DateClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateClosedNull()
            Me(Me.tableECOInfo.DateClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEcoClosedTxtNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.EcoClosedTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEcoClosedTxtNull()
            Me(Me.tableECOInfo.EcoClosedTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChangeReasonNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.ChangeReasonColumn)
        End Function
        
    End Class
    
End Class
