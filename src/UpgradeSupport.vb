' Provides one DAO database engine, shared assembly-wide and created when the module is first
' used.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Module UpgradeSupport
	''' --- Data Access Object engine
	
	Friend DAODBEngine_definst As DAO.DBEngine = New DAO.DBEngineClass
	
End Module
