' Lets a user view, edit, test and store the five database-owner connection strings for the
' database type that ConnectionStrings reports, either Access or SQL. On load, the form records
' that type in SelectedDatabaseType, labels the five boxes and fills them from the matching read
' method. The click handler reads the same field to choose the provider, the database names each
' string must contain, and the matching write method. A single button switches between an edit
' state and a test-and-save state, and its caption, in English or Spanish according to
' LanguageFlag, is the only record of which state the form is in. Strings are checked in order
' from 1 to 5, and the write happens only after all five pass.
Imports AllaTo.PRIDANIA

Public Class DbOwnerConnectionFrm

    ''' <summary>
    ''' Holds "Access" or "SQL" as set in the Load handler, or stays Nothing if GetDatabaseType
    ''' returns anything else. With Nothing, no boxes are filled on load and the click handler tests
    ''' and writes nothing.
    ''' </summary>
    Dim SelectedDatabaseType As String

    Public Sub New()
        ' InitializeComponent creates the labels, text boxes, progress bar and button, so it must
        ' run before the Load handler touches them.
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sets the database type first, because the choice of read method below depends on it, then
    ''' copies the stored strings into the five text boxes.
    ''' </summary>
    Private Sub DbOwnerConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim csPath As ConnectionStrings
        ' Gives eleven slots, 0 to 10, and only slots 1 to 5 are read. With a recognised type, the
        ' array is replaced by whatever the read method returns.
        Dim ConnStringArray(10) As String
        csPath = New ConnectionStrings

        ' The two checks are separate Ifs rather than an ElseIf, so a type that matches neither
        ' leaves the labels as designed and the field unset.
        If csPath.GetDatabaseType() = "Access" Then
            SelectedDatabaseType = "Access"
            ConnStrLbl1.text = "Access Connection String 1 -- Wholesale.mdb"
            ConnStrLbl2.text = "Access Connection String 2 -- WholesaleRequisitions.mdb"
            ConnStrLbl3.text = "Access Connection String 3 -- Assembly.mdb"
            ConnStrLbl4.text = "Access Connection String 4 -- Drawings.mdb"
            ConnStrLbl5.text = "Access Connection String 5 -- PendingOrdersDownload.mdb"
        End If
        If csPath.GetDatabaseType() = "SQL" Then
            SelectedDatabaseType = "SQL"
            ConnStrLbl1.text = "SQL Connection String 1 -- Wholesale_Sql"
            ConnStrLbl2.text = "SQL Connection String 2 -- WholesaleRequisitions_Sql"
            ConnStrLbl3.text = "SQL Connection String 3 -- Assembly_Sql"
            ConnStrLbl4.text = "SQL Connection String 4 -- Drawings_Sql"
            ConnStrLbl5.text = "SQL Connection String 5 -- PendingOrdersDownload_Sql"
        End If

        ' Each read method must return an array that has at least indexes 1 through 5, because the
        ' assignments below read those slots directly.
        If SelectedDatabaseType = "Access" Then
            ConnStringArray = csPath.ReadAccessDBOwnerConnectionStrings
        End If
        If SelectedDatabaseType = "SQL" Then
            ConnStringArray = csPath.ReadSQLDBOwnerConnectionStrings
        End If

        ' The array is read from index 1, so box N shows slot N, and slot 0 is ignored.
        ConnStr1.Text = ConnStringArray(1)
        ConnStr2.Text = ConnStringArray(2)
        ConnStr3.Text = ConnStringArray(3)
        ConnStr4.Text = ConnStringArray(4)
        ConnStr5.Text = ConnStringArray(5)

    End Sub

    ''' <summary>
    ''' Acts as a two-state toggle keyed on the button caption. Edit unlocks the boxes, and Test and
    ''' Save validates each string, opens a connection with it, and then persists all five.
    ''' </summary>
    Private Sub TestAndSaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestAndSaveCmd.Click

        Dim ans As MsgBoxResult
        Dim csPath As New ConnectionStrings


        ' Both languages' captions are accepted in each branch, so the toggle still works if
        ' LanguageFlag changes while the form is open.
        If TestAndSaveCmd.Text = "Edit" Or TestAndSaveCmd.Text = "Editar" Then

            ' The caption is only replaced when LanguageFlag is 0 or 1, and the next click uses
            ' that caption to pick the branch.
            If LanguageFlag = 0 Then TestAndSaveCmd.Text = "Test and Save"
            If LanguageFlag = 1 Then TestAndSaveCmd.Text = "Salvar"
            ConnStr1.ReadOnly = False
            ConnStr2.ReadOnly = False
            ConnStr3.ReadOnly = False
            ConnStr4.ReadOnly = False
            ConnStr5.ReadOnly = False
            ' The pale background marks the boxes as editable until a successful save turns them
            ' white again.
            ConnStr1.BackColor = Color.PaleGoldenrod
            ConnStr2.BackColor = Color.PaleGoldenrod
            ConnStr3.BackColor = Color.PaleGoldenrod
            ConnStr4.BackColor = Color.PaleGoldenrod
            ConnStr5.BackColor = Color.PaleGoldenrod

        ElseIf TestAndSaveCmd.Text = "Test and Save" Or TestAndSaveCmd.Text = "Salvar" Then

            ProgressBar1.Visible = True
            ' Each string that passes both its name check and its connection test advances the bar
            ' by one step out of 5. For example, if string 3 fails, the bar reaches 2 and is then
            ' hidden.
            ProgressBar1.Maximum = 5
            ProgressBar1.Value = 0

            If SelectedDatabaseType = "Access" Then

                ' UCase makes the check case-insensitive, and InStr returns 0 only when the text
                ' is absent, so the string passes if either name appears anywhere in it. For
                ' example, "Data Source=C:\db\wholesale.mdb" becomes "...WHOLESALE.MDB" and gives
                ' a nonzero position, so it passes.
                If InStr(UCase(ConnStr1.Text), "WHOLESALE.MDB") = 0 And InStr(UCase(ConnStr1.Text), "VICDB1.MDB") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain WHOLESALE.MDB or VICDB1.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 1")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener WHOLESALE.MDB O VICDB1.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 1")
                    End If
                    ' On any failure, the bar is hidden and the handler returns before the write.
                    ' The boxes stay editable and the caption stays Test and Save, so the user can
                    ' correct the string and click again.
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                ' Opening and closing straight away proves only that the provider accepts the
                ' string and can reach the file; no data is read. Any exception, from a malformed
                ' string or a missing file, is shown as is.
                Try
                    Dim ocn As New OleDb.OleDbConnection(ConnStr1.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 1")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 1")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ' Reached only when string 1 has passed both checks, so string 2 is never tested
                ' while string 1 fails.
                ProgressBar1.Value = 1

                ' Applies the same either-name rule to string 2, using its own pair of file names.
                If InStr(UCase(ConnStr2.Text), "WHOLESALEREQUISITIONS.MDB") = 0 And InStr(UCase(ConnStr2.Text), "VICDB2.MDB") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain WHOLESALEREQUISITIONS.MDB OR VICDB2.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 2")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener WHOLESALEREQUISITIONS.MDB O VICDB2.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 2")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New OleDb.OleDbConnection(ConnStr2.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 2")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 2")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 2

                ' Applies the same rule to string 3, which must name one of its two files.
                If InStr(UCase(ConnStr3.Text), "ASSEMBLY.MDB") = 0 And InStr(UCase(ConnStr3.Text), "VICDB3.MDB") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain ASSEMBLY.MDB OR VICDB3.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 3")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener ASSEMBLY.MDB O VICDB3.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 3")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New OleDb.OleDbConnection(ConnStr3.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 3")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 3")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 3

                ' Applies the same rule to string 4.
                If InStr(UCase(ConnStr4.Text), "DRAWINGS.MDB") = 0 And InStr(UCase(ConnStr4.Text), "VICDB4.MDB") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain DRAWINGS.MDB OR VICDB4.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 4")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener DRAWINGS.MDB O VICDB4.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 4")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New OleDb.OleDbConnection(ConnStr4.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 4")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 4")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 4

                ' Applies the same rule to the last string. Its connection test is the final gate
                ' before the write.
                If InStr(UCase(ConnStr5.Text), "PENDINGORDERSDOWNLOAD.MDB") = 0 And InStr(UCase(ConnStr5.Text), "VICDB5.MDB") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain PENDINGORDERSDOWNLOAD.MDB OR VICDB5.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 5")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener PENDINGORDERSDOWNLOAD.MDB O VICDB5.MDB", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 5")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New OleDb.OleDbConnection(ConnStr5.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 5")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 5")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ' Reaching 5 here means all five Access strings passed, and control falls through
                ' to the save step below.
                ProgressBar1.Value = 5
            End If

            ' The SQL path accepts a single required name per string and tests the connection
            ' through SqlClient instead of OleDb.
            If SelectedDatabaseType = "SQL" Then

                ' The name can appear in any part of the string, such as "Initial
                ' Catalog=Wholesale_Sql", which upper-cases to contain "WHOLESALE_SQL".
                If InStr(UCase(ConnStr1.Text), "WHOLESALE_SQL") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain WHOLESALE_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 1")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener WHOLESALE_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 1")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    ' Open contacts the server with the given credentials, so a wrong server,
                    ' login or database name fails here and is reported with the exception's
                    ' message.
                    Dim ocn As New SqlClient.SqlConnection(ConnStr1.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 1")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 1")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 1

                ' Applies the same rule to string 2, which must name its own database.
                ' "WHOLESALE_SQL" alone would not satisfy it.
                If InStr(UCase(ConnStr2.Text), "WHOLESALEREQUISITIONS_SQL") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain WHOLESALEREQUISITIONS_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 2")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener WHOLESALEREQUISITIONS_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 2")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New SqlClient.SqlConnection(ConnStr2.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 2")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 2")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 2

                ' Applies the same rule to string 3.
                If InStr(UCase(ConnStr3.Text), "ASSEMBLY_SQL") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain ASSEMBLY_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 3")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener ASSEMBLY_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 3")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New SqlClient.SqlConnection(ConnStr3.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 3")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 3")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 3

                ' Applies the same rule to string 4.
                If InStr(UCase(ConnStr4.Text), "DRAWINGS_SQL") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain DRAWINGS_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 4")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener DRAWINGS_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 4")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New SqlClient.SqlConnection(ConnStr4.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 4")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 4")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 4

                ' Applies the same rule to string 5. Passing its connection test lets the handler
                ' continue to the write.
                If InStr(UCase(ConnStr5.Text), "PENDINGORDERSDOWNLOAD_SQL") = 0 Then

                    If LanguageFlag = 0 Then
                       ans = MsgBox("String MUST Contain PENDINGORDERSDOWNLOAD_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Database Name Error Found in Connection String 5")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox("String DEBE Contener PENDINGORDERSDOWNLOAD_SQL", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Base de datos Nombre Error encontrado En Conexión String 5")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End If

                Try
                    Dim ocn As New SqlClient.SqlConnection(ConnStr5.Text)
                    ocn.Open()
                    ocn.Close()
                Catch ex As Exception
                    If LanguageFlag = 0 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error Found in Connection String 5")
                    End If
                    If LanguageFlag = 1 Then
                       ans = MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error encontrado En Conexión String 5")
                    End If
                    ProgressBar1.Visible = False
                    Exit Sub
                End Try
                ProgressBar1.Value = 5
            End If

            ' Reached only when every string for the selected type passed, or when the type
            ' matched neither branch.
            ProgressBar1.Visible = False

            ' All five box texts are passed in order 1 to 5 to the write method for the same type
            ' that supplied them on load.
            If SelectedDatabaseType = "Access" Then
                csPath.WriteAccessDBOwnerConnectionStrings(ConnStr1.Text, ConnStr2.Text, ConnStr3.Text, ConnStr4.Text, ConnStr5.Text)
            End If
            If SelectedDatabaseType = "SQL" Then
                csPath.WriteSQLDBOwnerConnectionStrings(ConnStr1.Text, ConnStr2.Text, ConnStr3.Text, ConnStr4.Text, ConnStr5.Text)
            End If
            ' Locking the boxes and restoring the white background returns the form to view mode.
            ' This runs even when neither write was called.
            ConnStr1.ReadOnly = True
            ConnStr2.ReadOnly = True
            ConnStr3.ReadOnly = True
            ConnStr4.ReadOnly = True
            ConnStr5.ReadOnly = True
            ConnStr1.BackColor = Color.White
            ConnStr2.BackColor = Color.White
            ConnStr3.BackColor = Color.White
            ConnStr4.BackColor = Color.White
            ConnStr5.BackColor = Color.White
            ' Resetting the caption makes the next click take the Edit branch again.
            If LanguageFlag = 0 Then TestAndSaveCmd.Text = "Edit"
            If LanguageFlag = 1 Then TestAndSaveCmd.Text = "Editar"

        End If

    End Sub

    ''' <summary>
    ''' Releases the form's resources once it has closed, so each opening needs a new instance.
    ''' </summary>
    Private Sub DbOwnerConnection_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.dispose()
    End Sub

    ''' <summary>
    ''' Pressing help on this form passes the address of the help page for database-owner connection
    ''' strings to gotoweb.
    ''' </summary>
    Private Sub DbOwnerConnectionFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Call gotoweb("http://help.example/HtmlHelpFiles/Software-Database-DBOwner-Connection-Strings.htm")
    End Sub
End Class
