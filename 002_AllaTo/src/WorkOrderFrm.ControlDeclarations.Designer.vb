Partial Class WorkOrderFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents WorkorderIncludeSubLevelsLbl As System.Windows.Forms.Label
    Friend WithEvents IncludePicturesChk As System.Windows.Forms.CheckBox
    Public WithEvents CreateTravelerCmd As System.Windows.Forms.Button
    Public WithEvents WorkStationTxt As System.Windows.Forms.TextBox
    Public WithEvents DateClosedLbl As System.Windows.Forms.Label
    Friend WithEvents SerialNumbersTransferedRtxt As System.Windows.Forms.RichTextBox
End Class
