' Pairs a typed wrapper over one Crystal report definition with a cacheable factory for it.
' rp_people is a ReportClass backed by an embedded .rpt; its properties return sections and
' parameter fields by position in the definition's collections. Cachedrp_people implements
' ICachedReport: the report source reads its fixed caching answers and calls CreateReport to get a
' new rp_people sharing this component's Site. Because every lookup is positional, the accessors
' rely on the .rpt keeping its current section and parameter order.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports


'''<summary>
'''The strongly typed report class.
'''</summary>
Public Class rp_people
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Only calls the base constructor, which is why CreateReport can build the report with a plain
    ''' New and nothing else.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Short resource name of the report file. Assignments are discarded by the empty setter.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rp_people.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True, and the empty setter drops any assigned value.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Short name prefixed with Computers_Keeper.; it must match the embedded resource's full name
    ''' exactly, so renaming the .rpt means editing this string.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Computers_Keeper.rp_people.rpt"
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section1&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections come by position: Section1 is index 0, Section2 is 1 and Section6 is 2, so
            ' the digits in the names are not indexes.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section2&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section6&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section3&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section3 is index 3 and Section7 is index 4; unlike the other reports, this one maps
            ' only seven sections.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section7&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section4&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section4 is index 5.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section5&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Last section accessor, at index 6. The definition needs at least seven sections for
            ' all of these to resolve.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization, like the section accessors.
    ''' Parameter_eckb1 is the first parameter field, at index 0.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_eckb1() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s1() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_s1 through Parameter_s6 take indexes 1 to 6 in order, so up to s6 the
            ' suffix equals the index.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s2() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s3() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s4() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s5() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s6() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s9() As CrystalDecisions.Shared.IParameterField
        Get
            ' The pattern breaks here: Parameter_s9 is index 7, because there are no s7 or s8
            ' accessors.
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s10() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s11() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s12() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_s12 is index 10. No accessor returns index 11; that field can only be
            ' reached through DataDefinition.ParameterFields(11) directly.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_parent_s10() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_parent_s10 is index 12, skipping 11, so inserting or removing a parameter
            ' in the .rpt shifts every accessor from here on.
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_parent_s11() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_parent_s12() As CrystalDecisions.Shared.IParameterField
        Get
            ' Highest index used is 14, so the definition must hold at least fifteen parameter
            ' fields.
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

End Class

''' <summary>
''' Uses the report.bmp resource beside the ExportOptions type as the designer toolbox icon.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedrp_people
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Returns True regardless of assignments, so the report source always treats this report as
    ''' cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False; the empty setter means this can't be turned on from outside.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Uses the library's DEFAULT_TIMEOUT constant, and assignments are ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Called by the report source to obtain a report. Every call constructs a separate rp_people,
    ''' so state set on one returned report doesn't carry into the next.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As rp_people = New rp_people()
        ' Hands the component's Site to the report so it joins the same container. An unsited
        ' component passes Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Ignores request, so the result doesn't vary per request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        ' The default is to return Nothing which tells the 
        ' ReportSource to use its own predefined caching
        ' scheme.

        Return key
    End Function

End Class
