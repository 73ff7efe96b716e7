''' <summary>
''' Declares SetProg, which takes a program string and two optional strings.
''' </summary>
Public Interface ITFParams
    Sub SetProg(ByVal mssProg As String, Optional ByVal mssDir As String = "", Optional ByVal mParamField As String = "")
End Interface
