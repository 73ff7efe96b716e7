''' <summary>
''' Declares getting and saving a selected source string and a selected provider string.
''' </summary>
Public Interface IDataConnectionConfiguration
    Function GetSelectedSource() As String
    Sub SaveSelectedSource(ByVal source As String)
    Function GetSelectedProvider() As String
    Sub SaveSelectedProvider(ByVal provider As String)
End Interface
