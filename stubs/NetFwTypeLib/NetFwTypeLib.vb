' Stand-in for NetFwTypeLib, the COM interop library of the Windows Firewall (HNetCfg.FwPolicy2,
' HNetCfg.FWRule): only the members the setup's firewall code calls.
Namespace NetFwTypeLib
    Public Interface INetFwPolicy2
        ReadOnly Property Rules As INetFwRules
    End Interface

    Public Interface INetFwRules
        Sub Add(ByVal rule As INetFwRule)
    End Interface

    Public Interface INetFwRule
        Property Name As String
        Property ApplicationName As String
        Property Enabled As Boolean
    End Interface
End Namespace
