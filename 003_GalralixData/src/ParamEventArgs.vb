''' <summary>
''' Changing this signature breaks every handler method bound to events declared with it.
''' </summary>
Public Delegate Sub ParameterEventHandler(ByVal sender As Object, ByVal e As ParamEventArgs)

''' <summary>
''' The event data of ParameterEventHandler.
''' </summary>
Public Class ParamEventArgs
    Inherits EventArgs
End Class
