' The INI file reader that MainForm imports as AllaTo.IniUtils and BarcoderFrm names CIni: the old
' WholeSale.ini is read through AMS.Profile.Ini (ConnectionStrings.GetOldIniInformationAndSaveToConfigFile).
Namespace IniUtils
    Public Class CIni
        Inherits AMS.Profile.Ini
    End Class
End Namespace
