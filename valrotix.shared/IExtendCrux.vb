' Declares two print hooks that take a view or data rows, a string and an XML node.
Imports System.Xml
Public Interface IExtendCrux
    Sub HandlePrintCR(ByVal oView As clsView, ByVal fRow As DataRow, ByVal str1 As String)
    Sub HandlePrintXL(ByVal fRow As DataRow, ByVal str1 As String, ByVal rEnt As DataRow, ByVal oNode As XmlNode)
End Interface
