Option Strict Off
Option Explicit On
''' <summary>
''' Drawings and documents filed under the key its caller left in GlobalStockNumber (a stock number,
''' or "PONum" and a purchase order number).
''' </summary>
Public Class AddDrawingFrm
    Dim DrawingDs As DataSet

    Private Sub AddDrawingFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Drawings : " & GlobalStockNumber
        DisplayGrid()
    End Sub
    Private Sub AddDrawingFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub DisplayGrid()
        Dim Drawing As New VIC.DrawingInfo
        DrawingDs = Drawing.GetInfo(GlobalStockNumber)
        DrawingDs.Tables(0).DefaultView.AllowNew = False ' read-only list: no new row (Mono's DataGrid throws on focus when empty)
        DBGrid1.DataSource = DrawingDs.Tables(0)
    End Sub

    Private Sub AddCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCmd.Click
        Dim Drawing As New VIC.DrawingInfo
        Dim FileDialog As OpenFileDialog = OpenFileDialog1
        Dim DrawingNumber, Title As String
        If FileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        DrawingNumber = System.IO.Path.GetFileNameWithoutExtension(FileDialog.FileName)
        Title = InputBox("Please Enter the Drawing Title", "Drawing Title", DrawingNumber)
        Drawing.AddNewDrawing(DrawingNumber, Title, GlobalStockNumber, FileDialog.FileName, System.IO.Path.GetExtension(FileDialog.FileName))
        DisplayGrid()
    End Sub

    Private Sub ViewCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewCmd.Click
        If DrawingDs.Tables(0).Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        Try
            System.Diagnostics.Process.Start(DrawingDs.Tables(0).Rows(DBGrid1.CurrentRowIndex)("DrawingPath") & "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cannot Open Drawing")
        End Try
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Drawing As New VIC.DrawingInfo
        If DrawingDs.Tables(0).Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        If MsgBox("Delete the selected drawing ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Drawing") <> MsgBoxResult.Yes Then Exit Sub
        Drawing.DeleteDrawing(DrawingDs.Tables(0).Rows(DBGrid1.CurrentRowIndex)("AutoNumber"))
        DisplayGrid()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
