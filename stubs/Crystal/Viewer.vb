' Stand-in for the Crystal Reports WinForms viewer (CrystalDecisions.Windows.Forms), with only the
' members ComputersKeeper calls. The viewer draws no layout: a read-only text box shows the report's name,
' its parameter values and the rows of the tables handed to it, then the same for each subreport.

Namespace Global.CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Private ReadOnly _page As New Global.System.Windows.Forms.TextBox
        Private _reportSource As Object

        Public Sub New()
            _page.Multiline = True
            _page.ReadOnly = True
            _page.WordWrap = False
            _page.ScrollBars = Global.System.Windows.Forms.ScrollBars.Both
            _page.Dock = Global.System.Windows.Forms.DockStyle.Fill
            Controls.Add(_page)
        End Sub

        ''' <summary>
        ''' These are only stored and never read; in the real viewer they choose the view shown,
        ''' show or hide the Refresh button and set the side panel.
        ''' </summary>
        Public Property ActiveViewIndex() As Integer
        Public Property ShowRefreshButton() As Boolean
        Public Property ToolPanelView() As ToolPanelViewType

        Public Property ReportSource() As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                Dim text As New System.Text.StringBuilder
                ' Any other source, such as a report file path that the real viewer would load,
                ' leaves the page blank here.
                If TypeOf value Is CrystalDecisions.CrystalReports.Engine.ReportDocument Then
                    AddReport(CType(value, CrystalDecisions.CrystalReports.Engine.ReportDocument), value.GetType().Name, text)
                End If
                _page.Text = text.ToString()
            End Set
        End Property

        ' One line per parameter ("name = value; value"), then per table "[name] count", its column
        ' names and one line per row, cells separated by " | ".
        Private Sub AddReport(ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal name As String, ByVal text As System.Text.StringBuilder)
            text.AppendLine(name)
            For Each field As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition In report.DataDefinition.ParameterFields.Items
                If field.ReportName = report.SubreportName Then
                    Dim values As New List(Of String)
                    For Each value As CrystalDecisions.Shared.ParameterDiscreteValue In field.CurrentValues
                        values.Add(Convert.ToString(value.Value))
                    Next
                    text.AppendLine(field.Name & " = " & String.Join("; ", values))
                End If
            Next
            For Each table As CrystalDecisions.CrystalReports.Engine.Table In report.Database.Tables.Items
                If table.Source Is Nothing Then Continue For
                For Each data As DataTable In table.Source.Tables
                    Dim rows As DataRow() = data.Select()
                    text.AppendLine("[" & data.TableName & "] " & rows.Length)
                    Dim cells As New List(Of String)
                    For Each column As DataColumn In data.Columns
                        cells.Add(column.ColumnName)
                    Next
                    text.AppendLine(String.Join(" | ", cells))
                    For Each row As DataRow In rows
                        cells.Clear()
                        For Each cell As Object In row.ItemArray
                            cells.Add(Convert.ToString(cell))
                        Next
                        text.AppendLine(String.Join(" | ", cells))
                    Next
                Next
            Next
            For Each subreport As KeyValuePair(Of String, CrystalDecisions.CrystalReports.Engine.ReportDocument) In report.Subreports
                AddReport(subreport.Value, subreport.Key, text)
            Next
        End Sub
    End Class

End Namespace
