' Maintains a list of categories and, for the selected category, its subcategories, through two
' grids bound to data sets loaded from VIC.CategoryInfo. Each Add and Edit button works in two
' steps, and its own caption holds the state. The first click swaps a grid for a text box and
' changes the caption to Done or Completo. The second click cleans and checks the typed name,
' writes it, restores rights-based button states and reloads the grids. Selecting a category row
' reloads its subcategories, the category named AssemblyBOM is shielded from edits and deletions,
' and renames are also passed to VIC.InventoryInfo.
Option Strict Off
Option Explicit On
Friend Class CategoryFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the name captured when an edit starts. At Done it is compared with the new text to
    ''' detect an unchanged name or a change of letter case only, and it is passed to the inventory
    ''' rename. EditSubCmd_Click reuses it for the subcategory's old name.
    ''' </summary>
    Dim OldCategoryName As String
    'Database Handle
    Dim CategoryDS, SubCategoryDS As DataSet

    ''********************************************************************************************
    '' Standard Data Form Code
    ''********************************************************************************************
    Dim m_IsInitializing As Boolean
    ''' <summary>
    ''' Shared default form, created lazily by DefInstance; a disposed form counts as absent, so the
    ''' next access builds a new one.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As CategoryFrm
    ''' <summary>
    ''' True only while DefInstance is running New, which tells the constructor to register itself
    ''' as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns the shared form, creating one when none exists or the previous one has been disposed
    ''' (CategoryFrm_Closed disposes it on close).
    ''' </summary>
    Public Shared Property DefInstance() As CategoryFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CategoryFrm
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As CategoryFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        m_IsInitializing = True
        ' An instance registers itself as the default only when none exists yet. It always does so
        ' when built by DefInstance; otherwise it does so only when this form type declares the
        ' assembly's entry point.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the entry-point lookup is swallowed, and no default is
                ' registered in that case.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    '' End of Standard Data Form Code


    '--------------------------------------------------------------------

    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        ' Two-step add. AddCmd's caption is the only thing telling the first click (open the text
        ' box) from the second (save). Both the English and the Spanish captions are tested, so
        ' the mode check works whichever language set the caption.
        Dim Response As MsgBoxResult
        Dim ICc As New VIC.CategoryInfo
        Dim SqlStr As String
        Dim rs As DataSet
        If AddCmd.Text = "Add Category" Or AddCmd.Text = "Añadir Categoría" Then

            ' Only LanguageFlag values 0 and 1 set a caption. With any other value the caption is
            ' left unchanged, so the next click repeats this first step.
            If LanguageFlag = 0 Then AddCmd.Text = "Done"
            If LanguageFlag = 1 Then AddCmd.Text = "Completo"
            ' The other category buttons, both grids and GroupBox1 are disabled or hidden, so the
            ' data and the selection cannot change while the name is typed.
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            DBGrid1.Visible = False
            DBGrid2.Visible = False
            GroupBox1.Enabled = False
            CategoryNameTxt.Visible = True
            CategoryNameTxt.Text = ""
            CategoryNameTxt.Focus()
            Exit Sub

        End If

        If AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            ' A blank or all-space name keeps the form in entry mode and returns focus to the box.
            If Len(Trim(CategoryNameTxt.Text)) = 0 Then
                CategoryNameTxt.Focus()
                Exit Sub
            End If
            SqlStr = ""
            ' Rebuilds the name one character at a time through CheckAndFixSQLChar1 and writes the
            ' result back to the box. The duplicate check and the insert therefore use the rebuilt
            ' text, not what was typed. For example, a 3-character name gives 3 calls, and their
            ' results are joined in order.
            For I As Integer = 1 To Len(CategoryNameTxt.Text)
                SqlStr = SqlStr & CheckAndFixSQLChar1(Mid$(CategoryNameTxt.Text, I, 1))
            Next I
            CategoryNameTxt.Text = SqlStr

            rs = ICc.GetSingleCategoryInfo(CategoryNameTxt.Text)
            ' Any returned row aborts the add with a critical-icon box (style 16) titled with the
            ' name. The form stays in entry mode so the user can retype.
            If rs.Tables("Category").Rows.Count > 0 Then
                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Category Name please Change", 16, CategoryNameTxt.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Duplicadas en la categoría, por favor, cambie el nombre", 16, CategoryNameTxt.Text)
                CategoryNameTxt.Focus()
                Exit Sub
            End If

            '--------------------------------------------------------------------
            If UCase(GlobalPassword) <> SP Then
                ' When the upper-cased GlobalPassword differs from SP, button states come from the
                ' first row of the Passwords table in RightsDs. Each column value is converted to
                ' Boolean at run time, which Option Strict Off allows.
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
                AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
            Else
                ' Otherwise every category button, and AddSubCmd, is enabled regardless of
                ' RightsDs.
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
                AddSubCmd.Enabled = True
            End If
            '--------------------------------------------------------------------
            If LanguageFlag = 0 Then AddCmd.Text = "Add Category"
            If LanguageFlag = 1 Then AddCmd.Text = "Añadir Categoría"
            GroupBox1.Enabled = True
            CategoryNameTxt.Visible = False
            DBGrid1.Visible = True
            DBGrid2.Visible = True
            ' The insert runs after the controls are restored. The grid is then reloaded from the
            ' database, and the subcategory grid shows the first category row, not necessarily the
            ' one just added.
            ICc.AddNewCategory(CategoryNameTxt.Text)
            CategoryDS = ICc.GetAllInfo
            SetupGrid1()
            ' With an empty category table, SubCategoryDS and DBGrid2 keep their previous
            ' contents.
            If CategoryDS.Tables("Category").Rows.Count > 0 Then
                SubCategoryDS = ICc.GetSubCategoryInfo(CategoryDS.Tables("Category").Rows(0).Item("CategoryName"))
                SetupGrid2()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Filters each key typed into the category box. Space (32) always passes. Any other key is
    ''' discarded when CheckAndFixSQLChar returns 32 for it, and a key whose code is 0 is discarded
    ''' too.
    ''' </summary>
    Private Sub CategoryNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CategoryNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If

        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Deletes the selected category after an OK/Cancel prompt (style 1). First every subcategory
    ''' under its name (column 0) is deleted, then the category row by its hidden AutoNumber (column
    ''' 1). Both grids are reloaded even when the user cancels.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim Response As MsgBoxResult
        Dim ICc As New VIC.CategoryInfo

        ' An empty category table leaves no row to delete.
        If CategoryDS.Tables("category").Rows.Count = 0 Then
            Exit Sub
        End If

        ' AssemblyBOM can never be deleted from here.
        If DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) = "AssemblyBOM" Then Exit Sub

        If LanguageFlag = 0 Then Response = MsgBox("OK To Delete this Category Name", 1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
        If LanguageFlag = 1 Then Response = MsgBox("Confirmar supresión de este Nombre de la categoría", 1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
        If Response = MsgBoxResult.Ok Then
            ICc.DeleteCompleteSubCategory(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            ICc.DeleteCategory((DBGrid1.Item(DBGrid1.CurrentRowIndex, 1)))
        End If

        CategoryDS = ICc.GetAllInfo
        SetupGrid1()
        If CategoryDS.Tables("Category").Rows.Count > 0 Then
            ' After the reload, the subcategories shown belong to whichever row DBGrid1 reports as
            ' current once SetupGrid1 has rebound it.
            SubCategoryDS = ICc.GetSubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            DisplaySubCategoryGrid()
        Else
            ' With no categories left, the existing subcategory table is emptied in place rather
            ' than reloaded.
            SubCategoryDS.Tables("SubCategory").Clear()
        End If

    End Sub


    ''' <summary>
    ''' Two-step rename of the selected category, using EditCmd's caption as the state in the same
    ''' way as AddCmd_Click. At Done it tells apart an unchanged name, a clash with another category
    ''' and a real rename. Only a real rename writes to the database and updates inventory records.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim Response As MsgBoxResult
        Dim ICc As New VIC.CategoryInfo
        Dim SqlStr As String
        Dim rs As DataSet
        Dim InvInfo As New VIC.InventoryInfo

        If CategoryDS.Tables("category").Rows.Count = 0 Then
            Exit Sub
        End If

        ' Returns before edit mode starts, so AssemblyBOM is never renamed.
        If DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) = "AssemblyBOM" Then Exit Sub

        If EditCmd.Text = "Edit Category" Or EditCmd.Text = "Editar Categoría" Then

            If LanguageFlag = 0 Then EditCmd.Text = "Done"
            If LanguageFlag = 1 Then EditCmd.Text = "Completo"
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            ' Only DBGrid1 is hidden here, which keeps the selected category fixed while the box
            ' is open.
            GroupBox1.Enabled = False
            DBGrid1.Visible = False
            CategoryNameTxt.Visible = True
            CategoryNameTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            CategoryNameTxt.Focus()
            ' Captured after the box is filled, so it holds the grid's value for the selected row.
            OldCategoryName = CategoryNameTxt.Text
            Exit Sub

        End If

        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            '-----------------------------------------------------------------------------
            ' If the user hits DONE with no name in the categoryname field
            '-----------------------------------------------------------------------------
            If Len(Trim(CategoryNameTxt.Text)) = 0 Then
                CategoryNameTxt.Focus()
                Exit Sub
            End If
            '------------------------------------------------------------------------------------------
            ' Check to see if the NAME 
            '  1) hasn't been editted  or
            '  2) is an Existing NAME
            '------------------------------------------------------------------------------------------
            SqlStr = ""

            For I As Integer = 1 To Len(CategoryNameTxt.Text)
                SqlStr = SqlStr & CheckAndFixSQLChar1(Mid$(CategoryNameTxt.Text, I, 1))
            Next I

            CategoryNameTxt.Text = SqlStr


            '------------------------------------------------------------------------------------------
            ' If the CATEGORY name is the same as when we started the edit
            '------------------------------------------------------------------------------------------
            If OldCategoryName = CategoryNameTxt.Text Then
                ' An unchanged name, meaning an exact case-sensitive match after the character
                ' pass, leaves edit mode without any database call.
                If LanguageFlag = 0 Then EditCmd.Text = "Edit Category"
                If LanguageFlag = 1 Then EditCmd.Text = "Editar Categoría"
                '--------------------------------------------------------------------
                If UCase(GlobalPassword) <> SP Then
                    AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
                    AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                Else
                    AddCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                    AddSubCmd.Enabled = True
                End If
                '--------------------------------------------------------------------
                GroupBox1.Enabled = True
                DBGrid1.Visible = True
                CategoryNameTxt.Visible = False
                Exit Sub
            End If

            '------------------------------------------------------------------------------------------------
            ' Check to see if the category name being passed is already there ie dup check
            '-------------------------------------------------------------------------------------------------

            rs = ICc.GetSingleCategoryInfo(CategoryNameTxt.Text)

            ' The duplicate error is skipped when the old and new names differ only in letter
            ' case. Example: renaming Bolts to bolts passes the test above because Bolts <> bolts.
            ' Even if the lookup returns the existing row, UCase turns both into BOLTS, so the
            ' rename and the inventory update still run.
            If rs.Tables("Category").Rows.Count > 0 And UCase(OldCategoryName) <> UCase(CategoryNameTxt.Text) Then

                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Category Name please Change", 16, CategoryNameTxt.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Se trata de un duplicado Nombre, por favor de Cambio", 16, CategoryNameTxt.Text)
                CategoryNameTxt.Focus()
                Exit Sub
            End If

            ' The row is addressed by its hidden AutoNumber in column 1, so the update reaches the
            ' selected row even though its name is changing.
            ICc.EditCategory(DBGrid1.Item(DBGrid1.CurrentRowIndex, 1), CategoryNameTxt.Text)

            If LanguageFlag = 0 Then EditCmd.Text = "Edit Category"
            If LanguageFlag = 1 Then EditCmd.Text = "Editar Categoría"

            '--------------------------------------------------------------------
            If UCase(GlobalPassword) <> SP Then
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
                AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
                AddSubCmd.Enabled = True
            End If
            '--------------------------------------------------------------------

            GroupBox1.Enabled = True
            DBGrid1.Visible = True
            CategoryNameTxt.Visible = False

            '------------------------------------------------------------------------------------------
            ' If the CATEGORY name has been editted in the Inventory Table update them
            '------------------------------------------------------------------------------------------
            If OldCategoryName <> CategoryNameTxt.Text Then
                ' Inventory records are updated from OldCategoryName to the new name after the
                ' category row itself has been renamed.
                InvInfo.UpdateInventoryCategoryInfo(OldCategoryName, CategoryNameTxt.Text)
            End If

            '------------------------------------------------------------------------------------------ 
            CategoryDS = ICc.GetAllInfo
            SetupGrid1()
            If CategoryDS.Tables("Category").Rows.Count > 0 Then
                ' As after an add, the subcategory grid returns to the first category row.
                SubCategoryDS = ICc.GetSubCategoryInfo(CategoryDS.Tables("Category").Rows(0).Item("CategoryName"))
                SetupGrid2()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies rights to the category buttons, then loads all categories into DBGrid1 and the first
    ''' category's subcategories into DBGrid2. With no categories, SubCategoryDS is not loaded and
    ''' DBGrid2 is not bound.
    ''' </summary>
    Private Sub CategoryFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim CategoryInfo As New VIC.CategoryInfo

        If UCase(GlobalPassword) <> SP Then
            AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
            AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            AddSubCmd.Enabled = True
        End If

        CategoryDS = CategoryInfo.GetAllInfo
        SetupGrid1()
        If CategoryDS.Tables("Category").Rows.Count > 0 Then
            SubCategoryDS = CategoryInfo.GetSubCategoryInfo(CategoryDS.Tables("Category").Rows(0).Item("CategoryName"))
            SetupGrid2()
        End If
        ' Clears the flag on the shared default instance; the constructor set it to True.
        DefInstance.IsInitializing = False
    End Sub

    ''' <summary>
    ''' Binds DBGrid1 to the Category table, with a visible CategoryName column and a zero-width
    ''' AutoNumber column. The hidden column keeps the key readable as column 1 for EditCategory and
    ''' DeleteCategory.
    ''' </summary>
    Private Sub SetupGrid1()
        Dim ts As DataGridTableStyle = New DataGridTableStyle()
        ts.MappingName = "Category"
        ts.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)
        Dim ColumnProp As DataGridTextBoxColumn
        Dim ColumnID As DataGridTextBoxColumn
        ColumnProp = New DataGridTextBoxColumn()
        ColumnID = New DataGridTextBoxColumn()

        With ColumnProp
            .MappingName = "CategoryName"
            If LanguageFlag = 0 Then .HeaderText = "Category Name"
            If LanguageFlag = 1 Then .HeaderText = "categoría Nombre"
            .Width = 209
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With ColumnID
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNum"
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        ' Add the columns to the GridColumnStylesCollection.

        With ts.GridColumnStyles
            .Add(ColumnProp)
            .Add(ColumnID)
        End With

        ' A style is added only on the first call. Later calls keep that first style, with its
        ' headers and colour, and only rebind the data.
        If DBGrid1.TableStyles.Count = 0 Then
            DBGrid1.TableStyles.Add(ts)
        End If
        DBGrid1.DataSource = CategoryDS.Tables("Category")
        ' ExpandAllRows and NavigateTo(0, "Category") run only when there is at least one row.
        If CategoryDS.Tables("Category").Rows.Count > 0 Then
            With DBGrid1
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "Category")
            End With

        End If
    End Sub

    ''' <summary>
    ''' Styles DBGrid2 with three columns in a fixed order that other handlers read by index. Column
    ''' 0 is SubCategoryName, column 1 is CategoryName (hidden) and column 2 is AutoNumber (hidden,
    ''' passed to EditSubCategory and DeleteSubCategory).
    ''' </summary>
    Private Sub SetupGrid2()
        Dim ts As DataGridTableStyle = New DataGridTableStyle()
        ts.MappingName = "SubCategory"
        ts.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)
        Dim ColumnProp As DataGridTextBoxColumn
        Dim ColumnSubCat As DataGridTextBoxColumn
        Dim ColumnID As DataGridTextBoxColumn
        ColumnProp = New DataGridTextBoxColumn()
        ColumnSubCat = New DataGridTextBoxColumn()
        ColumnID = New DataGridTextBoxColumn()

        With ColumnProp
            .MappingName = "SubCategoryName"
            If LanguageFlag = 0 Then .HeaderText = "Sub Category Name"
            If LanguageFlag = 1 Then .HeaderText = "Sub-categoría Nombre"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With ColumnSubCat
            .MappingName = "CategoryName"
            .HeaderText = "Category Name"
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With ColumnID
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            ' A null AutoNumber shows as empty text instead of the grid's default null text.
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' Add the columns to the GridColumnStylesCollection.

        With ts.GridColumnStyles
            .Add(ColumnProp)
            .Add(ColumnSubCat)
            .Add(ColumnID)
        End With

        If DBGrid2.TableStyles.Count = 0 Then
            DBGrid2.TableStyles.Add(ts)
        End If

        ' Binding and button states are left to DisplaySubCategoryGrid, which the other handlers
        ' also call directly after reloading SubCategoryDS.
        DisplaySubCategoryGrid()
    End Sub
    ''' <summary>
    ''' Rebinds DBGrid1 and moves to its first row; it does nothing when the category table is
    ''' empty.
    ''' </summary>
    Private Sub DisplayCategoryGrid()
        If CategoryDS.Tables("Category").Rows.Count > 0 Then
            With DBGrid1
                .DataSource = CategoryDS.Tables("Category")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "Category")
            End With
        End If
    End Sub
    ''' <summary>
    ''' Binds DBGrid2 to SubCategoryDS and sets the three subcategory buttons. When AssemblyBOM is
    ''' selected, all three are disabled. Otherwise Add follows rights, Edit and Delete follow
    ''' rights when subcategories exist, and Edit and Delete are disabled when the list is empty.
    ''' </summary>
    Private Sub DisplaySubCategoryGrid()
        DBGrid2.DataSource = SubCategoryDS.Tables("SubCategory")

        If DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) = "AssemblyBOM" Then
            AddSubCmd.Enabled = False
            EditSubCmd.Enabled = False
            DelSubCmd.Enabled = False
        Else
            If UCase(GlobalPassword) <> SP Then
                AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
            Else
                AddSubCmd.Enabled = True
            End If
        End If
        If SubCategoryDS.Tables("SubCategory").Rows.Count > 0 Then
            With DBGrid2
                ExpandAllRows(DBGrid2)
                .NavigateTo(0, "SubCategory")
            End With
            If DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) <> "AssemblyBOM" Then
                If UCase(GlobalPassword) <> SP Then
                    AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                    EditSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                    DelSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
                Else
                    AddSubCmd.Enabled = True
                    EditSubCmd.Enabled = True
                    DelSubCmd.Enabled = True
                End If
            Else
                AddSubCmd.Enabled = False
                EditSubCmd.Enabled = False
                DelSubCmd.Enabled = False
            End If
        Else
            EditSubCmd.Enabled = False
            DelSubCmd.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Each move of DBGrid1's current cell reloads the subcategories for that row's name and
    ''' refreshes DBGrid2 and the buttons. A name cell that GlobalS.CheckNull reports as null is
    ''' ignored.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim ICc As New VIC.CategoryInfo
        If GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
            SubCategoryDS = ICc.GetSubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            DisplaySubCategoryGrid()
        End If
    End Sub

    ''' <summary>
    ''' Two-step add of a subcategory under the category selected in DBGrid1, driven by AddSubCmd's
    ''' caption in the same way as AddCmd_Click.
    ''' </summary>
    Private Sub AddSubCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSubCmd.Click

        Dim Response As MsgBoxResult
        Dim ICc As New VIC.CategoryInfo
        Dim SqlStr As String

        If AddSubCmd.Text = "Add Sub Category" Or AddSubCmd.Text = "Añadir Categoría Secundaria" Then

            If LanguageFlag = 0 Then AddSubCmd.Text = "Done"
            If LanguageFlag = 1 Then AddSubCmd.Text = "Completo"
            EditSubCmd.Enabled = False
            DelSubCmd.Enabled = False
            DBGrid2.Visible = False
            ' DBGrid1 is disabled rather than hidden, so the parent category stays visible and
            ' fixed; Done reads the parent from its current row.
            DBGrid1.Enabled = False
            Frame1.Enabled = False
            SubcategoryNameTxt.Visible = True
            SubcategoryNameTxt.Text = ""
            SubcategoryNameTxt.Focus()
            Exit Sub

        End If

        If AddSubCmd.Text = "Done" Or AddSubCmd.Text = "Completo" Then
            If Len(Trim(SubcategoryNameTxt.Text)) = 0 Then
                SubcategoryNameTxt.Focus()
                Exit Sub
            End If

            SqlStr = ""
            For i As Integer = 1 To Len(SubcategoryNameTxt.Text)
                SqlStr = SqlStr & CheckAndFixSQLChar1(Mid$(SubcategoryNameTxt.Text, i, 1))
            Next i


            SubcategoryNameTxt.Text = SqlStr

            Dim rs As DataSet
            ' The lookup is given both the selected category name and the rebuilt subcategory
            ' name. Any returned row aborts the add and keeps entry mode.
            rs = ICc.GetSingleSubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), SubcategoryNameTxt.Text)
            If rs.Tables("SubCategory").Rows.Count > 0 Then
                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Sub Category Name please Change", 16, SubcategoryNameTxt.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Se trata de un duplicado Nombre, por favor de Cambio", 16, SubcategoryNameTxt.Text)
                SubcategoryNameTxt.Focus()
                Exit Sub
            End If

            '--------------------------------------------------------------------
            If UCase(GlobalPassword) <> SP Then
                AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
            Else
                AddSubCmd.Enabled = True
                EditSubCmd.Enabled = True
                DelSubCmd.Enabled = True
            End If
            '--------------------------------------------------------------------

            If LanguageFlag = 0 Then AddSubCmd.Text = "Add Sub Category"
            If LanguageFlag = 1 Then AddSubCmd.Text = "Añadir Categoría Secundaria"
            Frame1.Enabled = True
            SubcategoryNameTxt.Visible = False
            DBGrid2.Visible = True
            DBGrid1.Enabled = True
            ' Saved after the controls are restored; only the current category's subcategories are
            ' then reloaded.
            ICc.AddNewSubCategory(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), SubcategoryNameTxt.Text)
            If CategoryDS.Tables("Category").Rows.Count > 0 Then
                SubCategoryDS = ICc.GetSubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
                DisplaySubCategoryGrid()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Two-step rename of the selected subcategory, following EditCmd_Click but working on
    ''' DBGrid2's row. The starting text comes from column 0, the update is keyed by the hidden
    ''' AutoNumber in column 2, and OldCategoryName holds the subcategory's old name.
    ''' </summary>
    Private Sub EditSubCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSubCmd.Click
        Dim Response As MsgBoxResult
        Dim ICc As New VIC.CategoryInfo
        Dim SqlStr As String
        Dim InvInfo As New VIC.InventoryInfo
        ' Nothing can be edited when the current category has no subcategories.
        If SubCategoryDS.Tables("SubCategory").Rows.Count = 0 Then
            Exit Sub
        End If

        If DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) = "AssemblyBOM" Then Exit Sub

        If EditSubCmd.Text = "Edit Sub Category" Or EditSubCmd.Text = "Editar Categoría Secundaria" Then
            If LanguageFlag = 0 Then EditSubCmd.Text = "Done"
            If LanguageFlag = 1 Then EditSubCmd.Text = "Completo"
            AddSubCmd.Enabled = False
            DelSubCmd.Enabled = False
            Frame1.Enabled = False
            DBGrid2.Visible = False
            ' DBGrid1 is disabled, so the parent category read at Done is the one the edit started
            ' under.
            DBGrid1.Enabled = False
            SubcategoryNameTxt.Visible = True
            SubcategoryNameTxt.Text = DBGrid2.Item(DBGrid2.CurrentRowIndex, 0)
            SubcategoryNameTxt.Focus()
            OldCategoryName = SubcategoryNameTxt.Text
            Exit Sub

        End If

        If EditSubCmd.Text = "Done" Or EditSubCmd.Text = "Completo" Then
            '-----------------------------------------------------------------------------
            ' If the user hits DONE with no name in the categoryname field
            '-----------------------------------------------------------------------------
            If Len(Trim(SubcategoryNameTxt.Text)) = 0 Then
                SubcategoryNameTxt.Focus()
                Exit Sub
            End If
            '------------------------------------------------------------------------------------------
            ' Check to see if the NAME 
            '  1) hasn't been edited  or
            '  2) is an Existing NAME
            '------------------------------------------------------------------------------------------
            SqlStr = ""

            For i As Integer = 1 To Len(SubcategoryNameTxt.Text)
                SqlStr = SqlStr & CheckAndFixSQLChar1(Mid$(SubcategoryNameTxt.Text, i, 1))
            Next i

            SubcategoryNameTxt.Text = SqlStr


            '------------------------------------------------------------------------------------------
            ' If the CATEGORY name is the same as when we started the edit
            '------------------------------------------------------------------------------------------
            If OldCategoryName = SubcategoryNameTxt.Text Then
                ' An unchanged name leaves edit mode without any database call.
                If LanguageFlag = 0 Then EditSubCmd.Text = "Edit Sub Category"
                If LanguageFlag = 1 Then EditSubCmd.Text = "Editar Categoría Secundaria"
                '--------------------------------------------------------------------
                If UCase(GlobalPassword) <> SP Then
                    AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                    EditSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                    DelSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
                Else
                    AddSubCmd.Enabled = True
                    EditSubCmd.Enabled = True
                    DelSubCmd.Enabled = True
                End If
                '--------------------------------------------------------------------
                Frame1.Enabled = True
                DBGrid1.Enabled = True
                DBGrid2.Visible = True
                SubcategoryNameTxt.Visible = False
                Exit Sub
            End If

            '------------------------------------------------------------------------------------------------
            ' Check to see if the category name being passed is already there ie dup check
            '-------------------------------------------------------------------------------------------------

            Dim rs As DataSet
            rs = ICc.GetSingleSubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), SubcategoryNameTxt.Text)

            ' As with categories, a change of letter case only does not raise the duplicate error.
            If rs.Tables("SubCategory").Rows.Count > 0 And UCase(OldCategoryName) <> UCase(SubcategoryNameTxt.Text) Then
                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Sub Category Name please Change", 16, SubcategoryNameTxt.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Se trata de un duplicado Nombre, por favor de Cambio", 16, SubcategoryNameTxt.Text)
                SubcategoryNameTxt.Focus()
                Exit Sub
            End If

            ICc.EditSubCategory(DBGrid2.Item(DBGrid2.CurrentRowIndex, 2), SubcategoryNameTxt.Text)
            If LanguageFlag = 0 Then EditSubCmd.Text = "Edit Sub Category"
            If LanguageFlag = 1 Then EditSubCmd.Text = "Editar Categoría Secundaria"
            '--------------------------------------------------------------------
            If UCase(GlobalPassword) <> SP Then
                AddSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelSubCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
            Else
                AddSubCmd.Enabled = True
                EditSubCmd.Enabled = True
                DelSubCmd.Enabled = True
            End If
            '--------------------------------------------------------------------
            Frame1.Enabled = True
            DBGrid1.Enabled = True
            DBGrid2.Visible = True
            SubcategoryNameTxt.Visible = False

            '------------------------------------------------------------------------------------------
            ' If the CATEGORY name has been edited in the Inventory Table update them
            '------------------------------------------------------------------------------------------
            If OldCategoryName <> SubcategoryNameTxt.Text Then
                ' Stock items of this category are renamed from the old subcategory name to the new one.
                InvInfo.UpdateInventorySubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), OldCategoryName, SubcategoryNameTxt.Text)
            End If

            '------------------------------------------------------------------------------------------ 
            If CategoryDS.Tables("Category").Rows.Count > 0 Then
                ' Only the current category's subcategories are reloaded, so DBGrid1's selection
                ' is kept.
                SubCategoryDS = ICc.GetSubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
                DisplaySubCategoryGrid()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Applies the same key filter as CategoryNameTxt_KeyPress to the subcategory box.
    ''' </summary>
    Private Sub SubcategoryNameTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SubcategoryNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                e.Handled = True
            End If
        End If

        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Deletes the selected subcategory by its AutoNumber (column 2) after an OK/Cancel prompt. The
    ''' list is reloaded for the current category whether or not the user confirmed.
    ''' </summary>
    Private Sub DelSubCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelSubCmd.Click
        Dim Response As MsgBoxResult
        Dim ICc As New VIC.CategoryInfo

        If SubCategoryDS.Tables("Subcategory").Rows.Count = 0 Then
            Exit Sub
        End If

        ' Subcategories of AssemblyBOM are never deleted from here.
        If DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) = "AssemblyBOM" Then Exit Sub

        If LanguageFlag = 0 Then Response = MsgBox("OK To Delete this Sub Category Name", 1, DBGrid2.Item(DBGrid2.CurrentRowIndex, 0))
        If LanguageFlag = 1 Then Response = MsgBox("Confirmar supresión de este Nombre de la sub-categoría", 1, DBGrid2.Item(DBGrid2.CurrentRowIndex, 0))
        If Response = MsgBoxResult.Ok Then
            ICc.DeleteSubCategory((DBGrid2.Item(DBGrid2.CurrentRowIndex, 2)))
        End If

        If CategoryDS.Tables("Category").Rows.Count > 0 Then
            SubCategoryDS = ICc.GetSubCategoryInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            DisplaySubCategoryGrid()
        End If

    End Sub

    ''' <summary>
    ''' Disposing on close makes DefInstance build a fresh form on its next access, since it checks
    ''' IsDisposed.
    ''' </summary>
    Private Sub CategoryFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The page opened is fixed and does not depend on the selected category or subcategory.
    ''' </summary>
    Private Sub CategoryFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Opens the help page when the user presses F1.
        gotoweb("http://www.inventory-help.example/HtmlHelpFiles/Inventory-SubCategory.htm")
    End Sub

End Class
