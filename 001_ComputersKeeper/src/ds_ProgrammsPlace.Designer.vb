Option Strict Off
Option Explicit On

Public Class ds_ProgrammsPlace
    Inherits Global.System.Data.DataSet
    
    Private tabletblProgramms As tblProgrammsDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property tblProgramms() As tblProgrammsDataTable
        Get
            Return Me.tabletblProgramms
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ds_ProgrammsPlace"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_ProgrammsPlace.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
        Me.tabletblProgramms = New tblProgrammsDataTable()
        MyBase.Tables.Add(Me.tabletblProgramms)
    End Sub
    
    Public Class tblProgrammsDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnfldKodProg As Global.System.Data.DataColumn
        
        Private columnfldDateSetup As Global.System.Data.DataColumn
        
        Private columnfldOperator As Global.System.Data.DataColumn
        
        Private columnfldNote As Global.System.Data.DataColumn
        
        Private columnfldKodPlace As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tblProgramms"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Private Sub InitClass()
            Me.columnfldKodProg = New Global.System.Data.DataColumn("fldKodProg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodProg)
            Me.columnfldDateSetup = New Global.System.Data.DataColumn("fldDateSetup", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldDateSetup)
            Me.columnfldOperator = New Global.System.Data.DataColumn("fldOperator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldOperator)
            Me.columnfldNote = New Global.System.Data.DataColumn("fldNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldNote)
            Me.columnfldKodPlace = New Global.System.Data.DataColumn("fldKodPlace", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfldKodPlace)
        End Sub
    End Class
End Class
