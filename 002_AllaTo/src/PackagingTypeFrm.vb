' Maintains the list of packaging types in a grid. On load the form applies the user's add, edit
' and delete rights, fetches every row through VIC.PackagingTypeInfo and styles the grid. Add and
' Edit each work as a two-click toggle whose state is the button caption: the first click hides
' the grid behind a text box, and the second validates, saves and refreshes. PackagingTypeDs holds
' the last fetched rows and CurrentPackagingType holds the name being edited, and both carry over
' between clicks. A shared default instance is kept and is rebuilt once the form has been
' disposed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Partial Class PackagingTypeFrm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared default form returned by DefInstance. It is either set by the constructor or built
    ''' lazily by the getter.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As PackagingTypeFrm
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a form, so that the constructor
    ''' adopts that new form as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Original name taken from the grid on the first Edit click. On Done it is compared with the
    ''' typed text to decide whether the duplicate check applies and whether a rename is written.
    ''' </summary>
    Public CurrentPackagingType As String
    ''' <summary>
    ''' Latest result of GetAllInfo. The Delete and Edit handlers read its row count to skip work
    ''' when the list is empty.
    ''' </summary>
    Public PackagingTypeDs As DataSet

    Public Sub New()
        MyBase.New()
        ' An existing default instance is never replaced here. Only the first form created can
        ' claim the slot.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' A form created directly becomes the default only if its type declares the
                    ' entry point. Any exception from this reflection, such as a null entry point,
                    ' is swallowed.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Shared Property DefInstance() As PackagingTypeFrm
        Get
            ' A form closed earlier has been disposed by the Closed handler, so the next access
            ' builds a fresh one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New PackagingTypeFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As PackagingTypeFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click

        Dim Response As MsgBoxResult
        Dim PackagingTypeInfo As New VIC.PackagingTypeInfo
        Dim tmpds As DataSet

        ' The caption doubles as the mode flag. Both languages' captions are tested so the toggle
        ' works whichever LanguageFlag set the caption.
        If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then
            If GlobalS.LanguageFlag = 0 Then
                AddCmd.Text = "Done"
            End If
            If GlobalS.LanguageFlag = 1 Then
                AddCmd.Text = "Completo"
            End If
            ' While entering a value the other commands are locked and the grid is swapped for an
            ' empty text box.
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            DBGrid1.Visible = False
            PackagingTypeTxt.Visible = True
            PackagingTypeTxt.Text = ""
            PackagingTypeTxt.Focus()

        ElseIf AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            ' Text that is empty or only spaces is rejected. The button stays in Done mode so the
            ' user can correct it.
            If VB.Len(Trim(PackagingTypeTxt.Text)) = 0 Then
                If GlobalS.LanguageFlag = 0 Then
                    Response = MsgBox("Packaging Type Cannot Be NULL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Information Required")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Response = MsgBox("Tipo de embalaje no puede ser nulo", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Información requirió")
                End If
                PackagingTypeTxt.Focus()
                Exit Sub
            End If

            ' Any row returned for the typed name counts as a duplicate. How names are matched is
            ' left to GetSingleInfo.
            tmpds = PackagingTypeInfo.GetSingleInfo(PackagingTypeTxt.Text)
            If tmpds.Tables("PackingListPackagingType").Rows.Count > 0 Then
                If GlobalS.LanguageFlag = 0 Then
                    Response = MsgBox("Duplicate Packaging Type, Please Change", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, PackagingTypeTxt.Text)
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Response = MsgBox("Duplicar el tipo de embalaje, por favor, el cambio", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, PackagingTypeTxt.Text)
                End If
                PackagingTypeTxt.Focus()
                Exit Sub
            End If

            If GlobalS.LanguageFlag = 0 Then
                AddCmd.Text = "Add"
            End If
            If GlobalS.LanguageFlag = 1 Then
                AddCmd.Text = "Añadir"
            End If
            ' Button rights are restored from the first Passwords row unless the upper-cased
            ' password equals GlobalS.SP, in which case all three buttons are enabled.
            If VB.UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If

            PackagingTypeTxt.Visible = False
            DBGrid1.Visible = True
            ' The text is passed as typed. The Trim above is used only for the empty check.
            PackagingTypeInfo.AddPackagingType(PackagingTypeTxt.Text)
            PackagingTypeDs = PackagingTypeInfo.GetAllInfo
            DisplayGrid()
        End If
    End Sub
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim PackagingTypeInfo As New VIC.PackagingTypeInfo
        Dim Response As MsgBoxResult
        Dim PackagingTypeStr As String

        ' With no rows there is nothing to delete, and no current grid row is read.
        If PackagingTypeDs.Tables("PackingListPackagingType").Rows.Count = 0 Then Exit Sub

        ' Column 0 is the PackagingType column, as defined by the table style in SetupGrid.
        PackagingTypeStr = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
        If GlobalS.LanguageFlag = 0 Then
            Response = MsgBox("OK To Delete this Packaging Type", MsgBoxStyle.OkCancel, PackagingTypeStr)
        End If
        If GlobalS.LanguageFlag = 1 Then
            Response = MsgBox("Aceptar para eliminar este tipo de envases", MsgBoxStyle.OkCancel, PackagingTypeStr)
        End If
        ' Cancel leaves the data untouched, though the grid is still made visible below.
        If Response = MsgBoxResult.Ok Then
            PackagingTypeInfo.DeletePackagingType(PackagingTypeStr)
            PackagingTypeDs = PackagingTypeInfo.GetAllInfo
            DisplayGrid()
        End If
        DBGrid1.Visible = True
    End Sub
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click

        Dim PackagingTypeInfo As New VIC.PackagingTypeInfo
        Dim tmpds As DataSet
        Dim Response As MsgBoxResult

        ' Editing needs a selected row, so an empty list makes the button do nothing.
        If PackagingTypeDs.Tables("PackingListPackagingType").Rows.Count = 0 Then Exit Sub

        If EditCmd.Text = "Edit" Or EditCmd.Text = "Editar" Then
            If GlobalS.LanguageFlag = 0 Then
                EditCmd.Text = "Done"
            End If
            If GlobalS.LanguageFlag = 1 Then
                EditCmd.Text = "Completo"
            End If
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            DBGrid1.Visible = False
            PackagingTypeTxt.Visible = True
            PackagingTypeTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            ' The same cell seeds both the text box and the saved original name. The original is
            ' kept so it can be compared after the user changes the text.
            CurrentPackagingType = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            PackagingTypeTxt.Focus()
        ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then

            If VB.Len(Trim(PackagingTypeTxt.Text)) = 0 Then
                If GlobalS.LanguageFlag = 0 Then
                    Response = MsgBox("Packaging Type Cannot Be NULL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Information Required")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Response = MsgBox("Tipo de embalaje no puede ser nulo", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Información requirió")
                End If
                PackagingTypeTxt.Focus()
                Exit Sub
            End If

            tmpds = PackagingTypeInfo.GetSingleInfo(PackagingTypeTxt.Text)
            ' The duplicate check is ignored when the typed name equals the original apart from
            ' case. For example, editing "Box" to "BOX" passes here even though GetSingleInfo may
            ' return the row for "Box" itself.
            If tmpds.Tables("PackingListPackagingType").Rows.Count > 0 And VB.UCase(CurrentPackagingType) <> VB.UCase(PackagingTypeTxt.Text) Then
                If GlobalS.LanguageFlag = 0 Then
                    Response = MsgBox("Duplicate Packaging Type, Please Change", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, PackagingTypeTxt.Text)
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Response = MsgBox("Duplicar el tipo de embalaje, por favor, el cambio", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, PackagingTypeTxt.Text)
                End If
                PackagingTypeTxt.Focus()
                Exit Sub
            End If

            If GlobalS.LanguageFlag = 0 Then
                EditCmd.Text = "Edit"
            End If
            If GlobalS.LanguageFlag = 1 Then
                EditCmd.Text = "Editar"
            End If
            If VB.UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If

            PackagingTypeTxt.Visible = False
            ' The rename is sent only when the names differ ignoring case. In the "Box" to "BOX"
            ' example no EditPackagingType call is made, and the grid is simply reloaded.
            If VB.UCase(CurrentPackagingType) <> VB.UCase(PackagingTypeTxt.Text) Then
                PackagingTypeInfo.EditPackagingType(CurrentPackagingType, PackagingTypeTxt.Text)
            End If
            DBGrid1.Visible = True
            PackagingTypeDs = PackagingTypeInfo.GetAllInfo
            DisplayGrid()
        End If
    End Sub
    Private Sub PackagingTypeFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim infoObject As New VIC.PackagingTypeInfo()
        ' The same rights logic as in Add and Edit decides the initial button states.
        If VB.UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
            AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
            EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
            DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If
        ' This must run before SetupGrid, which reads its row count to decide whether to bind the
        ' grid.
        PackagingTypeDs = infoObject.GetAllInfo
        SetupGrid()
    End Sub
    Private Sub PackagingTypeFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Disposing the form here makes DefInstance build a new form the next time it is used.
        Me.Dispose()
    End Sub
    Private Sub DisplayGrid()
        Dim infoObject As New VIC.PackagingTypeInfo()
        With DBGrid1
            ' DisplayGrid fetches the rows itself, so it replaces whatever a caller has just
            ' assigned to PackagingTypeDs.
            PackagingTypeDs = infoObject.GetAllInfo
            ' The grid is always bound; with no rows it is not expanded or navigated.
            .DataSource = PackagingTypeDs.Tables("PackingListPackagingType")
            If PackagingTypeDs.Tables("PackingListPackagingType").Rows.Count > 0 Then
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "PackingListPackagingType")
            End If
        End With
    End Sub
    Private Sub SetupGrid()
        Dim DBGrid1Default_Renamed As System.Windows.Forms.DataGridTableStyle
        Dim TextCol1, TextCol2 As System.Windows.Forms.DataGridTextBoxColumn
        DBGrid1Default_Renamed = New System.Windows.Forms.DataGridTableStyle
        ' The style applies only because this MappingName matches the table name bound as
        ' DataSource.
        DBGrid1Default_Renamed.MappingName = "PackingListPackagingType"
        DBGrid1Default_Renamed.AlternatingBackColor = System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)
        TextCol1 = New System.Windows.Forms.DataGridTextBoxColumn
        TextCol2 = New System.Windows.Forms.DataGridTextBoxColumn
        With TextCol1
            .MappingName = "PackagingType"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Packaging Type"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Tipo de embalaje"
            End If
            ' Width 340 shows the name, while the AutoNumber column below has width 0 and so stays
            ' hidden but bound.
            .Width = 340
            .Alignment = HorizontalAlignment.Left
            ' Disabling the cell editors keeps the grid read-only, so changes go only through the
            ' Add and Edit text box.
            .TextBox.Enabled = False
        End With
        With TextCol2
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        DBGrid1Default_Renamed.GridColumnStyles.Add(TextCol1)
        DBGrid1Default_Renamed.GridColumnStyles.Add(TextCol2)
        ' The style is added only once, because SetupGrid is called only from Load.
        DBGrid1.TableStyles.Add(DBGrid1Default_Renamed)
        With DBGrid1
            ' With no rows the grid is left unbound until a later DisplayGrid call binds it.
            If PackagingTypeDs.Tables("PackingListPackagingType").Rows.Count > 0 Then
                .DataSource = PackagingTypeDs.Tables("PackingListPackagingType")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "PackingListPackagingType")
            End If
        End With
    End Sub
    Private Sub PackagingTypeTxt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PackagingTypeTxt.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        ' Space (32) is always accepted. Any other key is checked by CheckAndFixSQLChar and
        ' dropped when that call returns 32.
        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
                e.Handled = True
            End If
        End If
        ' A key code of 0 is also discarded.
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub PackagingTypeFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Pressing F1 on the form opens this page's help through GlobalS.gotoweb.
        GlobalS.gotoweb("http://www.help-vendor.example/HtmlHelpFiles/Packing-List-Packaging-Type.htm")
    End Sub
End Class
