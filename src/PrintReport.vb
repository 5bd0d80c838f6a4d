' Declares module-wide Crystal Reports objects that code printing reports can share: a report
' document, table logon settings, connection info and a table.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO
Module PrintReport


#Region "variable declaration"
    '############################ Crystal Dll document path
    Public PrtReport As ReportDocument
    Public TableLogon As TableLogOnInfo
    Public TblLogonInfos As TableLogOnInfos
    Public ConnInfo As ConnectionInfo
    Public Table As Table
#End Region

#Region "Print Crystal Report"

#Region "Assign table/ table field to print"
#Region "TRNPORDR"

#End Region
#End Region
#End Region


End Module
