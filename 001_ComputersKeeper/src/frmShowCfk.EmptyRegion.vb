Imports System.DirectoryServices
Imports System.Management
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Partial Public Class frmShowCfk
    Inherits parent
#Region " Windows Form Designer generated code "

#End Region
End Class
