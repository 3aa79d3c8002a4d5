' Maintains the list of packing-list item types: a grid shows the PackingListItemType table, and
' the Add, Edit and Delete buttons change it through a VIC.ItemTypeInfo object created in each
' call. Add and Edit are two-step buttons whose caption text holds the state: the first click
' hides the grid and shows a text box, and the second validates the text, writes it, then
' refetches the list and redraws the grid through DisplayGrid. Load must run first, since it fills
' ItemTypeDs and installs the grid's table style, which the other handlers rely on. Button rights
' come from the shared RightsDs unless GlobalPassword matches SP.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Friend Class ItemTypeFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared default instance handed out by DefInstance; it is replaced once that form has been
    ''' disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ItemTypeFrm
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a form, so the constructor knows to
    ''' register itself as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Item type name as it was when Edit was first clicked; the second Edit click compares the
    ''' typed text against it to tell a rename from a duplicate.
    ''' </summary>
    Public CurrentPackagingType As String
    ''' <summary>
    ''' Latest result of GetAllInfo; its PackingListItemType table feeds the grid and the empty-list
    ''' guards in Edit and Delete.
    ''' </summary>
    Public ItemTypeDs As DataSet

    Public Sub New()
        MyBase.New()
        ' A form becomes the default instance only if none exists and it is either being built by
        ' DefInstance or its type declares the program entry point; otherwise it stays an
        ' independent instance.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the entry point lookup is swallowed, which leaves the form
                ' unregistered.
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As ItemTypeFrm
        Get
            ' Because the Closed handler disposes the form, the next access after closing builds a
            ' fresh form instead of returning the disposed one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ItemTypeFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ItemTypeFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim iAnswer As MsgBoxResult
        Dim ObjDs As DataSet
        Dim ItemTypeData As VIC.ItemTypeInfo = New VIC.ItemTypeInfo
        ' The caption is compared in both languages, so the step is recognised whichever
        ' LanguageFlag set it.
        If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then
            ' LanguageFlag 0 gives English captions and 1 gives Spanish; with any other value the
            ' caption stays "Add", so the next click starts entry again instead of saving.
            If LanguageFlag = 0 Then
                AddCmd.Text = "Done"
            End If

            If LanguageFlag = 1 Then
                AddCmd.Text = "Completo"

            End If

            ' Edit and Delete are disabled while a new name is typed, and they are restored from
            ' the rights only once the add succeeds.
            EditCmd.Enabled = False
            DelCmd.Enabled = False

            DBGrid1.Visible = False
            ItemTypeTxt.Visible = True

            ItemTypeTxt.Text = ""
            ItemTypeTxt.Focus()


            Exit Sub
        End If

        If AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            ' Text made only of spaces counts as empty because of Trim.
            If Len(Trim(ItemTypeTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    iAnswer = MsgBox("Item Type Cannot Be NULL", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Required")
                End If

                If LanguageFlag = 1 Then
                    iAnswer = MsgBox("Tema Tipo no puede ser nulo", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Información requirió")
                End If

                ItemTypeTxt.Focus()

                Exit Sub
            Else


                ' GetSingleInfo is called with the typed name; any row in its PackingListItemType
                ' table is treated as a duplicate, and the add stops with the text box still open.
                ObjDs = ItemTypeData.GetSingleInfo(ItemTypeTxt.Text)

                If ObjDs.Tables("PackingListItemType").Rows.Count > 0 Then
                    If LanguageFlag = 0 Then
                        iAnswer = MsgBox("Duplicate Item Type Please Change", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, ItemTypeTxt.Text)
                    End If

                    If LanguageFlag = 1 Then
                        iAnswer = MsgBox("Duplicar Tema tipo , por favor, cambie", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, ItemTypeTxt.Text)
                    End If

                    ItemTypeTxt.Focus()


                    Exit Sub
                End If


                If LanguageFlag = 0 Then
                    AddCmd.Text = "Add"
                End If

                If LanguageFlag = 1 Then

                    AddCmd.Text = "Añadir"

                End If
                ' Users other than SP get the three buttons' Enabled state from the first row of
                ' the Passwords table; SP gets all three enabled.
                If UCase(GlobalPassword) <> SP Then
                    AddCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd"))
                    EditCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit"))
                    DelCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete"))
                Else
                    AddCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                End If


                ItemTypeTxt.Visible = False

                DBGrid1.Visible = True

                ' The text box is hidden before the insert but keeps its text, which is still the
                ' value saved here.
                ItemTypeData.AddItemType(ItemTypeTxt.Text)

                ' DisplayGrid fetches the list again, so this result is overwritten straight away.
                ItemTypeDs = ItemTypeData.GetAllInfo()

                DisplayGrid()

            End If

        End If
    End Sub

    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim iAnswer As MsgBoxResult

        Dim DeleteItemType As String

        Dim ItemTypeData As VIC.ItemTypeInfo = New VIC.ItemTypeInfo

        ' An empty list leaves the grid without a current row to read, so the click does nothing.
        If ItemTypeDs.Tables("PackingListItemType").Rows.Count = 0 Then

            Exit Sub
        End If

        ' Column 0 is ItemType because SetupGrid adds that column style first; the hidden
        ' AutoNumber column is not used.
        DeleteItemType = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)

        iAnswer = MsgBox("OK To Delete this Item Type", MsgBoxStyle.OkCancel, DeleteItemType)


        If iAnswer = MsgBoxResult.Ok Then

            ItemTypeData.DeleteItemType(DeleteItemType)

            ItemTypeDs = ItemTypeData.GetAllInfo()

            DisplayGrid()
        End If

        ' The grid is made visible whether or not the delete was confirmed.
        DBGrid1.Visible = True

    End Sub

    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim iAnswer As MsgBoxResult
        Dim ObjDs As DataSet
        Dim ItemTypeData As VIC.ItemTypeInfo = New VIC.ItemTypeInfo

        ' Editing needs a selected row, so an empty list ends the click in either step.
        If ItemTypeDs.Tables("PackingListItemType").Rows.Count = 0 Then

            Exit Sub
        End If

        If EditCmd.Text = "Edit" Or EditCmd.Text = "Editar" Then
            If LanguageFlag = 0 Then
                EditCmd.Text = "Done"
            End If

            If LanguageFlag = 1 Then
                EditCmd.Text = "Completo"

            End If

            AddCmd.Enabled = False
            DelCmd.Enabled = False

            DBGrid1.Visible = False
            ItemTypeTxt.Visible = True

            ' The selected name fills the text box and is also kept in CurrentPackagingType as the
            ' old value passed to EditItemType.
            ItemTypeTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)

            CurrentPackagingType = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)


            ItemTypeTxt.Focus()


            Exit Sub
        End If
        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            If Len(Trim(ItemTypeTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    iAnswer = MsgBox("Item Type Cannot Be NULL", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Required")
                End If

                If LanguageFlag = 1 Then
                    iAnswer = MsgBox("Tema Tipo no puede ser nulo", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Información requirió")
                End If

                ItemTypeTxt.Focus()

                Exit Sub
            Else


                ObjDs = ItemTypeData.GetSingleInfo(ItemTypeTxt.Text)

                ' A match counts as a duplicate only when the typed name differs, ignoring case,
                ' from the original. Example: editing "Box" to "Crate" fails if "Crate" exists,
                ' while "Box" to "box" passes.
                If ObjDs.Tables("PackingListItemType").Rows.Count > 0 And UCase(CurrentPackagingType) <> UCase(ItemTypeTxt.Text) Then
                    If LanguageFlag = 0 Then
                        iAnswer = MsgBox("Duplicate Item Type Please Change", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, ItemTypeTxt.Text)
                    End If

                    If LanguageFlag = 1 Then
                        iAnswer = MsgBox("Duplicar Tema tipo , por favor, cambie", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, ItemTypeTxt.Text)
                    End If

                    ItemTypeTxt.Focus()


                    Exit Sub
                End If

                If LanguageFlag = 0 Then
                    EditCmd.Text = "Edit"
                End If

                If LanguageFlag = 1 Then

                    EditCmd.Text = "Editar"
                End If
                If UCase(GlobalPassword) <> SP Then
                    AddCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd"))
                    EditCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit"))
                    DelCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete"))
                Else
                    AddCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                End If


                ItemTypeTxt.Visible = False
                ' EditItemType runs only when the name changed ignoring case, so "Box" to "box"
                ' passes validation but writes nothing.
                If UCase(CurrentPackagingType) <> UCase(ItemTypeTxt.Text) Then
                    ItemTypeData.EditItemType(CurrentPackagingType, ItemTypeTxt.Text)
                End If
                DBGrid1.Visible = True

                ItemTypeDs = ItemTypeData.GetAllInfo()

                DisplayGrid()
            End If
        End If

    End Sub

    ''' <summary>
    ''' ItemTypeDs must be filled before SetupGrid runs, because SetupGrid reads its row count.
    ''' </summary>
    Private Sub ItemTypeFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ItemTypeData As VIC.ItemTypeInfo = New VIC.ItemTypeInfo

        If UCase(GlobalPassword) <> SP Then
            AddCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd"))
            EditCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit"))
            DelCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete"))
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If

        ItemTypeDs = ItemTypeData.GetAllInfo()

        SetupGrid()
    End Sub

    Private Sub ItemTypeFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        ' Disposing here makes DefInstance build a new form the next time it is used.
        Me.Dispose()

    End Sub
    ''' <summary>
    ''' Refetches the whole list, rebinds the grid to it and moves to the first row.
    ''' </summary>
    Private Sub DisplayGrid()
        Dim ItemTypeData As VIC.ItemTypeInfo = New VIC.ItemTypeInfo

        ItemTypeDs = ItemTypeData.GetAllInfo()

        With DBGrid1

            ' The DataSource is always reassigned. With no rows the grid is not expanded or
            ' navigated.
            .DataSource = ItemTypeDs.Tables("PackingListItemType")
            If ItemTypeDs.Tables("PackingListItemType").Rows.Count > 0 Then

                ExpandAllRows(DBGrid1)

                .NavigateTo(0, "PackingListItemType")

            End If
        End With
    End Sub

    Private Sub SetupGrid()
        ' A table style applies only to a table whose name equals its MappingName, so this must
        ' match the dataset's table name.
        Dim GridTable As New DataGridTableStyle
        Dim Column As DataGridTextBoxColumn, Column2 As DataGridTextBoxColumn

        With GridTable
            .MappingName = "PackingListItemType"
            ' CurrentAlternatingBackColor is read as a colour name.
            .AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)

        End With

        Column = New DataGridTextBoxColumn

        Column2 = New DataGridTextBoxColumn

        With Column
            .MappingName = "ItemType"
            If LanguageFlag = 0 Then
                .HeaderText = "Item Type"
            End If

            If LanguageFlag = 1 Then
                .HeaderText = "Tema Tipo"
            End If
            .Width = 340
            .Alignment = System.Windows.Forms.HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With Column2
            ' Width 0 keeps the AutoNumber column in the style but hides it from view.
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
            .Width = 0
            .Alignment = System.Windows.Forms.HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With GridTable.GridColumnStyles
            .Add(Column)
            .Add(Column2)
        End With
        DBGrid1.TableStyles.Add(GridTable)
        With DBGrid1
            ' With no rows the DataSource stays unset at load; DisplayGrid binds it after the
            ' first add.
            If ItemTypeDs.Tables("PackingListItemType").Rows.Count > 0 Then
                .DataSource = ItemTypeDs.Tables("PackingListItemType")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "PackingListItemType")
            End If
        End With

    End Sub

  
    Private Sub ItemTypeTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ItemTypeTxt.KeyPress
        ' The typed character's code drives the filter: space (32) is always allowed, and any
        ' other key is dropped when CheckAndFixSQLChar returns 32 for it.
        Dim iAnswer As Short = Asc(e.KeyChar)

        If iAnswer <> 32 Then
            If GlobalS.CheckAndFixSQLChar(iAnswer) = 32 Then
                e.Handled = True
                Exit Sub
            End If
        End If
        ' A character code of 0 is dropped as well.
        If iAnswer = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub ItemTypeFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Pressing F1 on the form opens its help page through gotoweb.
        gotoweb("http://www.vendor.example/HtmlHelpFiles/Packing-List-Item-Type.htm")
    End Sub
End Class
