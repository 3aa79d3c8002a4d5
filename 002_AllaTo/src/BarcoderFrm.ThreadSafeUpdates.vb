Imports System.IO
Imports AMS.Profile
Imports System.Data.SqlClient
Partial Class BarcoderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SetTextCallback carries string setters and the image lookups, SetTextCallback1 Boolean
    ''' visibility setters, SetTextCallback2 colour setters. The delegate must match the setter's
    ''' parameter type, or Invoke fails when it binds the argument.
    ''' </summary>
    Private Delegate Sub SetTextCallback(ByVal [text] As String)
    Private Delegate Sub SetTextCallback1(ByVal v As Boolean)
    Private Delegate Sub SetTextCallback2(ByVal c As System.Drawing.Color)
    ''' <summary>
    ''' Each Set* method may be called from any thread. Off the UI thread it re-enters itself
    ''' through Invoke, and the re-entry takes the Else branch.
    ''' </summary>
    Private Sub SetActionLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If ActionLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetActionLblText)
            ' Invoke is synchronous. The caller blocks until the UI thread has run the setter, so
            ' the label is updated when this returns. Invoke throws if the form's handle has not
            ' been created or is already disposed.
            Me.Invoke(d, New Object() {[text]})
        Else
            ActionLbl.Text = [text]
        End If
    End Sub

    Private Sub SetQtyEnteredLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If QtyEnteredLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetQtyEnteredLblText)
            Me.Invoke(d, New Object() {[text]})
        Else
            QtyEnteredLbl.Text = [text]
        End If
    End Sub

    Private Sub SetManfPartNumTxtText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If ManfPartNumTxt.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetManfPartNumTxtText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ManfPartNumTxt.Text = [text]
        End If
    End Sub

    Private Sub SetStockNumLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If StockNumLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetStockNumLblText)
            Me.Invoke(d, New Object() {[text]})
        Else
            StockNumLbl.Text = [text]
        End If
    End Sub

    Private Sub SetDescriptionLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If DescriptionLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetDescriptionLblText)
            Me.Invoke(d, New Object() {[text]})
        Else
            DescriptionLbl.Text = [text]
        End If
    End Sub

    Private Sub SetUserNameLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If UserNameLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetUserNameLblText)
            Me.Invoke(d, New Object() {[text]})
        Else
            UserNameLbl.Text = [text]
        End If
    End Sub

    Private Sub SetAccountNameLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If AccountNameLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetAccountNameLblText)
            Me.Invoke(d, New Object() {[text]})
        Else
            AccountNameLbl.Text = [text]
        End If
    End Sub

    Private Sub SetQtyInstkLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If QtyInstkLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetQtyInstkLblText)
            Me.Invoke(d, New Object() {[text]})
        Else
            QtyInstkLbl.Text = [text]
        End If
    End Sub

    Private Sub SetQtyOnOrderLbl2Text(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If QtyOnOrderLbl2.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetQtyOnOrderLbl2Text)
            Me.Invoke(d, New Object() {[text]})
        Else
            QtyOnOrderLbl2.Text = [text]
        End If
    End Sub

    Private Sub SetCustomerOrderNumLblText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If CustomerOrderNumLbl.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetCustomerOrderNumLblText)
            Me.Invoke(d, New Object() {[text]})
            ' Invoke has already run the UI-thread branch, which stored the value. This repeats
            ' the same assignment from the calling thread.
            TmpCustomerOrderNum = [text]
        Else
            CustomerOrderNumLbl.Text = [text]
            ' The field is set on both paths so it always matches the last text requested.
            TmpCustomerOrderNum = [text]
        End If
    End Sub

    Private Sub SetInfotxtText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Infotxt.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetInfotxtText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Infotxt.Text = [text]
        End If
    End Sub

    Private Sub SetEnterTxtText(ByVal [text] As String)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If EnterTxt.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetEnterTxtText)
            Me.Invoke(d, New Object() {[text]})
        Else
            EnterTxt.Text = [text]
        End If
    End Sub

    Private Sub SetQtyOnOrderLbl1Visible(ByVal [Visible] As Boolean)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If QtyOnOrderLbl1.InvokeRequired Then
            Dim d As New SetTextCallback1(AddressOf SetQtyOnOrderLbl1Visible)
            Me.Invoke(d, New Object() {[Visible]})
        Else
            QtyOnOrderLbl1.Visible = [Visible]
        End If
    End Sub

    Private Sub SetImage1Visible(ByVal [Visible] As Boolean)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Image1.InvokeRequired Then
            Dim d As New SetTextCallback1(AddressOf SetImage1Visible)
            Me.Invoke(d, New Object() {[Visible]})
        Else
            Image1.Visible = [Visible]
        End If
    End Sub

    Private Sub SetPicture1Visible(ByVal [Visible] As Boolean)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Picture1.InvokeRequired Then
            Dim d As New SetTextCallback1(AddressOf SetPicture1Visible)
            Me.Invoke(d, New Object() {[Visible]})
        Else
            Picture1.Visible = [Visible]
        End If
    End Sub

    Private Sub SetCustomerOrderNumLbl1Visible(ByVal [Visible] As Boolean)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If CustomerOrderNumLbl1.InvokeRequired Then
            Dim d As New SetTextCallback1(AddressOf SetCustomerOrderNumLbl1Visible)
            Me.Invoke(d, New Object() {[Visible]})
        Else
            CustomerOrderNumLbl1.Visible = [Visible]
        End If
    End Sub

    Private Sub SetInfotxtVisible(ByVal [Visible] As Boolean)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Infotxt.InvokeRequired Then
            Dim d As New SetTextCallback1(AddressOf SetInfotxtVisible)
            Me.Invoke(d, New Object() {[Visible]})
        Else
            Infotxt.Visible = [Visible]
        End If
    End Sub

    Private Sub SetCustomerOrderNumLblVisible(ByVal [Visible] As Boolean)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If CustomerOrderNumLbl.InvokeRequired Then
            Dim d As New SetTextCallback1(AddressOf SetCustomerOrderNumLblVisible)
            Me.Invoke(d, New Object() {[Visible]})
        Else
            CustomerOrderNumLbl.Visible = [Visible]
        End If
    End Sub

    ''' <summary>
    ''' Uses the Color delegate because the value is a System.Drawing.Color, not text.
    ''' </summary>
    Private Sub SetInfotxtColor(ByVal ForeColor As System.Drawing.Color)

        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Infotxt.InvokeRequired Then
            Dim d As New SetTextCallback2(AddressOf SetInfotxtColor)
            Me.Invoke(d, New Object() {ForeColor})
        Else
            Infotxt.ForeColor = ForeColor
        End If
    End Sub

    ''' <summary>
    ''' Looks up "&lt;SystemImageDir&gt;&lt;Number&gt;&lt;PictureType&gt;" and shows it in Image1,
    ''' or hides Image1 if no such file exists.
    ''' </summary>
    Sub FindNameImageThreadSafe(ByVal Number As String)

        ' Off the UI thread the lookup re-enters itself through Invoke, as the Set* methods do.
        If Image1.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf FindNameImageThreadSafe)
            Me.Invoke(d, New Object() {Number})
            Exit Sub
        End If

        ' Plain concatenation adds no separator, so SystemImageDir must end with one and
        ' PictureType must include any dot. For example "C:\Img\" & "4711" & ".jpg" gives
        ' "C:\Img\4711.jpg".
        Dim PicName As String = GlobalS.SystemImageDir & Number & GlobalS.PictureType
        Dim FExists As Boolean = File.Exists(GlobalS.SystemImageDir & Number & GlobalS.PictureType)

        If FExists = True Then

            ' The file is only checked, not locked. If it is removed or locked after the check,
            ' this constructor throws out of the method.
            Dim fs As FileStream = New FileStream(PicName, FileMode.Open, FileAccess.Read)
            ' VB array bounds are upper indexes, so Length - 1 makes the buffer the file's size.
            ' CInt throws OverflowException for files over Int32.MaxValue bytes.
            Dim Picary(CInt(fs.Length) - 1) As Byte

            fs.Read(Picary, 0, CInt(fs.Length))
            ' The bytes are copied first so the file can be closed at once. Image.FromStream needs
            ' its stream for the image's lifetime, and the MemoryStream keeps that requirement off
            ' the file.
            fs.Close()
            ' Bytes that do not decode clear the image, and the box is hidden as for a missing
            ' file.
            Try
                Image1.Image = Image.FromStream(New MemoryStream(Picary))
            Catch
                Image1.Image = Nothing
            End Try
            SetImage1Visible(Image1.Image IsNot Nothing)

        Else
            SetImage1Visible(False)
        End If

    End Sub

    ''' <summary>
    ''' Same lookup as FindNameImageThreadSafe, but for Picture1.
    ''' </summary>
    Sub FindPartImageThreadSafe(ByVal Number As String)

        If Picture1.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf FindPartImageThreadSafe)
            Me.Invoke(d, New Object() {Number})
            Exit Sub
        End If

        Dim PicName As String = GlobalS.SystemImageDir & Number & GlobalS.PictureType
        Dim FExists As Boolean = File.Exists(GlobalS.SystemImageDir & Number & GlobalS.PictureType)

        If FExists = True Then

            Dim fs As FileStream = New FileStream(PicName, FileMode.Open, FileAccess.Read)
            Dim Picary(CInt(fs.Length) - 1) As Byte

            fs.Read(Picary, 0, CInt(fs.Length))
            fs.Close()
            Try
                Picture1.Image = Image.FromStream(New MemoryStream(Picary))
            Catch
                Picture1.Image = Nothing
            End Try
            SetPicture1Visible(Picture1.Image IsNot Nothing)

        Else
            SetPicture1Visible(False)
        End If

    End Sub

    Private Sub WarehouseCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
        ' Runs on the UI thread as an event handler, so reading WarehouseCmb.Text directly needs
        ' no Invoke.
        WareHouseNumber = WarehouseCmb.Text
    End Sub

End Class
