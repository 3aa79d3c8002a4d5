' Keeps the employee list, shown on a single form that switches between a read-only grid and a
' panel of entry fields. Load reads all rows through VIC.EmployeeInfo.GetInfo into EmployeeDS,
' sets the Add/Edit/Delete buttons from the rights row, and builds the grid's table style. Add and
' Edit are two-phase buttons: the caption ("Add"/"Done", "Edit"/"Done", or the Spanish captions)
' records which phase the form is in, and the grid is hidden while the fields are shown. Each
' write goes through EmployeeInfo, and then DisplayGrid reloads EmployeeDS. Flags in GlobalS
' choose the language, whether the detail fields appear, and the donation-mode captions.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class EmployeeFrm
	Inherits System.Windows.Forms.Form
	Dim Filename As String
	Dim FileNum As Integer
	Dim BitMapFileName As String
    ''' <summary>
    ''' Holds the last "Employee" table loaded. Delete and Edit use its row count to do nothing when
    ''' the list is empty, so it is replaced by DisplayGrid after every write to keep that count
    ''' current.
    ''' </summary>
    Dim EmployeeDS As DataSet

    ''' <summary>
    ''' Together these give one shared form reached through DefInstance. m_InitializingDefInstance
    ''' is True only while DefInstance itself is constructing the form, so the constructor knows to
    ''' register the new object.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As EmployeeFrm
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' Only the first instance can become the default. When DefInstance is building it, the
        ' flag makes it register itself. Otherwise it registers only if this form is the type that
        ' declares the assembly's entry point, and any failure in that check leaves no default
        ' set.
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
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As EmployeeFrm
        Get
            ' The form disposes itself on Closed, so after a close the next access builds a fresh
            ' form instead of returning a dead one. The flag is raised around New so that the
            ' constructor adopts the object being created.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New EmployeeFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As EmployeeFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' The caption drives the state. A click while it reads Add/Añadir opens blank entry fields. A
    ''' click while it reads Done/Completo validates the input, saves it, and returns to the grid.
    ''' Any failed check exits with the form still in entry mode.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim Result As MsgBoxResult
        Dim MyEmployeeDS As DataSet
        Dim MyEmployee As New VIC.EmployeeInfo

        ' Both language captions are accepted so that the test does not depend on which language
        ' set the caption.
        If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then
            If GlobalS.LanguageFlag = 0 Then
                AddCmd.Text = "Done"
            End If
            If GlobalS.LanguageFlag = 1 Then
                AddCmd.Text = "Completo"
            End If
            ' Edit and Delete are disabled so their own two-phase logic cannot start while an add
            ' is pending. The grid is hidden so that its current row cannot change underneath the
            ' entry fields.
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            DBGrid1.Visible = False
            EmployeeNameTxt.Visible = True
            BarCodeNameTxt.Visible = True
            EMailAddressTxt.Visible = True
            EmployeeNameTxt.Text = ""
            BarCodeNameTxt.Text = ""
            EMailAddressTxt.Text = ""
            Picture1.Visible = False

            ' The detail fields appear only when EmployeeDetailsFlag is 1. Their text is cleared
            ' and the three dates start at Today.
            If GlobalS.EmployeeDetailsFlag = 1 Then
                TitleLbl.Visible = True
                TitleTxt.Visible = True
                TitleTxt.Text = ""
                IdLbl.Visible = True
                IDTxt.Visible = True
                IDTxt.Text = ""
                LocationLbl.Visible = True
                LocationTxt.Visible = True
                LocationTxt.Text = ""
                ContactNumberLbl.Visible = True
                ContactNumberTxt.Visible = True
                ContactNumberTxt.Text = ""
                HireDateLbl.Visible = True
                HireDatePick.Visible = True
                HireDatePick.Value = Today
                ClearanceLbl.Visible = True
                ClearanceTxt.Visible = True
                ClearanceTxt.Text = ""
                DateClearedLbl.Visible = True
                ClearedDatePick.Visible = True
                ClearedDatePick.Value = Today
                ReviewDateLbl.Visible = True
                DateReviewPick.Visible = True
                DateReviewPick.Value = Today
            End If

            EmployeeNameTxt.Focus()
            Exit Sub
        End If

        If AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            'Check for Data input Errors
            If (Len(Trim(EmployeeNameTxt.Text))) = 0 Then
                EmployeeNameTxt.Focus()
                Exit Sub
            End If

            ' E-mail is optional. A non-blank value only has to contain an "@" and a "."
            ' somewhere, in any order. For example "a@b" fails for lack of a dot, while "x.y@z"
            ' passes.
            If Len(Trim(EMailAddressTxt.Text)) > 0 Then
                If InStr(EMailAddressTxt.Text, "@") = 0 Then
                    If GlobalS.LanguageFlag = 0 Then
                        Result = MsgBox("Invalid Email Address", MsgBoxStyle.Critical, "Enter a Valid Email Address or BLANK")
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Result = MsgBox("Dirección de correo electrónico inválida", MsgBoxStyle.Critical, "Introduzca una dirección de correo electrónico válida o en Nada")
                    End If
                    EMailAddressTxt.Focus()
                    Exit Sub
                Else
                    If InStr(EMailAddressTxt.Text, ".") = 0 Then
                        If GlobalS.LanguageFlag = 0 Then
                            Result = MsgBox("Invalid Email Address", MsgBoxStyle.Critical, "Enter a Valid Email Address or BLANK")
                        End If
                        If GlobalS.LanguageFlag = 1 Then
                            Result = MsgBox("Dirección de correo electrónico inválida", MsgBoxStyle.Critical, "Introduzca una dirección de correo electrónico válida o en Nada")
                        End If
                        EMailAddressTxt.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' Any row returned for this name counts as a duplicate. A message is shown and the
            ' form stays in entry mode so the name can be changed.
            MyEmployeeDS = MyEmployee.GetSingleFullNameInfo(EmployeeNameTxt.Text)
            If MyEmployeeDS.Tables("Employee").Rows.Count > 0 Then
                If GlobalS.LanguageFlag = 0 Then
                    Result = MsgBox("Duplicate Name please Change", MsgBoxStyle.Critical, EmployeeNameTxt.Text)
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Result = MsgBox("Por favor cambiar el nombre repetido", MsgBoxStyle.Critical, EmployeeNameTxt.Text)
                End If
                EmployeeNameTxt.Focus()
                Exit Sub
            End If
          
            ' The caption is restored only after every check has passed, so the next click starts
            ' a new add.
            If GlobalS.LanguageFlag = 0 Then
                AddCmd.Text = "Add"
            End If
            If GlobalS.LanguageFlag = 1 Then
                AddCmd.Text = "Añadir"
            End If

            ' Unless the upper-cased GlobalPassword equals GlobalS.SP, each button's Enabled value
            ' comes from the first row of the Passwords rights table. Option Strict Off lets those
            ' field values convert to Boolean. The same block appears after Edit and in Load.
            If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If

            ' Hiding the boxes does not clear their Text, so AddEmployee below still reads what
            ' the user typed.
            EmployeeNameTxt.Visible = False
            EMailAddressTxt.Visible = False
            BarCodeNameTxt.Visible = False

            If GlobalS.EmployeeDetailsFlag = 1 Then
                TitleLbl.Visible = False
                TitleTxt.Visible = False
                IdLbl.Visible = False
                IDTxt.Visible = False
                LocationLbl.Visible = False
                LocationTxt.Visible = False
                ContactNumberLbl.Visible = False
                ContactNumberTxt.Visible = False
                HireDateLbl.Visible = False
                HireDatePick.Visible = False
                ClearanceLbl.Visible = False
                ClearanceTxt.Visible = False
                DateClearedLbl.Visible = False
                ClearedDatePick.Visible = False
                ReviewDateLbl.Visible = False
                DateReviewPick.Visible = False
            End If

            DBGrid1.Visible = True

            ' Without the detail flag, AddEmployee receives empty strings for the eight detail
            ' arguments.
            If GlobalS.EmployeeDetailsFlag = 1 Then
                MyEmployee.AddEmployee(EmployeeNameTxt.Text, BarCodeNameTxt.Text, EMailAddressTxt.Text, TitleTxt.Text, IDTxt.Text, LocationTxt.Text, ContactNumberTxt.Text, HireDatePick.Value, ClearanceTxt.Text, ClearedDatePick.Value, DateReviewPick.Value)
            Else
                MyEmployee.AddEmployee(EmployeeNameTxt.Text, BarCodeNameTxt.Text, EMailAddressTxt.Text, "", "", "", "", "", "", "", "")
            End If
            ' The grid is reloaded so the new employee appears and EmployeeDS matches the stored
            ' data.
            DisplayGrid()
        End If

    End Sub

    ''' <summary>
    ''' A space (code 32) is always accepted. Any other key is passed to GlobalS.CheckAndFixSQLChar,
    ''' and a result of 32 means the key is swallowed by setting Handled.
    ''' </summary>
    Private Sub BarCodeNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BarCodeNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then 'check and fix any sql processing dyslexic characters
            If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        ' A key whose code is 0 at this point is also discarded.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Deletes the employee in the current grid row, identified by the name in column 0. The
    ''' employee's rights are removed before the employee record. The grid is reloaded whether or
    ''' not the user confirmed.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim Result As MsgBoxResult
        Dim EmployeeName As String
        Dim MyEmployee As New VIC.EmployeeInfo

        ' With no rows there is nothing to delete and no valid current row to read.
        If EmployeeDS.Tables("Employee").Rows.Count = 0 Then
            Exit Sub
        End If

        ' Grid column indexes follow the order in which SetupGrid adds the column styles: 0 Name,
        ' 1 BarcodeName, 2 EmailAddress, 3 AutoNumber, then 4 to 11 for the detail columns.
        EmployeeName = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
        If GlobalS.LanguageFlag = 0 Then
            If GlobalS.DonationModeFlag = 1 Then
                Result = MsgBox("OK To Delete this Employee/Volunteer", MsgBoxStyle.OkCancel, EmployeeName)
            Else
                Result = MsgBox("OK To Delete this Employee", MsgBoxStyle.OkCancel, EmployeeName)
            End If
        End If
        If GlobalS.LanguageFlag = 1 Then
            If GlobalS.DonationModeFlag = 1 Then
                Result = MsgBox("Confirmar supresión de este Empleado / Voluntarios", MsgBoxStyle.OkCancel, EmployeeName)
            Else
                Result = MsgBox("Confirmar supresión de este Empleado", MsgBoxStyle.OkCancel, EmployeeName)
            End If
        End If
        ' Only OK deletes. Cancel falls through to the refresh.
        If Result = MsgBoxResult.Ok Then
            'Dump Employee Rights
            MyEmployee.DeleteRights(EmployeeName)

            MyEmployee.DeleteEmployee(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
        End If
        DisplayGrid()
    End Sub

    ''' <summary>
    ''' Same two-phase caption pattern as Add. The first click copies the current grid row into the
    ''' fields, and the Done/Completo click validates and writes the row back under its old name.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim Result As MsgBoxResult
        Dim MyEmployeeDS As DataSet
        Dim MyEmployee As New VIC.EmployeeInfo

        'Check for Data input Errors
        If EmployeeDS.Tables("Employee").Rows.Count = 0 Then
            Exit Sub
        End If

        ' Column 3 (the hidden AutoNumber) is skipped. Null cells, tested with GlobalS.CheckNull,
        ' become empty text, or Today for the date pickers.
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

            EmployeeNameTxt.Visible = True
            EMailAddressTxt.Visible = True
            BarCodeNameTxt.Visible = True

            ' Name and barcode name are copied without a null test, unlike the other fields.
            EmployeeNameTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            BarCodeNameTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 1)
            If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 2)) Then
                EMailAddressTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 2)
            Else
                EMailAddressTxt.Text = ""
            End If

            If GlobalS.EmployeeDetailsFlag = 1 Then
                TitleLbl.Visible = True
                TitleTxt.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 4)) Then
                    TitleTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 4)
                Else
                    TitleTxt.Text = ""
                End If
                IdLbl.Visible = True
                IDTxt.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 5)) Then
                    IDTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 5)
                Else
                    IDTxt.Text = ""
                End If
                LocationLbl.Visible = True
                LocationTxt.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 6)) Then
                    LocationTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 6)
                Else
                    LocationTxt.Text = ""
                End If
                ContactNumberLbl.Visible = True
                ContactNumberTxt.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 7)) Then
                    ContactNumberTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 7)
                Else
                    ContactNumberTxt.Text = ""
                End If
                HireDateLbl.Visible = True
                HireDatePick.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 8)) Then
                    HireDatePick.Value = DBGrid1.Item(DBGrid1.CurrentRowIndex, 8)
                Else
                    HireDatePick.Value = Today
                End If
                ClearanceLbl.Visible = True
                ClearanceTxt.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 9)) Then
                    ClearanceTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 9)
                Else
                    ClearanceTxt.Text = ""
                End If
                DateClearedLbl.Visible = True
                ClearedDatePick.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 10)) Then
                    ClearedDatePick.Value = DBGrid1.Item(DBGrid1.CurrentRowIndex, 10)
                Else
                    ClearedDatePick.Value = Today
                End If
                ReviewDateLbl.Visible = True
                DateReviewPick.Visible = True
                If Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 11)) Then
                    DateReviewPick.Value = DBGrid1.Item(DBGrid1.CurrentRowIndex, 11)
                Else
                    DateReviewPick.Value = Today
                End If
            End If

            'Show Employee Name Field
            EmployeeNameTxt.Focus()
            Exit Sub
        End If

        ' The validation here matches Add's: a non-blank name, and an e-mail that is either blank
        ' or contains both "@" and ".".
        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            'Check for Data input Errors
            If (Len(Trim(EmployeeNameTxt.Text))) = 0 Then
                EmployeeNameTxt.Focus()
                Exit Sub
            End If
            If Len(Trim(EMailAddressTxt.Text)) > 0 Then
                If InStr(EMailAddressTxt.Text, "@") = 0 Then
                    If GlobalS.LanguageFlag = 0 Then
                        Result = MsgBox("Invalid Email Address", MsgBoxStyle.Critical, "Enter a Valid Email Address or BLANK")
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Result = MsgBox("Dirección de correo electrónico inválida", MsgBoxStyle.Critical, "Introduzca una dirección de correo electrónico válida o en Nada")
                    End If
                    EMailAddressTxt.Focus()
                    Exit Sub
                Else
                    If InStr(EMailAddressTxt.Text, ".") = 0 Then
                        If GlobalS.LanguageFlag = 0 Then
                            Result = MsgBox("Invalid Email Address", MsgBoxStyle.Critical, "Enter a Valid Email Address or BLANK")
                        End If
                        If GlobalS.LanguageFlag = 1 Then
                            Result = MsgBox("Dirección de correo electrónico inválida", MsgBoxStyle.Critical, "Introduzca una dirección de correo electrónico válida o en Nada")
                        End If
                        EMailAddressTxt.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' A match is a conflict only when its name differs, ignoring case, from the row being
            ' edited. Renaming "ann smith" to "Ann Smith" passes because both upper-case to the
            ' same text. Renaming to another existing employee's name is blocked.
            MyEmployeeDS = MyEmployee.GetSingleNameInfo(EmployeeNameTxt.Text)
            If MyEmployeeDS.Tables("Employee").Rows.Count > 0 And UCase(EmployeeNameTxt.Text) <> UCase(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) Then
                If GlobalS.LanguageFlag = 0 Then
                    Result = MsgBox("Duplicate Name please Change", MsgBoxStyle.Critical, EmployeeNameTxt.Text)
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Result = MsgBox("Por favor cambiar el nombre repetido", MsgBoxStyle.Critical, EmployeeNameTxt.Text)
                End If
                EmployeeNameTxt.Focus()
                Exit Sub
            End If
            ' "Edit" is set first and then overwritten with "Editar" when the language is Spanish.
            EditCmd.Text = "Edit"
            If GlobalS.LanguageFlag = 1 Then
                EditCmd.Text = "Editar"
            End If

            If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
                EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
                DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If
            EmployeeNameTxt.Visible = False
            EMailAddressTxt.Visible = False
            BarCodeNameTxt.Visible = False

            If GlobalS.EmployeeDetailsFlag = 1 Then
                TitleLbl.Visible = False
                TitleTxt.Visible = False
                IdLbl.Visible = False
                IDTxt.Visible = False
                LocationLbl.Visible = False
                LocationTxt.Visible = False
                ContactNumberLbl.Visible = False
                ContactNumberTxt.Visible = False
                HireDateLbl.Visible = False
                HireDatePick.Visible = False
                ClearanceLbl.Visible = False
                ClearanceTxt.Visible = False
                DateClearedLbl.Visible = False
                ClearedDatePick.Visible = False
                ReviewDateLbl.Visible = False
                DateReviewPick.Visible = False
            End If

            DBGrid1.Visible = True

            ' The old name is read from grid column 0 as the key for EditEmployee and for
            ' ChangePasswordEmployeeName. This works only because the grid still holds the old row
            ' until DisplayGrid runs at the end, so the reload must stay last.
            If GlobalS.EmployeeDetailsFlag = 1 Then
                MyEmployee.EditEmployee(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), EmployeeNameTxt.Text, BarCodeNameTxt.Text, EMailAddressTxt.Text, TitleTxt.Text, IDTxt.Text, LocationTxt.Text, ContactNumberTxt.Text, HireDatePick.Value, ClearanceTxt.Text, ClearedDatePick.Value, DateReviewPick.Value)
            Else
                MyEmployee.EditEmployee(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), EmployeeNameTxt.Text, BarCodeNameTxt.Text, EMailAddressTxt.Text, "", "", "", "", "", "", "", "")
            End If

            'Update Rights DataBase to New Employee Name
            MyEmployee.ChangePasswordEmployeeName(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), EmployeeNameTxt.Text)

            DisplayGrid()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key filter as the barcode box: spaces are allowed, keys that
    ''' CheckAndFixSQLChar maps to 32 are swallowed, and a code of 0 is discarded.
    ''' </summary>
    Private Sub EmployeeNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EmployeeNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then 'check and fix any sql processing dyslexic characters
            If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Derives the barcode name from the employee name whenever focus leaves the name box, in both
    ''' add and edit, overwriting whatever is in the barcode box. Spaces, periods and commas become
    ''' underscores, and the result is cut to 8 characters. For example, "J. Smith, Jr" becomes
    ''' "J__Smith__Jr" and then "J__Smith".
    ''' </summary>
    Private Sub EmployeeNameTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EmployeeNameTxt.Leave
        Dim Team As String
        Dim i As Integer

        Team = ""
        For i = 1 To Len(EmployeeNameTxt.Text)
            If Mid(EmployeeNameTxt.Text, i, 1) = " " Or Mid(EmployeeNameTxt.Text, i, 1) = "." Or Mid(EmployeeNameTxt.Text, i, 1) = "," Then
                Team = Team & "_"
            Else
                Team = Team & Mid(EmployeeNameTxt.Text, i, 1)
            End If
        Next
        BarCodeNameTxt.Text = VB.Left(Team, 8)
    End Sub


    ''' <summary>
    ''' In donation mode the form and label captions change. Rights are applied before data is
    ''' loaded. The first employee's picture is looked up by its BarcodeName before the grid is
    ''' built.
    ''' </summary>
    Private Sub EmployeeFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim MyViewImage As New VIC.ViewImage
        Dim MyEmployee As New VIC.EmployeeInfo
        Dim BarCodeName As String

        If GlobalS.DonationModeFlag = 1 Then
            Me.Text = "Employee/Volunteer Scan Form"
            Label1.Text = "Employee/Volunteer"
        End If

        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
            AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeAdd")
            EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeEdit")
            DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("EmployeeDelete")
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If

        EmployeeDS = MyEmployee.GetInfo()
        If EmployeeDS.Tables("Employee").Rows.Count > 0 Then
            BarCodeName = EmployeeDS.Tables("Employee").Rows(0).Item("BarcodeName")
            MyViewImage.FindImage(Picture1, BarCodeName)
        End If
        SetupGrid()
    End Sub
    ''' <summary>
    ''' Disposing on close is what makes DefInstance build a new form the next time it is used.
    ''' </summary>
    Private Sub EmployeeFrm_Closed(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Builds one table style for the "Employee" table. Every column's text box is disabled, which
    ''' keeps the grid read-only, so all changes go through the Add/Edit fields. The date columns
    ''' use GlobalS.ComputerDateFormat.
    ''' </summary>
    Private Sub SetupGrid()
        Dim AutoNumberColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim BarcodeNameColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim EmailAddressColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim NameColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim TitleColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim IdColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim LocationColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim ContactNumberColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim HireDateColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim ClearanceColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim ClearedDateColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim ReviewDateColumnTextBox As New System.Windows.Forms.DataGridTextBoxColumn
        Dim DBGridColumnStyle As New System.Windows.Forms.DataGridTableStyle

        ' The style applies only when its MappingName equals the name of the DataTable bound to
        ' the grid.
        DBGridColumnStyle.MappingName = "Employee"

        'AlternatingBacklColor
        DBGridColumnStyle.AlternatingBackColor = System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)

        With NameColumnTextBox
            .MappingName = "Name"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Employee Name"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Empleado Nombre"
            End If
            .Width = 130
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With BarcodeNameColumnTextBox
            .MappingName = "BarcodeName"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Barcode Name"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Barcode Nombre"
            End If
            .Width = 75
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With EmailAddressColumnTextBox
            .MappingName = "EmailAddress"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Email Address"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Dirección de correo electrónico"
            End If
            .Width = 250
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        'NOT VISIBLE
        With AutoNumberColumnTextBox
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
            ' A width of 0 hides AutoNumber but keeps it at index 3, so the detail columns stay at
            ' the indexes 4 to 11 that Edit reads.
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TitleColumnTextBox
            .MappingName = "Title"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Title"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Título"
            End If
            .Width = 130
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With IdColumnTextBox
            .MappingName = "ID"
            .HeaderText = "I.D."
            .Width = 130
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With LocationColumnTextBox
            .MappingName = "Location"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Location"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Situación:"
            End If
            .Width = 120
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With ContactNumberColumnTextBox
            .MappingName = "ContactNumber"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Contact #"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Contacto #"
            End If
            .Width = 120
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With HireDateColumnTextBox
            .MappingName = "HireDate"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Hire Date"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Empleo Fecha"
            End If
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            .Format = (GlobalS.ComputerDateFormat)
        End With

        With ClearanceColumnTextBox
            .MappingName = "Clearance"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Clearance "
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Autorización"
            End If
            .Width = 120
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With ClearedDateColumnTextBox
            .MappingName = "DateCleared"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "Cleared"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Fecha Autorizado"
            End If
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            .Format = (GlobalS.ComputerDateFormat)
        End With

        With ReviewDateColumnTextBox
            .MappingName = "ReviewDate"
            If GlobalS.LanguageFlag = 0 Then
                .HeaderText = "ReviewDate"
            End If
            If GlobalS.LanguageFlag = 1 Then
                .HeaderText = "Evaluación Fecha"
            End If
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            .Format = (GlobalS.ComputerDateFormat)
        End With

        ' With details off only four columns exist. Edit reads indexes 4 to 11 only under the same
        ' flag.
        If GlobalS.EmployeeDetailsFlag = 1 Then
            DBGridColumnStyle.GridColumnStyles.Add(NameColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(BarcodeNameColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(EmailAddressColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(AutoNumberColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(TitleColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(IdColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(LocationColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(ContactNumberColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(HireDateColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(ClearanceColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(ClearedDateColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(ReviewDateColumnTextBox)
        Else
            DBGridColumnStyle.GridColumnStyles.Add(NameColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(BarcodeNameColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(EmailAddressColumnTextBox)
            DBGridColumnStyle.GridColumnStyles.Add(AutoNumberColumnTextBox)
        End If


        DBGrid1.TableStyles.Add(DBGridColumnStyle)
        With DBGrid1
            ' The data source is bound here only when rows exist. DisplayGrid binds it on every
            ' later reload.
            If (EmployeeDS.Tables("Employee").Rows.Count > 0) Then
                .DataSource = EmployeeDS.Tables("Employee")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "Employee")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fetches the table again through a new EmployeeInfo and replaces EmployeeDS. The data source
    ''' is set even when the table is empty, so deleting the last employee clears the grid.
    ''' </summary>
    Private Sub DisplayGrid()
        Dim MyEmployee As New VIC.EmployeeInfo

        EmployeeDS = MyEmployee.GetInfo()
        With DBGrid1
            .DataSource = EmployeeDS.Tables("Employee")
            If EmployeeDS.Tables("Employee").Rows.Count > 0 Then
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "Employee")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Column 1 is BarcodeName. Its picture is loaded into Picture1, and a null barcode leaves the
    ''' previous picture showing.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        ' This event gets fired when the user changes the current cell
        Dim BarCodeName As String
        Dim MyViewImage As New VIC.ViewImage
        If (Not GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 1))) Then
            BarCodeName = DBGrid1.Item(DBGrid1.CurrentRowIndex, 1)
            MyViewImage.FindImage(Picture1, BarCodeName)
        End If
    End Sub
    ''' <summary>
    ''' Pressing F1 on the form opens the web help page for adding employees through
    ''' GlobalS.gotoweb.
    ''' </summary>
    Private Sub EmployeeFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://www.helpdesk.example/HtmlHelpFiles/Adding-New-Employees.htm")
    End Sub
End Class
