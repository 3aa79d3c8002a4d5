Partial Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents ProposalMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ProposalReportsMnu As System.Windows.Forms.MenuItem
    Friend WithEvents RMAMainMenu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeLastRMANumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents RMAViewEnterMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SynchronizeVicSOMnu As System.Windows.Forms.MenuItem
    Friend WithEvents CostCodeMenu1 As System.Windows.Forms.MenuItem
    Friend WithEvents TorbeLixSpanishLabel1 As System.Windows.Forms.Label
    Friend WithEvents TorbeLixLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Configure_2Mnu As System.Windows.Forms.MenuItem
    Friend WithEvents PrintBarcodeSerialNumbersMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PrintSerialNumbersLabelRight_Zebra As System.Windows.Forms.MenuItem
    Friend WithEvents PrintSerialNumbers_Crystal As System.Windows.Forms.MenuItem
    Friend WithEvents ViewAllSerialNumbersMnu As System.Windows.Forms.MenuItem
    Friend WithEvents FindSerialNumberUsageMnu As System.Windows.Forms.MenuItem
    Friend WithEvents TravelerInformationBox As System.Windows.Forms.MenuItem
    Friend WithEvents SerialNumberConditionsMnu As System.Windows.Forms.MenuItem
    Friend WithEvents DateLbl As System.Windows.Forms.Label
    Friend WithEvents SerialNumbersMnu As System.Windows.Forms.MenuItem

#End Region

End Class
