' Stand-in for the Crystal Reports shared types (CrystalDecisions.Shared) that ComputersKeeper calls:
' parameter values and the types its report classes name.

Namespace Global.CrystalDecisions.[Shared]

    Public Interface IParameterField
    End Interface

    Public Class ParameterDiscreteValue
        Public Property Value() As Object
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterDiscreteValue)
    End Class

    ' Named only in the report wrappers' attributes.
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace
