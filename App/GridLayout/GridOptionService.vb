' Supplies designer options with snap lines on and smart tags off, leaving every grid setting at
' its DesignerOptions default.
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Namespace GridLayout
Friend Class GridOptionService
    Inherits DesignerOptionService
    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub PopulateOptionCollection(ByVal options As DesignerOptionCollection)
        Dim child As DesignerOptions
        Dim outerGroup As DesignerOptionCollection
        ' Only the root collection is filled, so the nested groups are created once.
        If (Not options.Parent Is Nothing) Then
            Return
        End If
        child = New DesignerOptions()
        child.UseSnapLines = True
        child.UseSmartTags = False
        ' The outer group holds no value; the inner group turns the public properties of child
        ' into the visible options.
        outerGroup = MyBase.CreateOptionCollection(options, StringDecryptor.Strings2.KVhKw3jxK(&H2544), Nothing)
        MyBase.CreateOptionCollection(outerGroup, StringDecryptor.Strings2.KVhKw3jxK(&H2570), child)
    End Sub

End Class
End Namespace
