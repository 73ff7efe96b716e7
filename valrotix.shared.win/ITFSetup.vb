''' <summary>
''' Declares a single DoSetup call that reports its outcome as a Boolean.
''' </summary>
Public Interface ITFSetup
    Function DoSetup() As Boolean
End Interface
