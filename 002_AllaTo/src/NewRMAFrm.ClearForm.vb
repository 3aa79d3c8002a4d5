Option Strict Off
Option Explicit On

Partial Public Class NewRMAFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the part shown by DisplayStockScreen and hides the selected-part frame, so the next
    ''' search result can be shown.
    ''' </summary>
    Public Sub ClearForm()
        StockNumlbl.Text = ""
        ManfPartNumLbl.Text = ""
        PartDescriptionLbl.Text = ""
        RevNumTxt.Text = ""
        RevNumTxt.Visible = False
        PartRevCmb.Items.Clear()
        PartRevCmb.Text = ""
        PartRevCmb.Visible = False
        ItemCommentRTxt.Text = ""
        ItemQtyTxt.Text = ""
        ItemQtyLbl.Visible = False
        ItemQtyTxt.Visible = False
        NameLbl.Text = ""
        PictureBox1.Visible = False
        SelectedFrame.Visible = False
        TmpPartDateCode = ""
        TmpCategory = ""
        TmpUsageLocation = ""
        TmpWeight = ""
        NeedToClearFlag = False
    End Sub

End Class
