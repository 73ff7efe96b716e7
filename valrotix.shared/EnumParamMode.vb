' Defines two parameter modes, acPln and acDes, numbered from one.
#Region "clsParam"
Public Enum EnumParamMode
    acPln = 1
    acDes = 2
End Enum
#End Region
