' Lazily supplies one shared CheckStockFrm and rebuilds it when the held form is missing or
' disposed.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports VB = Microsoft.VisualBasic
Partial Friend Class CheckStockFrm
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
	Public Shared Property DefInstance() As CheckStockFrm
		Get
			' A disposed form cannot be shown again, so a closed instance is replaced on next
			' access.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' This flag is raised only while the constructor runs.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CheckStockFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
		End Get
		Set
			' Assigning Nothing makes the next read build a new form.
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set
			m_IsInitializing = Value
		End Set
	End Property
	
	
#End Region
End Class 
