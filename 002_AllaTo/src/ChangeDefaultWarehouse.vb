' Lets the user choose a default warehouse from a combo box, confirm the choice and save it. The
' choice goes into the shared CurrentUserWarehouse, is persisted through
' ConnectionStrings.SaveSetup, and is shown in a label. Load binds the combo only in
' multi-warehouse mode, closes the form when no warehouses exist, and sets whether the Change
' button is enabled from password rights. A shared default instance lets callers reach the form
' through DefInstance.
Option Strict Off
Option Explicit On

Imports AllaTo.PRIDANIA
Friend Class ChangeDefaultWarehouse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared default form, created lazily by DefInstance or adopted by the constructor.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ChangeDefaultWarehouse
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a new form, so the constructor adopts
    ''' that form as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' A new form becomes the default only when none exists, and then only if DefInstance is
        ' building it or this type declares the entry point. Reflection errors are swallowed.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' The start-up form's first instance is the default instance
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As ChangeDefaultWarehouse
        Get
            ' A disposed default is replaced. Closing disposes the form, so the next access after
            ' closing builds a fresh one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ChangeDefaultWarehouse()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ChangeDefaultWarehouse)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub ChangeCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeCmd.Click
        Dim SetupRev As AllaTo.PRIDANIA.ConnectionStrings
        Dim Reply As MsgBoxResult
        SetupRev = New AllaTo.PRIDANIA.ConnectionStrings
        ' The prompt is English for flag 0 and Spanish for flag 1. DefaultButton2 makes No the
        ' preselected answer.
        If LanguageFlag = 0 Then
            Reply = MsgBox("Are you Sure", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Change Default Warehouse")
        End If
        If LanguageFlag = 1 Then
            Reply = MsgBox("¿Estás seguro", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Cambio Almacén por defecto")
        End If
        If Reply = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The shared value is set before SaveSetup is called, and the label is refreshed
        ' afterwards.
        CurrentUserWarehouse = WarehouseCmb.Text
        SetupRev.SaveSetup()
        CurrentDefaultWarehouseLbl.Text = CurrentUserWarehouse
        Exit Sub

    End Sub

    Private Sub ChangeDefaultWarehouse_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim WarehouseDs As DataSet
        Dim InvInfo As AllaTo.PRIDANIA.InventoryInfo
        Dim WarehouseInfo As WareHouseInfo
        Dim Reply As MsgBoxResult

        InvInfo = New InventoryInfo
        WarehouseInfo = New WareHouseInfo
        CurrentDefaultWarehouseLbl.Text = (CurrentUserWarehouse)
        ' The combo is bound only in multi-warehouse mode; otherwise it is left unbound.
        If MultiWarehouseFlag = 1 Then
            WarehouseDs = WarehouseInfo.LoadWarehouseDataset
            ' An empty WarehouseNames table shows a stop-icon message (style 16) and closes the
            ' form before the rights check.
            If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
                If LanguageFlag = 0 Then
                    Reply = MsgBox("Must Add a Warehouse First" + Chr(13) + "Select Inventory then Add Warehouse", 16, "No Warehouse Found")
                End If
                If LanguageFlag = 1 Then
                    Reply = MsgBox("Debes agregar un Almacén primero" + Chr(13) + "Seleccionar el inventario y después agregar el almacén", 16, "Ningún almacén encontrado")
                End If
                Me.Close()
                Exit Sub
            End If
            ' DoNotExecFlag is true only while the data source and display member are assigned.
            DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            DoNotExecFlag = False
        End If

        ' Check Rights
        If UCase(GlobalPassword) = SP Then
            ChangeCmd.Enabled = True
        Else
            ChangeCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0)("InvEdit"))
        End If

        Exit Sub

    End Sub

    Private Sub ChangeDefaultWarehouse_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposing here is what makes DefInstance create a new form next time.
        Me.Dispose()
    End Sub

    Private Sub ChangeDefaultWarehouse_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Pressing F1 opens the web help page for this form.
        gotoweb("http://www.help-site.example/HtmlHelpFiles/Changing-Default-Warehouse-in-Multiple-Warehouse.htm")
    End Sub

End Class
