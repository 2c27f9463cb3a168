''' <summary>
''' Declares searchbox with no members here, so it adds no behavior.
''' </summary>
Public Class searchbox

End Class
