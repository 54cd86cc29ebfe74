' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine), with only the members
' ComputersKeeper calls. A report keeps the DataSet handed to its tables' SetDataSource, its subreports and
' the parameter values applied to it; CrystalReportViewer shows them. No .rpt layout is read or drawn, so
' tables and sections come into being when their index is first asked for, parameter fields when their
' name is.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Friend SubreportName As String = ""
        Friend ReadOnly Subreports As New Dictionary(Of String, ReportDocument)
        Private ReadOnly _database As New Database
        Private ReadOnly _reportDefinition As New ReportDefinition
        Private ReadOnly _dataDefinition As DataDefinition

        Public Sub New()
            _dataDefinition = New DataDefinition(Me)
        End Sub

        Public ReadOnly Property Database() As Database
            Get
                Return _database
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        ' The same subreport is returned for the same name, so data and parameters given to it stay with
        ' this report.
        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            Dim subreport As ReportDocument = Nothing
            ' Any name makes a new, empty subreport, whereas the real engine opens only subreports
            ' that the loaded layout contains and fails on other names.
            If Not Subreports.TryGetValue(subreportName, subreport) Then
                subreport = New ReportDocument
                subreport.SubreportName = subreportName
                Subreports.Add(subreportName, subreport)
            End If
            Return subreport
        End Function
    End Class

    ' Base of the typed report classes (rp_*); the layout names they give are kept, not loaded.
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String
        Public Overridable Property NewGenerator() As Boolean
        Public Overridable Property FullResourceName() As String
    End Class

    Public Class Database
        Private ReadOnly _tables As New Tables

        Public ReadOnly Property Tables() As Tables
            Get
                Return _tables
            End Get
        End Property
    End Class

    Public Class Tables
        Friend ReadOnly Items As New List(Of Table)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Table
            Get
                While Items.Count <= index
                    Items.Add(New Table)
                End While
                Return Items(index)
            End Get
        End Property
    End Class

    Public Class Table
        Friend Source As DataSet

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            Source = dataSet
        End Sub
    End Class

    Public Class ReportDefinition
        Private ReadOnly _sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return _sections
            End Get
        End Property
    End Class

    Public Class Sections
        Private ReadOnly _items As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While _items.Count <= index
                    _items.Add(New Section)
                End While
                Return _items(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

    Public Class DataDefinition
        Private ReadOnly _parameterFields As ParameterFieldDefinitions

        Friend Sub New(ByVal report As ReportDocument)
            _parameterFields = New ParameterFieldDefinitions(report)
        End Sub

        Public ReadOnly Property ParameterFields() As ParameterFieldDefinitions
            Get
                Return _parameterFields
            End Get
        End Property
    End Class

    ' A report's parameter fields, its subreports' ones included, in the order they were first named.
    Public Class ParameterFieldDefinitions
        Friend ReadOnly Items As New List(Of ParameterFieldDefinition)
        Private ReadOnly _report As ReportDocument

        Friend Sub New(ByVal report As ReportDocument)
            _report = report
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                ' This sees only fields already made by a lookup by name, so on a fresh report any
                ' index throws ArgumentOutOfRangeException; the real collection holds every
                ' parameter the loaded report defines.
                Return Items(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal fieldName As String) As ParameterFieldDefinition
            Get
                Return Find(fieldName, _report.SubreportName, _report)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal fieldName As String, ByVal subreportName As String) As ParameterFieldDefinition
            Get
                Return Find(fieldName, subreportName, _report.OpenSubreport(subreportName))
            End Get
        End Property

        Private Function Find(ByVal fieldName As String, ByVal reportName As String, ByVal owner As ReportDocument) As ParameterFieldDefinition
            For Each field As ParameterFieldDefinition In Items
                If field.Name = fieldName And field.ReportName = reportName Then Return field
            Next
            Dim made As ParameterFieldDefinition
            If owner Is _report Then
                made = New ParameterFieldDefinition(fieldName, reportName)
            Else
                made = owner.DataDefinition.ParameterFields(fieldName)
            End If
            Items.Add(made)
            Return made
        End Function
    End Class

    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField

        Friend ReadOnly Name As String
        Friend ReadOnly ReportName As String
        Private ReadOnly _values As New CrystalDecisions.Shared.ParameterValues

        Friend Sub New(ByVal fieldName As String, ByVal reportName As String)
            Name = fieldName
            Me.ReportName = reportName
        End Sub

        ' A copy: values added to it count once they are handed to ApplyCurrentValues.
        Public ReadOnly Property CurrentValues() As CrystalDecisions.Shared.ParameterValues
            Get
                Dim values As New CrystalDecisions.Shared.ParameterValues
                values.AddRange(_values)
                Return values
            End Get
        End Property

        Public Sub ApplyCurrentValues(ByVal currentValues As CrystalDecisions.Shared.ParameterValues)
            _values.Clear()
            _values.AddRange(currentValues)
        End Sub
    End Class

End Namespace
