Imports System.Management
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmAdm
    Inherits parent

#Region " Windows Form Designer generated code "


#End Region

End Class
