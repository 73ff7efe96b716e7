' Provides shared helpers: an OS version check, a loader that reads product settings from an XML
' file in the startup folder into a ProductInfo, and a converter that turns a text registry path
' into an open, writable RegistryKey. The functions are independent and hold no state between
' calls. ReadProductDetails does not assign the shared fields, so a caller that needs its result
' later must store it.
Imports Microsoft.Win32

Public Class Utils
    Public Shared password As String = Nothing
    Public Shared ProductInfomation As ProductInfo

    Sub New()

    End Sub
    ''' <summary>
    ''' Checks if the OS is windows XP
    ''' </summary>
    ''' <returns>True if windows XP, False otherwise</returns>
    Public Shared Function IsWinXP() As Boolean
        ' Any major version of 5 or lower counts, so releases older than XP also return True.
        If Environment.OSVersion.Version.Major <= 5 Then ' WinXP=5
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Reads the list of components from the setup xml.
    ''' </summary>
    ''' <returns>A ProductInfo structure defining the product</returns>
    Public Shared Function ReadProductDetails() As ProductInfo
        Dim doc As System.Xml.XmlDocument
        Dim componentList As System.Xml.XmlNodeList
        Dim thisProduct As New ProductInfo

        ' The file path is the startup folder joined directly to XmlFilePath, and a missing file
        ' raises an exception instead of returning an empty ProductInfo.
        If Not IO.File.Exists(Application.StartupPath + XmlFilePath) Then
            Throw New Exception("Can't find product details file.")
        End If

        doc = New System.Xml.XmlDocument
        doc.Load(Application.StartupPath + XmlFilePath)

        componentList = doc.GetElementsByTagName("product")
        ' Only the children of the first "product" element are read. Unrecognised names are
        ' ignored, and a repeated name overwrites the earlier value.
        For Each componentNode As Xml.XmlNode In componentList(0).ChildNodes
            Select Case componentNode.Name.ToUpper
                Case "IMAGENAME"
                    thisProduct.Name = componentNode.InnerText
                Case "PRODUCTSETUPLOCATION"
                    thisProduct.ProductSetupLocationx86 = componentNode.InnerText
                Case "PRODUCTSETUPLOCATIONX64"
                    thisProduct.ProductSetupLocationx64 = componentNode.InnerText
                Case "SQLSETUPLOCATION"
                    thisProduct.SQLSetupLocation = componentNode.InnerText
                Case "SQLINSTANCENAME"
                    thisProduct.SQLInstanceName = componentNode.InnerText
                Case "UNINSTALLPRODUCT"
                    ' The comparison is exact and case-sensitive, so "True" or "TRUE" gives False.
                    thisProduct.UninstallProduct = componentNode.InnerText = "true"
                Case "DBREGISTRY"
                    thisProduct.DBRegistry = componentNode.InnerText
                Case "SQLSETTINGSREGLOCATION"
                    thisProduct.SQLSettingsRegLocation = componentNode.InnerText
                Case "SQLREQUIRED"
                    thisProduct.SQLRequired = componentNode.InnerText = "true"
                Case "SETTINGSREGLOCATION"
                    thisProduct.SettingsRegLocation = componentNode.InnerText
                Case "BANNERIMAGE"
                    thisProduct.BannerImage = componentNode.InnerText
            End Select
        Next

        If thisProduct.ProductSetupLocationx64.Trim.Length = 0 Then
            thisProduct.ProductSetupLocationx64 = thisProduct.ProductSetupLocationx86 ' In case running on x64, but x86 MSI is sufficient
        End If

        Return thisProduct
    End Function
    ''' <summary>
    ''' Turns the registry key represented in a string to a registry key value.
    ''' </summary>
    ''' <param name="strKey">The string representation of the key</param>
    ''' <returns>A RegistryKey representing key described by strKey</returns>
    Public Shared Function RegistryKeyFromString(ByVal strKey As String) As RegistryKey
        Dim firstSlash As Integer
        Dim rootKey As RegistryKey = Nothing
        Dim regKey As RegistryKey = Nothing
        Dim rootName As String

        firstSlash = strKey.IndexOf("\")
        ' The root name must come before a backslash. A path with no backslash, or one starting
        ' with a backslash, returns Nothing, as does any hive other than the two matched below.
        ' For example, "hkey_current_user\Software\X" opens Software\X under the current user.
        If firstSlash > 0 Then
            rootName = strKey.Substring(0, firstSlash).ToUpper
            If rootName = "HKEY_LOCAL_MACHINE" Then
                rootKey = Registry.LocalMachine
            End If
            If rootName = "HKEY_CURRENT_USER" Then
                rootKey = Registry.CurrentUser
            End If

            If Not rootKey Is Nothing Then
                ' CreateSubKey opens the key, or creates it if absent, with write access to the
                ' whole subtree.
                regKey = rootKey.CreateSubKey(strKey.Substring(firstSlash + 1), RegistryKeyPermissionCheck.ReadWriteSubTree)
            End If
        End If
        Return regKey
    End Function
End Class
