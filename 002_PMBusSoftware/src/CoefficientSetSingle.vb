''' <summary>
''' Adds nothing, so it carries only the sixteen inherited coefficients.
''' </summary>
Public Class CoefficientSetSingle
    Inherits CoefficientSet

End Class
