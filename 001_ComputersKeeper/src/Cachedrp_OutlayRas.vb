' Gives typed access to one report definition and hands it to a report source through a
' cache-aware factory. rp_OutlayRas wraps a ReportClass whose layout comes from an embedded .rpt
' resource, and it exposes that layout's sections and parameter fields by fixed position.
' Cachedrp_OutlayRas implements ICachedReport. The report source asks it whether to cache, for how
' long and under which key, and calls CreateReport to get a fresh rp_OutlayRas carrying the
' component's Site. Every accessor reads by index, so it stays correct only while the .rpt keeps
' the same number and order of sections and parameters.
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
Public Class rp_OutlayRas
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Adds nothing to the base constructor and takes no arguments, so CreateReport can build an
    ''' instance with New and no further setup.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Short name of the .rpt resource. The setter discards any value, so assigning this property
    ''' can't point the report at another file.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rp_OutlayRas.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True. As with the other overridden properties here, the setter is empty, so an
    ''' assignment has no effect and the getter keeps returning True.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Qualified resource name: the short name above with the Computers_Keeper. prefix. If the .rpt
    ''' is renamed or moved, this string has to be changed to match the embedded resource's name.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Computers_Keeper.rp_OutlayRas.rpt"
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
            ' Sections are read by position, not by name. Section1 is index 0, and the digits in
            ' the property names don't follow index order: Section6 is index 2, Section8 is 3 and
            ' Section3 is 4.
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
            ' Index 1, the second section in the definition.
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
            ' Section6 maps to index 2. The name's digit says nothing about its place in the
            ' layout.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section8&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3. Reordering sections in the .rpt makes this property return a different
            ' section without any error here.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section3&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section3 sits at index 4, after Section6 and Section8.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section9&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section9 is index 5, and Section7 follows at index 6.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section7&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section4&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section4 is index 7, so the numerically named sections 3, 4 and 5 are spread across
            ' indexes 4, 7 and 8.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    '''<summary>
    '''Gets a reference to the &apos;Section5&apos; section of the report.
    '''</summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Last mapped section, at index 8. The definition must hold at least nine sections for
            ' every section accessor here to reach a real section.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    ''' <summary>
    ''' Browsable(False) hides the property from the designer's property grid, and Hidden keeps the
    ''' designer from writing it into serialized code, the same as on the section accessors.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_s13() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter fields are also taken by position in DataDefinition.ParameterFields.
            ' Parameter_s13 is index 0 and Parameter_s14 is index 1; the numeric suffixes don't
            ' give the index.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s14() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_d_x1_r() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_d_x1_r at index 2 and Parameter_d_x2_r at index 3 sit between s14 and s15.
            ' Code that treats the s-numbers as consecutive indexes would pick the wrong field.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_d_x2_r() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s15() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s17() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s11() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_s11 is index 6, placed after s15 and s17, so suffix order and collection
            ' order differ here too.
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s12() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s18() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s19() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s21() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s22() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s23() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s16() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_s16 is index 13, after s23, and s20 follows at 14.
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_s20() As CrystalDecisions.Shared.IParameterField
        Get
            ' Highest index used is 14, so the report needs at least fifteen parameter fields, in
            ' exactly this order, for these accessors to line up.
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

End Class

''' <summary>
''' The designer toolbox icon is the report.bmp resource looked up next to the ExportOptions type.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedrp_OutlayRas
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Always answers True. The setter ignores its argument, so callers can't switch caching off
    ''' through this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False whatever is assigned, so the report source is told not to share database logon
    ''' information for this report.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Timeout comes from the library constant DEFAULT_TIMEOUT. Assigning a different TimeSpan has
    ''' no effect, because the setter is empty.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Factory the report source calls when it needs a report. Each call returns a new
    ''' rp_OutlayRas, so no instance is reused between calls from this method.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As rp_OutlayRas = New rp_OutlayRas()
        ' Copies this component's Site to the report so both sit in the same container. If the
        ' component is unsited, the report's Site is Nothing as well.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument is never read, so every request gets the same key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        ' The default is to return Nothing which tells the 
        ' ReportSource to use its own predefined caching
        ' scheme.

        Return key
    End Function

End Class
