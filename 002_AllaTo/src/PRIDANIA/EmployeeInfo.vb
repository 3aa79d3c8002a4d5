Imports IDAutomation.LinearServerControl
Imports System.IO
Imports System.Data.OleDb
Namespace PRIDANIA
''' <summary>
''' Each member creates its own OleDbConnection from ConnectionString1, along with its own command,
''' adapter and DataSet, so calls share no state. Fill and Update open a closed connection and close
''' it again, so no connection stays open between calls. Writes follow one pattern: select the
''' target rows, change them in the DataSet, attach an OleDbCommandBuilder to the adapter, then call
''' Update so the builder derives the INSERT, UPDATE or DELETE from the select.
''' </summary>
Public Class EmployeeInfo
    ''' <summary>
    ''' Returns a new DataSet with one table named Employee, holding every Employee row sorted by
    ''' Name; an empty database table still yields an Employee table, just with no rows.
    ''' </summary>
    Public Function GetInfo() As DataSet
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee ORDER BY Name ;"
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            ' Fill opens the connection, runs the select, builds the Employee table from the
            ' result and closes the connection, so the caller gets a disconnected copy.
            MyDa.Fill(MyDs, "Employee")
            GetInfo = MyDs
        End With
    End Function
    ''' <summary>
    ''' Writes one Code 39 barcode image per employee into SystemBarcodeImageDir. It skips rows with
    ''' a blank BarcodeName and writes only when File.Exists finds no file at the PictureType path
    ''' for that name.
    ''' </summary>
    Public Sub GenerateBarcodes()
        ' One LinearBarcode object is reused for every row; each pass sets all the properties it
        ' relies on before saving.
        Dim MyBarcode As New LinearBarcode
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee ORDER BY Name ;"
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")
            Dim I
            Dim Temp As String
            ' An empty Employee table ends the method before the loop, so nothing is written.
            If .Tables("Employee").Rows.Count <= 0 Then
                Exit Sub
            End If
            ' The counter runs from 1 to the row count and each access subtracts one, so with
            ' three rows it reads rows 0, 1 and 2.
            For I = 1 To .Tables("Employee").Rows.Count
                ' ToString turns a DBNull BarcodeName into an empty string, so null names fail
                ' this test and the Trim of the raw field below only sees real text.
                If Len(Trim(.Tables("Employee").Rows(I - 1)("BarcodeName").ToString())) > 0 Then
                    Temp = Trim(.Tables("Employee").Rows(I - 1)("BarcodeName"))
                    Dim Image As Object
                    Image = FreeFile()
                    Dim exists As Boolean
                    ' For a barcode name JS01 the tested path is SystemBarcodeImageDir &
                    ' "BarcodeJS01" & PictureType.
                    exists = System.IO.File.Exists(SystemBarcodeImageDir & "Barcode" & Temp & PictureType)
                    If exists = False Then
                        With MyBarcode
                            ' ShowText False leaves the readable text off the image; this method
                            ' uses a 1 cm bar height, while AddEmployee and EditEmployee use 2 cm.
                            .ShowText = False
                            .BarHeightCM = 1
                            .SymbologyID = LinearBarcode.Symbologies._3OF9
                            ' The encoded data is the barcode name with NA in front, so JS01 is
                            ' encoded as NAJS01, while the file name carries the name without that
                            ' prefix.
                            .DataToEncode = "NA" & Temp
                            .SaveImageAs(SystemBarcodeImageDir & "Barcode" & Temp & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                        End With

                    End If
                End If
            Next

        End With
    End Sub
    ''' <summary>
    ''' Returns every Employee row whose BarcodeName matches the argument, ordered by Name; with no
    ''' match the Employee table is empty.
    ''' </summary>
    Public Function GetSingleNameInfo(ByVal BarcodeName As String) As DataSet
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            ' OLE DB binds ? placeholders by position, not by the name given to AddWithValue, so
            ' the single parameter fills the single placeholder. LIKE against a value with no
            ' wildcard characters behaves as equality; wildcard characters inside the value widen
            ' the match.
            .CommandText = "SELECT * FROM Employee WHERE BarcodeName LIKE ? ORDER BY Name " & ";"
            ' If(BarcodeName, "") turns Nothing into an empty string, so a null argument matches
            ' only rows with an empty BarcodeName instead of failing to bind.
            .Parameters.AddWithValue("@BarcodeName", If(BarcodeName, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")
            GetSingleNameInfo = MyDs
        End With
    End Function
    ''' <summary>
    ''' Same lookup as GetSingleNameInfo, but against the Name column.
    ''' </summary>
    Public Function GetSingleFullNameInfo(ByVal Name As String) As DataSet
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee WHERE Name LIKE ? ORDER BY Name " & ";"
            .Parameters.AddWithValue("@Name", If(Name, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")
            GetSingleFullNameInfo = MyDs
        End With
    End Function
    ''' <summary>
    ''' Returns the BarcodeName of the first employee whose Name matches FullName. It returns an
    ''' empty string when no row matches or when CheckNull reports the field as null. Rows are
    ''' ordered by Name, so when several match, the lowest Name wins.
    ''' </summary>
    Public Function GetBarcodeName(ByVal FullName As String) As String
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee WHERE Name LIKE ? ORDER BY Name " & ";"
            .Parameters.AddWithValue("@Name", If(FullName, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")
            ' No match returns early, because Rows(0) on an empty table would throw.
            If .Tables("Employee").Rows.Count = 0 Then
                GetBarcodeName = ""
                Exit Function
            End If
            If CheckNull(.Tables("Employee").Rows(0)("BarcodeName")) = False Then
                GetBarcodeName = .Tables("Employee").Rows(0)("BarcodeName")
            Else
                GetBarcodeName = ""
            End If
        End With
    End Function
    ''' <summary>
    ''' Returns the first matching employee's EmailAddress. It returns an empty string both when no
    ''' row matches and when the address is null, so the result alone cannot tell those cases apart.
    ''' </summary>
    Public Function GetEmailAddress(ByVal Name As String) As String
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee WHERE Name LIKE ? ORDER BY Name " & ";"
            .Parameters.AddWithValue("@Name", If(Name, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")
            If .Tables("Employee").Rows.Count > 0 Then
                If CheckNull(.Tables("Employee").Rows(0)("EmailAddress")) = False Then
                    GetEmailAddress = .Tables("Employee").Rows(0)("EmailAddress")
                Else
                    GetEmailAddress = ""
                End If
            Else
                GetEmailAddress = ""
            End If
        End With
    End Function
    ''' <summary>
    ''' Builds the typed ReportDataset for employee reports. It loads every Employee row and, for
    ''' rows with a barcode name, stores the expected barcode and picture paths. When that
    ''' employee's picture file is found, it also stores the company name and three images as byte
    ''' arrays.
    ''' </summary>
    Public Function GetReportInfo() As ReportDataset
        Dim MyCompanyInfo As New CompanyInformation
        Dim MyDS1 As DataSet
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New ReportDataset
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        ' Company information is fetched once before the loop, and every row reads the same
        ' CompanyInfo record from it.
        MyDS1 = MyCompanyInfo.GetInfo()
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee ORDER BY Name " & ";"
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            ' Fill with the name Employee loads into the typed dataset's Employee table; the
            ' columns assigned below by name must exist in it, or the assignment throws.
            MyDa.Fill(MyDs, "Employee")
            Dim I
            If .Tables("Employee").Rows.Count > 0 Then
                ' Picture is added at run time, only when rows were returned; MyDs is new on each
                ' call, so the column is never added twice to one table.
                .Tables("Employee").Columns.Add("Picture", Type.GetType("System.String"))
                For I = 0 To .Tables("Employee").Rows.Count - 1
                    If Len(Trim(.Tables("Employee").Rows(I)("BarcodeName").ToString())) > 0 Then
                        Dim Temp As String
                        Temp = Trim(.Tables("Employee").Rows(I)("BarcodeName"))
                        Dim BarcodeFileName As String
                        ' BarcodeFileName and PictureFileName are set for every row with a barcode
                        ' name, whether or not the files exist. For JS01 they are SystemImageDir &
                        ' "BarcodeJS01" & PictureType and SystemImageDir & "JS01" & PictureType.
                        BarcodeFileName = SystemImageDir & "Barcode" & Temp & PictureType
                        Dim FileName As String
                        FileName = SystemImageDir & Temp & PictureType
                        .Tables("Employee").Rows(I)("BarcodeFileName") = BarcodeFileName
                        .Tables("Employee").Rows(I)("PictureFileName") = FileName
                        Dim Image As Object
                        Dim File As String
                        Image = FreeFile()
                        File = SystemImageDir & Temp & PictureType
                        Dim exists As Boolean
                        exists = System.IO.File.Exists(SystemImageDir & Temp & PictureType)
                        ' Only employees whose picture file exists get the Picture path, company
                        ' name and image bytes; this method sets none of them on other rows.
                        If exists = True Then
                            .Tables("Employee").Rows(I).BeginEdit()
                            .Tables("Employee").Rows(I)("Picture") = File
                            ' The company name is copied only when CompanyInfo has a row whose
                            ' CompanyName is non-blank after trimming, and the trimmed value is
                            ' stored.
                            If MyDS1.Tables("CompanyInfo").Rows.Count > 0 Then
                                If Len(Trim(MyDS1.Tables("CompanyInfo").Rows(0)("CompanyName"))) > 0 Then
                                    .Tables("Employee").Rows(I)("CompanyName") = Trim(MyDS1.Tables("CompanyInfo").Rows(0)("CompanyName"))
                                End If
                            End If
                            Image = FreeFile()
                            File = SystemBarcodeImageDir & "Barcode" & Temp & ".jpg"
                            ' The barcode bytes come from SystemBarcodeImageDir with a .jpg
                            ' extension, the same path that GenerateBarcodes, AddEmployee and
                            ' EditEmployee save to.
                            Dim fs1 As New FileStream(File, FileMode.OpenOrCreate, FileAccess.Read)
                            Dim binaryContent1() As Byte
                            ' New Byte(n - 1) makes an array of n bytes, so a 2048-byte file gives
                            ' indices 0 to 2047 and an empty file gives a zero-length array.
                            binaryContent1 = New Byte(fs1.Length - 1) {}
                            'This method will read the document and at the end the document will be stored in our variable
                            fs1.Read(binaryContent1, 0, fs1.Length)
                            ' On the normal path the stream is closed before the next file is
                            ' opened, so no handle carries over into the next loop pass.
                            fs1.Close()
                            .Tables("Employee").Rows(I)("BarcodeImage") = binaryContent1
                            Image = FreeFile()
                            File = SystemImageDir & Temp & ".jpg"
                            Dim fs2 As New FileStream(File, FileMode.OpenOrCreate, FileAccess.Read)
                            Dim binaryContent2() As Byte
                            binaryContent2 = New Byte(fs2.Length - 1) {}
                            'This method will read the document and at the end the document will be stored in our variable
                            fs2.Read(binaryContent2, 0, fs2.Length)
                            fs2.Close()
                            .Tables("Employee").Rows(I)("PictureImage") = binaryContent2
                            Image = FreeFile()
                            ' SCRATCH1.jpg in SystemImageDir is read again for every qualifying
                            ' row, so each row holds its own copy of the same BlankImage bytes.
                            File = SystemImageDir & "SCRATCH1.jpg"
                            Dim fs3 As New FileStream(File, FileMode.OpenOrCreate, FileAccess.Read)
                            Dim binaryContent3() As Byte
                            binaryContent3 = New Byte(fs3.Length - 1) {}
                            'This method will read the document and at the end the document will be stored in our variable
                            fs3.Read(binaryContent3, 0, fs3.Length)
                            fs3.Close()
                            .Tables("Employee").Rows(I)("BlankImage") = binaryContent3
                            .Tables("Employee").Rows(I).EndEdit()
                        End If
                    End If
                Next
            End If


        End With
        ' AcceptChanges marks every row Unchanged, so the values set in the loop look like loaded
        ' data to anything that checks row state; nothing here writes back to the database.
        MyDs.AcceptChanges()
        GetReportInfo = MyDs
    End Function
    ''' <summary>
    ''' Inserts a new Employee row and returns True. If a Name already matches EmployeeName, it
    ''' returns False before creating an image or a row. Blank optional fields stay unset instead of
    ''' being stored as empty strings. Errors from the barcode save or from Update are not caught.
    ''' </summary>
    Public Function AddEmployee(ByVal EmployeeName As String, ByVal BarcodeName As String, ByVal EmailAddress As String, Optional ByVal Title As String = "", Optional ByVal ID As String = "", Optional ByVal Location As String = "", Optional ByVal ContactNumber As String = "", Optional ByVal HireDate As String = "", Optional ByVal Clearance As String = "", Optional ByVal DateCleared As String = "", Optional ByVal ReviewDate As String = "") As Boolean
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee WHERE Name LIKE ? ORDER BY Name " & ";"
            .Parameters.AddWithValue("@Name", If(EmployeeName, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        Dim MyRow As DataRow
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")

            ' The same select that checks for a duplicate also gives the command builder the
            ' schema it needs to build the INSERT.
            If .Tables("Employee").Rows.Count > 0 Then
                AddEmployee = False
                Exit Function
            End If
            ' The barcode image is saved before the row is inserted, so a failing Update still
            ' leaves the file on disk. A blank BarcodeName encodes just NA and saves as
            ' Barcode.jpg.
            Dim MyBarcode As New LinearBarcode
            With MyBarcode
                .ShowText = False
                .BarHeightCM = 2
                .SymbologyID = LinearBarcode.Symbologies._3OF9
                .DataToEncode = "NA" & BarcodeName
                .SaveImageAs(SystemBarcodeImageDir & "Barcode" & BarcodeName & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            End With
            ' NewRow only creates a detached row with the table's schema; MyRows.Add attaches it
            ' later as an Added row.
            Dim MyRows As DataRowCollection = .Tables("Employee").Rows
            MyRow = .Tables("Employee").NewRow()
            ' Each field is set only when it has non-space text, so an argument of "  " is treated
            ' like an omitted optional argument.
            If Len(Trim(EmployeeName)) > 0 Then
                MyRow("Name") = EmployeeName
            End If
            If Len(Trim(BarcodeName)) > 0 Then
                MyRow("BarcodeName") = BarcodeName
            End If
            If Len(Trim(EmailAddress)) > 0 Then
                MyRow("EmailAddress") = EmailAddress
            End If
            If Len(Trim(Title)) > 0 Then
                MyRow("Title") = Title
            End If
            If Len(Trim(ID)) > 0 Then
                MyRow("ID") = ID
            End If
            If Len(Trim(Location)) > 0 Then
                MyRow("Location") = Location
            End If
            If Len(Trim(ContactNumber)) > 0 Then
                MyRow("ContactNumber") = ContactNumber
            End If
            If Len(Trim(HireDate)) > 0 Then
                MyRow("HireDate") = HireDate
            End If
            If Len(Trim(Clearance)) > 0 Then
                MyRow("Clearance") = Clearance
            End If
            If Len(Trim(DateCleared)) > 0 Then
                MyRow("DateCleared") = DateCleared
            End If
            If Len(Trim(ReviewDate)) > 0 Then
                MyRow("ReviewDate") = ReviewDate
            End If
            MyRows.Add(MyRow)
        End With
        ' The builder must be created before Update, because it supplies the INSERT command that
        ' Update runs for the single Added row.
        Dim MyCB As New OleDbCommandBuilder(MyDa)
        MyDa.Update(MyDs, "Employee")
        AddEmployee = True
    End Function
    ''' <summary>
    ''' Updates the first Employee row whose Name matches OldNum, the current name; nothing happens
    ''' when no row matches. Name and BarcodeName are always overwritten. Blank values clear most
    ''' other fields, while blank HireDate, DateCleared and ReviewDate keep their stored values.
    ''' </summary>
    Public Sub EditEmployee(ByVal OldNum As String, ByVal EmployeeName As String, ByVal BarcodeName As String, ByVal EmailAddress As String, Optional ByVal Title As String = "", Optional ByVal ID As String = "", Optional ByVal Location As String = "", Optional ByVal ContactNumber As String = "", Optional ByVal HireDate As String = "", Optional ByVal Clearance As String = "", Optional ByVal DateCleared As String = "", Optional ByVal ReviewDate As String = "")
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee WHERE Name LIKE ? ORDER BY Name " & ";"
            .Parameters.AddWithValue("@Name", If(OldNum, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")
            If .Tables("Employee").Rows.Count <= 0 Then
                Exit Sub
            End If
            ' The image is written under the new BarcodeName before the row edit; the file saved
            ' under the previous barcode name is not removed here.
            Dim MyBarcode As New LinearBarcode
            With MyBarcode
                .ShowText = False
                .BarHeightCM = 2
                .SymbologyID = LinearBarcode.Symbologies._3OF9
                .DataToEncode = "NA" & BarcodeName
                .SaveImageAs(SystemBarcodeImageDir & "Barcode" & BarcodeName & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            End With
            .Tables("Employee").Rows(0).BeginEdit()
            ' Name and BarcodeName have no blank check, so an empty argument stores an empty
            ' string.
            .Tables("Employee").Rows(0)("Name") = EmployeeName
            .Tables("Employee").Rows(0)("BarcodeName") = BarcodeName
            If Len(Trim(EmailAddress)) > 0 Then
                .Tables("Employee").Rows(0)("EmailAddress") = EmailAddress
            Else
                ' A blank value assigns Nothing to clear the column, unlike AddEmployee, which
                ' leaves blank fields unset on a new row.
                .Tables("Employee").Rows(0)("EmailAddress") = Nothing
            End If
            If Len(Trim(Title)) > 0 Then
                .Tables("Employee").Rows(0)("Title") = Title
            Else
                .Tables("Employee").Rows(0)("Title") = Nothing
            End If
            If Len(Trim(ID)) > 0 Then
                .Tables("Employee").Rows(0)("ID") = ID
            Else
                .Tables("Employee").Rows(0)("ID") = Nothing
            End If
            If Len(Trim(Location)) > 0 Then
                .Tables("Employee").Rows(0)("Location") = Location
            Else
                .Tables("Employee").Rows(0)("Location") = Nothing
            End If
            If Len(Trim(ContactNumber)) > 0 Then
                .Tables("Employee").Rows(0)("ContactNumber") = ContactNumber
            Else
                .Tables("Employee").Rows(0)("ContactNumber") = Nothing
            End If

            ' A blank date leaves the stored HireDate in place, and DateCleared and ReviewDate
            ' below behave the same way.
            If Len(Trim(HireDate)) > 0 Then
                .Tables("Employee").Rows(0)("HireDate") = HireDate
            End If
            If Len(Trim(Clearance)) > 0 Then
                .Tables("Employee").Rows(0)("Clearance") = Clearance
            Else
                .Tables("Employee").Rows(0)("Clearance") = Nothing
            End If
            If Len(Trim(DateCleared)) > 0 Then
                .Tables("Employee").Rows(0)("DateCleared") = DateCleared
            End If
            If Len(Trim(ReviewDate)) > 0 Then
                .Tables("Employee").Rows(0)("ReviewDate") = ReviewDate
            End If
            .Tables("Employee").Rows(0).EndEdit()
        End With
        ' The builder derives the UPDATE from the select, and Update sends only Rows(0), the one
        ' modified row.
        Dim MyCB As New OleDbCommandBuilder(MyDa)
        MyDa.Update(MyDs, "Employee")
    End Sub
    ''' <summary>
    ''' Deletes the first Employee row whose Name matches AccountNum, since the argument is compared
    ''' with the Name column. That employee's Passwords row and barcode image are left as they are.
    ''' </summary>
    Public Sub DeleteEmployee(ByVal AccountNum As String)
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDb.OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand("Employee", MyConn)
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Employee WHERE NAme LIKE ? ORDER BY Name " & ";"
            .Parameters.AddWithValue("@Name", If(AccountNum, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Employee")
            If .Tables("Employee").Rows.Count > 0 Then
                ' Delete only marks the row Deleted, so it stays in the table where Update can
                ' find it and run the generated DELETE.
                .Tables("Employee").Rows(0).Delete()
                Dim MyCB As New OleDbCommandBuilder(MyDa)
                MyDa.Update(MyDs, "Employee")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns every Passwords row whose EmployeeName matches Name; unlike GetRights, no password
    ''' is checked.
    ''' </summary>
    Public Function GetRights1(ByVal Name As String) As DataSet
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Passwords WHERE Passwords.EmployeeName LIKE ? ORDER BY EmployeeName " & ";"
            .Parameters.AddWithValue("@EmployeeName", If(Name, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Passwords")
            GetRights1 = MyDs
        End With
    End Function
    ''' <summary>
    ''' Renames the first Passwords row matching OldName to NewName, so a renamed employee keeps the
    ''' same rights row. No match ends the method early. A blank NewName changes no column, so
    ''' Update has nothing to send.
    ''' </summary>
    Public Sub ChangePasswordEmployeeName(ByVal OldName As String, ByVal NewName As String)
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Passwords WHERE Passwords.EmployeeName LIKE ? ORDER BY EmployeeName " & ";"
            .Parameters.AddWithValue("@EmployeeName", If(OldName, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Passwords")
            Dim MyRow As DataRow
            If .Tables("Passwords").Rows.Count = 0 Then
                Exit Sub
            End If
            MyRow = .Tables("Passwords").Rows(0)
            With MyRow
                .BeginEdit()
                If Len(Trim(NewName)) > 0 Then
                    MyRow("EmployeeName") = NewName
                End If
                MyRow.EndEdit()
            End With
        End With
        Dim MyCB As New OleDbCommandBuilder(MyDa)
        MyDa.Update(MyDs, "Passwords")
    End Sub
    ''' <summary>
    ''' Returns the Passwords rows whose EmployeeName and PasswordW both equal the arguments; an
    ''' empty table means the pair did not match.
    ''' </summary>
    Public Function GetRights(ByVal Name As String, ByVal Password As String) As DataSet
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Passwords WHERE EmployeeName = ? AND PasswordW = ? ORDER BY EmployeeName " & ";"
            ' Parameters must follow the order of the ? placeholders, name first and password
            ' second; swapping these lines binds each value to the other column.
            .Parameters.AddWithValue("@EmployeeName", If(Name, ""))
            .Parameters.AddWithValue("@PasswordW", If(Password, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Passwords")
            GetRights = MyDs
        End With
    End Function
    ''' <summary>
    ''' Writes a full rights record for Name. It inserts a Passwords row when none matches,
    ''' otherwise it overwrites the first match. PasswordBoolAry is read by position from index 1
    ''' up; index 0 and index 12 are never read.
    ''' </summary>
    Public Sub SetRights(ByVal Name As String, ByVal NewPassword As String, ByVal PasswordBoolAry As Array, ByVal ECOSignOffPasswordW As String)
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Passwords WHERE EmployeeName LIKE ? ORDER BY EmployeeName " & ";"
            .Parameters.AddWithValue("@EmployeeName", If(Name, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Passwords")
            Dim MyRows As DataRowCollection = .Tables("Passwords").Rows
            Dim State As String
            Dim MyRow As DataRow
            ' The same State flag later decides between adding the new row and ending the edit on
            ' the existing one.
            If .Tables("Passwords").Rows.Count = 0 Then
                State = "Add"
            Else
                State = "Edit"
            End If
            If State = "Add" Then
                MyRow = .Tables("Passwords").NewRow
            Else
                MyRow = .Tables("Passwords").Rows(0)
                MyRow.BeginEdit()
            End If
            ' NewPassword is stored as given, while ECOSignOffPasswordW further down is stored
            ' trimmed.
            MyRow("PasswordW") = NewPassword
            MyRow("EmployeeName") = Name
            MyRow("SalesNew") = PasswordBoolAry(1)
            MyRow("SalesAddLineItem") = PasswordBoolAry(2)
            MyRow("SalesEditLineItem") = PasswordBoolAry(3)
            MyRow("SalesDeleteLineItem") = PasswordBoolAry(4)
            MyRow("SalesCancelSalesOrder") = PasswordBoolAry(5)
            MyRow("SalesReportGrossProfit") = PasswordBoolAry(6)
            MyRow("PurchaseNew") = PasswordBoolAry(7)
            MyRow("PurchaseAddLineItem") = PasswordBoolAry(8)
            MyRow("PurchaseEditLineItem") = PasswordBoolAry(9)
            MyRow("PurchaseDeleteLineItem") = PasswordBoolAry(10)
            MyRow("PurchaseReceiveLineItem") = PasswordBoolAry(11)
            ' PurchaseAddOldPo is always written False and EmployeeLabels always True, whatever
            ' the array holds.
            MyRow("PurchaseAddOldPo") = False
            MyRow("PurchaseCancelPo") = PasswordBoolAry(13)
            MyRow("PurchaseReport") = PasswordBoolAry(14)
            MyRow("InvAdd") = PasswordBoolAry(15)
            MyRow("InvEdit") = PasswordBoolAry(16)
            MyRow("InvDelete") = PasswordBoolAry(17)
            MyRow("InvCalcValue") = PasswordBoolAry(18)
            MyRow("InvReport") = PasswordBoolAry(19)
            MyRow("InvTakePicture") = PasswordBoolAry(20)
            MyRow("InvPrintLabels") = PasswordBoolAry(21)
            MyRow("EmployeeAdd") = PasswordBoolAry(22)
            MyRow("EmployeeEdit") = PasswordBoolAry(23)
            MyRow("EmployeeDelete") = PasswordBoolAry(24)
            MyRow("EmployeeLabels") = True
            MyRow("VendorAdd") = PasswordBoolAry(25)
            MyRow("VendorEdit") = PasswordBoolAry(26)
            MyRow("VendorDelete") = PasswordBoolAry(27)
            MyRow("UtilityConfig") = PasswordBoolAry(28)
            MyRow("UtilityChangeLastPoNum") = PasswordBoolAry(29)
            MyRow("UtilityChangeLastSONum") = PasswordBoolAry(30)
            MyRow("UtilityChangeLastInv") = PasswordBoolAry(31)
            ' UtilityChangeLastWO reads index 47 out of sequence; the customer, assembly, work
            ' order and plan flags take 32 to 46, and the BO flags resume at 48.
            MyRow("UtilityChangeLastWO") = PasswordBoolAry(47)
            MyRow("CustomerAdd") = PasswordBoolAry(32)
            MyRow("CustomerEdit") = PasswordBoolAry(33)
            MyRow("CustomerDelete") = PasswordBoolAry(34)
            MyRow("AssyNew") = PasswordBoolAry(35)
            MyRow("AssyEdit") = PasswordBoolAry(36)
            MyRow("AssyDelete") = PasswordBoolAry(37)
            MyRow("WONew") = PasswordBoolAry(38)
            MyRow("WOEdit") = PasswordBoolAry(39)
            MyRow("WODelete") = PasswordBoolAry(40)
            MyRow("WOTransfer") = PasswordBoolAry(41)
            MyRow("WOPrintLabels") = PasswordBoolAry(42)
            MyRow("WOPrintShort") = PasswordBoolAry(43)
            MyRow("PlanNew") = PasswordBoolAry(44)
            MyRow("PlanDelete") = PasswordBoolAry(45)
            MyRow("PlanShort") = PasswordBoolAry(46)
            MyRow("BONew") = PasswordBoolAry(48)
            MyRow("BOEdit") = PasswordBoolAry(49)
            MyRow("BODelete") = PasswordBoolAry(50)
            MyRow("BOCreatePurchase") = PasswordBoolAry(51)
            MyRow("BODeletePurchase") = PasswordBoolAry(52)
            MyRow("BOEmailPurchase") = PasswordBoolAry(53)
            MyRow("ECOCreateNew") = PasswordBoolAry(54)
            MyRow("ECOEdit") = PasswordBoolAry(55)
            MyRow("ECODelete") = PasswordBoolAry(56)
            MyRow("ECOSignOff") = PasswordBoolAry(57)
            ' Indices up to 57 are read outside this Try, so an array ending below 57 throws out
            ' of the method before anything is saved. Here any exception is swallowed, and the
            ' first failure skips the remaining lines. With an upper bound of 57, index 58 throws:
            ' all three flags stay unset on a new row, or unchanged on an existing one, while the
            ' flags above are still written.
            Try
                MyRow("BarcodeRequisition") = PasswordBoolAry(58)
                MyRow("ManualRequisition") = PasswordBoolAry(59)
                MyRow("UploadRemoteData") = PasswordBoolAry(60)
            Catch ex As Exception

            End Try
            ' A blank sign-off password keeps the stored value on an edit and leaves the column
            ' unset on an insert.
            If Len(Trim(ECOSignOffPasswordW)) > 0 Then
                MyRow("ECOSignOffPasswordW") = Trim(ECOSignOffPasswordW)
            End If
            ' A new row must join the collection before Update sees it as Added; an existing row
            ' only needs EndEdit, which leaves it Modified.
            If State = "Add" Then
                MyRows.Add(MyRow)
                Dim MyCB As New OleDbCommandBuilder(MyDa)
                MyDa.Update(MyDs, "Passwords")
            Else
                .Tables("Passwords").Rows(0).EndEdit()
                Dim MyCB As New OleDbCommandBuilder(MyDa)
                MyDa.Update(MyDs, "Passwords")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Deletes only the first Passwords row matching Name, and only when one exists.
    ''' </summary>
    Public Sub DeleteRights(ByVal Name As String)
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDbCommand
        Dim MyConn As New OleDbConnection(ConnectionString1)
        MyCmd = New OleDbCommand
        With MyCmd
            .Connection = MyConn
            .CommandText = "SELECT * FROM Passwords WHERE Passwords.EmployeeName LIKE ? ORDER BY EmployeeName " & ";"
            .Parameters.AddWithValue("@EmployeeName", If(Name, ""))
        End With
        With MyDa
            .SelectCommand = MyCmd
        End With
        With MyDs
            .Clear()
            MyDa.Fill(MyDs, "Passwords")
            If .Tables("Passwords").Rows.Count > 0 Then
                .Tables("Passwords").Rows(0).Delete()
                Dim MyCB As New OleDbCommandBuilder(MyDa)
                MyDa.Update(MyDs, "Passwords")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the stored EmployeeName when Name exists and Password matches its PasswordW ignoring
    ''' letter case; otherwise it returns the string Invalid. For a stored password Secret, both
    ''' SECRET and secret are accepted.
    ''' </summary>
    Public Function CheckLoginPara(ByVal Name As String, ByVal Password As String) As String
        Dim MyDa As New OleDbDataAdapter
        Dim MyDs As New DataSet
        Dim MyCmd As OleDbCommand
        Dim MyConn As OleDbConnection
        ' Errors while building the command are rethrown as they are, whereas any error from Fill
        ' onward becomes Invalid in the second Try.
        Try
            MyConn = New OleDbConnection(ConnectionString1)
            MyCmd = New OleDbCommand
            With MyCmd
                .Connection = MyConn
                ' The name uses exact equality here, not LIKE, and only the two columns the check
                ' needs are selected.
                .CommandText = "SELECT Passwords.EmployeeName , Passwords.PasswordW FROM Passwords WHERE Passwords.EmployeeName = ? ORDER BY EmployeeName " & ";"
                .Parameters.AddWithValue("@EmployeeName", If(Name, ""))
            End With
            With MyDa
                .SelectCommand = MyCmd
            End With
            With MyDs
                .Clear()
            End With
        Catch ex As Exception
            Throw
        End Try
        Try
            MyDa.Fill(MyDs, "Passwords")
            If MyDs.Tables("Passwords").Rows.Count < 1 Then
                CheckLoginPara = "Invalid"
                Exit Function
            End If
            ' UCase on both sides makes the comparison ignore case; any exception raised here ends
            ' in the Catch below, which also returns Invalid.
            If UCase(MyDs.Tables("Passwords").Rows(0)("PasswordW")) = UCase(Password) Then
                CheckLoginPara = MyDs.Tables("Passwords").Rows(0)("EmployeeName")
            Else
                CheckLoginPara = "Invalid"
            End If
        Catch ex As Exception
            ' Any failure in Fill or the comparison, including a connection that cannot be opened,
            ' comes back as Invalid, so callers see a failed login rather than an error.
            CheckLoginPara = "Invalid"
        End Try
    End Function
    ''' <summary>
    ''' Returns a new, empty EmployeeDataTable from ReportDataset: it has the typed columns but no
    ''' rows and is not attached to any DataSet.
    ''' </summary>
    Public Function CreateBlankDT() As DataTable
        CreateBlankDT = New ReportDataset.EmployeeDataTable
    End Function
End Class
End Namespace
