''' <summary>
''' Handler signature that takes a sender and a PropertySpecEventArgs, following the usual .NET
''' event pattern.
''' </summary>
Public Delegate Sub PropertySpecEventHandler(ByVal sender As Object, ByVal e As PropertySpecEventArgs)
