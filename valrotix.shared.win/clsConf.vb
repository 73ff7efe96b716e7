''' <summary>
''' A bag of named values (settings or the attributes of a PARAMS tag), named without regard to
''' case; a name it doesn't hold reads as Nothing.
''' </summary>
Public Class clsConf
    Inherits clsCollecString(Of Object)

    Default Public Shadows Property Item(ByVal key As String) As Object
        Get
            Dim v As Object = Nothing
            TryGetValue(key, v)
            Return v
        End Get
        Set(ByVal value As Object)
            MyBase.Item(key) = value
        End Set
    End Property

    ''' <summary>Takes in the attributes of the first element of the XML, e.g. &lt;PARAMS a="1"/&gt; gives a = "1".</summary>
    Public Sub ReadXML(ByVal strXML As String)
        If strXML Is Nothing OrElse strXML.Trim.Length = 0 Then Return
        Dim doc As New Xml.XmlDocument
        doc.LoadXml(strXML)
        For Each a As Xml.XmlAttribute In doc.DocumentElement.Attributes
            Item(a.Name) = a.Value
        Next
    End Sub
End Class
