' Declares a tabbed configuration form's state: controls, a class-wide instance slot with its
' flag, and five saved byte settings.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32.Registry

Partial Friend Class ConfigFrm
	Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Shared, so one slot, starting as Nothing, serves every ConfigFrm.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ConfigFrm
    ''' <summary>
    ''' Starts False; shared, unlike the per-instance m_IsInitializing.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Private EditPoFooterCmdCaption As String
    Private m_IsInitializing As Boolean
    ''' <summary>
    ''' Each of these five Bytes holds only 0 through 255.
    ''' </summary>
    Private OldGlobalSearchableTextField1 As Byte
    Private OldGlobalSearchableTextField2 As Byte
    Private OldGlobalSearchableTextField3 As Byte
    Private OldGlobalSearchableTextField4 As Byte
    Private OldGlobalSearchableTextField5 As Byte
End Class
