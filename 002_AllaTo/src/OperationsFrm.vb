' Lets the user list, add, rename and delete operation names in a grid, with each database call
' going through a fresh VIC.OperationInfo object. Load applies the user's button rights, fetches
' all operations into OperationsDs and builds the grid style. Add and Edit are two-press actions:
' the first press swaps the grid for a text box and relabels the button as "Done" or "Completo";
' the second press validates, saves, restores rights and rebinds the grid. The button caption is
' the only record of which step is active, and CurrentOperationName carries the old name from the
' first Edit press to the second.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class OperationsFrm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shared default instance, kept so the form can be reached without holding a reference.
	''' </summary>
	Shared m_vb6FormDefInstance As OperationsFrm
	''' <summary>
	''' True only while DefInstance is building a replacement, so the constructor knows to register
	''' itself.
	''' </summary>
	Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Name of the row being edited, saved on the first Edit press so the second press can tell a
	''' rename from an unchanged name.
	''' </summary>
	Public CurrentOperationName As String
	
	Public OperationsDs As DataSet
	
	Public Sub New()
        MyBase.New()
        ' A new form becomes the default instance only if none exists and either DefInstance is
        ' creating it or it is the start-up form; any reflection failure is ignored.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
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

	Public Shared Property DefInstance() As OperationsFrm
		Get
			' A disposed form is replaced, so callers never get a closed instance back.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New OperationsFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As OperationsFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
		Dim Response As MsgBoxResult
		Dim TempDs As DataSet
        Dim OperationRecord As New VIC.OperationInfo
		
		' Both language captions are checked because the caption, not a flag, marks which step the
		' button is in.
		If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then
			If LanguageFlag = 0 Then AddCmd.Text = "Done"
			If LanguageFlag = 1 Then AddCmd.Text = "Completo"
			EditCmd.Enabled = False
			DelCmd.Enabled = False
			DBGrid1.Visible = False
			OperationNameTxt.Visible = True
			OperationNameTxt.Text = ""
			OperationNameTxt.Focus()
			Exit Sub
		End If
		
		' Second press: reject an empty name, clean the name, refuse duplicates, then save.
		If AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
			
			If Len(Trim(OperationNameTxt.Text)) = 0 Then
				If LanguageFlag = 0 Then Response = MsgBox("Operation Name Cannot Be NULL", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Required")
				If LanguageFlag = 1 Then Response = MsgBox("Operación Nombre No puede ser nulo", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Información requirió")
				OperationNameTxt.Focus()
				Exit Sub
			End If
			
            Dim tempstr As String = ""
            ' Rebuilds the trimmed name one character at a time through CheckAndFixSQLChar4, and
            ' writes the result back to the text box so the saved and displayed names match.
            For I As Integer = 1 To Len(Trim(OperationNameTxt.Text))
                tempstr = tempstr & CheckAndFixSQLChar4(Mid(Trim(OperationNameTxt.Text), I, 1))
            Next I
            OperationNameTxt.Text = tempstr
            TempDs = OperationRecord.GetSingleInfo(OperationNameTxt.Text)
            ' Any matching row blocks the add, and the box keeps focus with the add still pending.
            If TempDs.Tables("Operations").Rows.Count > 0 Then
                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Name Please Change", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, OperationNameTxt.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Por favor, cambie el nombre repetido", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, OperationNameTxt.Text)
                OperationNameTxt.Focus()
                Exit Sub
            End If
            If LanguageFlag = 0 Then AddCmd.Text = "Add"
            If LanguageFlag = 1 Then AddCmd.Text = "Añadir"
            ' Unless the uppercased password equals SP, each button is enabled from the first row
            ' of the Passwords rights table; otherwise all three are enabled.
            If UCase(GlobalPassword) <> SP Then
                AddCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd"), Boolean)
                EditCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit"), Boolean)
                DelCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete"), Boolean)
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If
            OperationNameTxt.Visible = False
            DBGrid1.Visible = True
            ' Saves before reloading, so the rebuilt grid includes the new name.
            OperationRecord.AddOperationName((OperationNameTxt.Text))
            OperationsDs = OperationRecord.GetAllInfo
            DisplayGrid()

        End If
		
	End Sub
	
	Private Sub OperationsFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim OperationRecord As New VIC.OperationInfo
        If UCase(GlobalPassword) <> SP Then
            AddCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd"), Boolean)
            EditCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit"), Boolean)
            DelCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete"), Boolean)
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If
        ' OperationsDs has to be filled before SetupGrid, which reads its row count.
        OperationsDs = OperationRecord.GetAllInfo
		SetupGrid()
		
	End Sub
	
	Private Sub OperationsFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Disposing on close lets DefInstance notice IsDisposed and build a new form next time.
        Me.Dispose()
		
	End Sub
	
	''' <summary>
	''' Reloads every operation and rebinds the grid; when rows exist it expands them and moves to
	''' the first row.
	''' </summary>
	Private Sub DisplayGrid()
        Dim OperationRecord As New VIC.OperationInfo
        OperationsDs = OperationRecord.GetAllInfo
		With DBGrid1
			.DataSource = OperationsDs.Tables("Operations")
			If OperationsDs.Tables("Operations").Rows.Count > 0 Then
				ExpandAllRows(DBGrid1)
				.NavigateTo(0, "Operations")
			End If
		End With
		
	End Sub
	
	''' <summary>
	''' Builds the single table style for the "Operations" table: a read-only name column, then an
	''' AutoNumber column of width 0 that is bound but not visible.
	''' </summary>
	Private Sub SetupGrid()
        Dim OperationStyle As New DataGridTableStyle
		Dim OperationStyleName As New DataGridTextBoxColumn
        Dim OperationStyleMDN As New DataGridTextBoxColumn

        OperationStyle.MappingName = "Operations"
		' The alternating row colour is looked up by name from CurrentAlternatingBackColor.
		OperationStyle.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
		
		With OperationStyleName
			.MappingName = "OperationName"
			If LanguageFlag = 0 Then .HeaderText = "Operation Name"
			If LanguageFlag = 1 Then .HeaderText = "Operación Nombre"
			.Width = 365
			.Alignment = HorizontalAlignment.Left
			' Disabling the cell text boxes keeps grid cells from being edited; names change only
			' through the Add and Edit buttons.
			.TextBox.Enabled = False
		End With
		
		With OperationStyleMDN
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
			.Width = 0
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			.TextBox.Enabled = False
		End With
		
		With OperationStyle.GridColumnStyles
			.Add(OperationStyleName)
            .Add(OperationStyleMDN)
		End With
		DBGrid1.TableStyles.Add(OperationStyle)
		
		' With no rows the data source is left unset here, and DisplayGrid binds it after the
		' first add.
		If OperationsDs.Tables("Operations").Rows.Count > 0 Then
			With DBGrid1
				.DataSource = OperationsDs.Tables("Operations")
				ExpandAllRows(DBGrid1)
				.NavigateTo(0, "Operations")
			End With
		End If
		
	End Sub
	
	''' <summary>
	''' A key other than space is swallowed when CheckAndFixSQLChar returns 32 for it; a key code of
	''' 0 is swallowed as well.
	''' </summary>
	Private Sub OperationNameTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                e.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            e.Handled = True
        End If

	End Sub
	
	Private Sub OperationsFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		
		gotoweb("http://www.inventoryhelp.example/HtmlHelpFiles/Inventory-Operations.htm")
		
	End Sub
	
	Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
		Dim Response As MsgBoxResult
		Dim dum As String
        Dim OperationRecord As New VIC.OperationInfo
		' With no rows there is no current row to read, so the handler returns early.
		If OperationsDs.Tables("Operations").Rows.Count = 0 Then Exit Sub
		
		' Column 0 is the name column, given first in SetupGrid, so this reads the selected
		' operation's name.
		dum = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
		
		If LanguageFlag = 0 Then Response = MsgBox("OK To Delete this Operation", MsgBoxStyle.OkCancel, dum)
		If LanguageFlag = 1 Then Response = MsgBox("OK para borrar esta operación", MsgBoxStyle.OkCancel, dum)
		' Cancel leaves the data unchanged, and the grid is made visible in either case.
		If Response = MsgBoxResult.Ok Then
			OperationRecord.DeleteOperationName((dum))
			OperationsDs = OperationRecord.GetAllInfo
			DisplayGrid()
		End If
		DBGrid1.Visible = True
		
	End Sub
	
	Private Sub EditCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        Dim Response As MsgBoxResult
		Dim TempDs As DataSet
        Dim OperationRecord As New VIC.OperationInfo
        
		' Returns early on an empty list, so both steps of Edit need at least one row.
		If OperationsDs.Tables("Operations").Rows.Count = 0 Then Exit Sub
		
		If EditCmd.Text = "Edit" Or EditCmd.Text = "Editar" Then
			If LanguageFlag = 0 Then EditCmd.Text = "Done"
			If LanguageFlag = 1 Then EditCmd.Text = "Completo"
			AddCmd.Enabled = False
			DelCmd.Enabled = False
			DBGrid1.Visible = False
			OperationNameTxt.Visible = True
			' The grid is read before it is hidden; both the text box and CurrentOperationName
			' receive the selected name.
			OperationNameTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
			CurrentOperationName = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
			OperationNameTxt.Focus()
			Exit Sub
		End If
		
		If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
			
			If Len(Trim(OperationNameTxt.Text)) = 0 Then
				If LanguageFlag = 0 Then Response = MsgBox("Operation Name Cannot Be NULL", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Required")
				If LanguageFlag = 1 Then Response = MsgBox("Operación Nombre No puede ser nulo", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Información requirió")
				OperationNameTxt.Focus()
				Exit Sub
			End If
			
            Dim tempstr As String = ""
            For I As Integer = 1 To Len(Trim(OperationNameTxt.Text))
                tempstr = tempstr & CheckAndFixSQLChar4(Mid(Trim(OperationNameTxt.Text), I, 1))
            Next I
            OperationNameTxt.Text = tempstr
            TempDs = OperationRecord.GetSingleInfo(OperationNameTxt.Text)
            ' A match is a duplicate only when it differs from the original name ignoring case;
            ' for example, renaming "Cut" to "CUT" finds a row but passes this check.
            If TempDs.Tables("Operations").Rows.Count > 0 AndAlso UCase(CurrentOperationName) <> UCase(OperationNameTxt.Text) Then
                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Name Please Change", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, OperationNameTxt.Text)
                If LanguageFlag = 1 Then Response = MsgBox("Por favor, cambie el nombre repetido", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, OperationNameTxt.Text)
                OperationNameTxt.Focus()
                Exit Sub
            End If

            If LanguageFlag = 0 Then EditCmd.Text = "Edit"
            If LanguageFlag = 1 Then EditCmd.Text = "Editar"
            If UCase(GlobalPassword) <> SP Then
                AddCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd"), Boolean)
                EditCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit"), Boolean)
                DelCmd.Enabled = CType(RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete"), Boolean)
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If
            OperationNameTxt.Visible = False
            ' A name that is unchanged apart from letter case skips the update. For example, "Cut"
            ' edited to "cut" gives "CUT" = "CUT", so EditOperationName is not called and the grid
            ' reloads the stored name.
            If UCase(CurrentOperationName) <> UCase(OperationNameTxt.Text) Then
                OperationRecord.EditOperationName((CurrentOperationName), (OperationNameTxt.Text))
            End If
            DBGrid1.Visible = True
            ' The grid is reloaded after the possible rename, so it shows what is stored.
            OperationsDs = OperationRecord.GetAllInfo
            DisplayGrid()

        End If
		
	End Sub
End Class
