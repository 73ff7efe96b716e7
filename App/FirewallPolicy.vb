''' <summary>
''' New firewall object used to access firewall settings on windows vista or newer
''' </summary>
Public Class FirewallPolicy
    Private m_fwPolicy2 As NetFwTypeLib.INetFwPolicy2
    Sub New()

    End Sub
    ''' <summary>
    ''' Initializes the firewall object
    ''' </summary>
    Public Sub Initialize()
        ' Must be called before any use of m_fwPolicy2.
        m_fwPolicy2 = CreateFirewall()
    End Sub
    ''' <summary>
    ''' Creates a new instance of the Firewall Policy
    ''' </summary>
    ''' <returns>Firewall Policy Instance</returns>
    Private Function CreateFirewall() As NetFwTypeLib.INetFwPolicy2
        ' Create the FwPolicy2 object.
        Dim fwPolicy2Type As Type = Type.GetTypeFromProgID("HNetCfg.FwPolicy2")
        ' On systems without this ProgID, fwPolicy2Type is Nothing and CreateInstance throws.
        Return CType(Activator.CreateInstance(fwPolicy2Type), NetFwTypeLib.INetFwPolicy2)
    End Function
    ''' <summary>
    ''' Adds an enabled rule that lets the program at path through; an empty path adds none.
    ''' </summary>
    Public Sub AllowProgram(ByVal path As String)
        If path.Length = 0 Then Return
        Dim rule As NetFwTypeLib.INetFwRule = CType(Activator.CreateInstance(Type.GetTypeFromProgID("HNetCfg.FWRule")), NetFwTypeLib.INetFwRule)
        rule.Name = path
        rule.ApplicationName = path
        rule.Enabled = True
        m_fwPolicy2.Rules.Add(rule)
    End Sub
    ''' <summary>
    ''' Releases the Firewall Object.
    ''' </summary>
    Public Sub Uninitialize()
        ' This drops the reference only; the COM object is not released explicitly.
        m_fwPolicy2 = Nothing
    End Sub
End Class
