''' <summary>
''' Declares tab-key focus hand-offs, a tab-key list, action button text, and start, stop and print
''' calls.
''' </summary>
Public Interface IfWizMax
    Function SetFocus(ByVal oldTabKey As String) As Boolean
    Function LoseFocus(ByVal newTabKey As String) As Boolean
    Function ShowTabKeys() As ArrayList
    Function btnActionText() As String
    Sub StartAction()
    Sub StopAction()
    Sub PrintOutput()
End Interface
