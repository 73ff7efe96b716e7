''' <summary>
''' The product details that Utils.ReadProductDetails reads from the product details file.
''' </summary>
Public Class ProductInfo
    Public Name As String = ""
    Public ProductSetupLocationx86 As String = ""
    Public ProductSetupLocationx64 As String = ""
    Public SQLSetupLocation As String = ""
    Public SQLInstanceName As String = ""
    Public UninstallProduct As Boolean
    Public DBRegistry As String = ""
    Public SQLSettingsRegLocation As String = ""
    Public SQLRequired As Boolean
    Public SettingsRegLocation As String = ""
    Public BannerImage As String = ""
End Class

Public Module ProductDetails
    ''' <summary>
    ''' The product details file, appended to the startup path.
    ''' </summary>
    Public Const XmlFilePath As String = "\ProductDetails.xml"
End Module
