' Supplies designer options for a Windows Forms design surface with the grid hidden and snapping
' off, so controls are placed freely with smart tags shown. The options sit in one named group
' nested inside an outer group.
Imports System.Drawing
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Namespace DesignerDefaults
Friend Class DefaultDesignerOptionService
    Inherits DesignerOptionService
    Public Context As Object
    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Sub PopulateOptionCollection(ByVal options As DesignerOptionCollection)
        Dim child As DesignerOptions
        Dim outerGroup As DesignerOptionCollection
        ' The base class calls this override for nested collections too, so only the root
        ' collection is filled; otherwise the groups would repeat at every level.
        If (Not options.Parent Is Nothing) Then
            Return
        End If
        child = New DesignerOptions()
        child.GridSize = New Size(8, 8)
        child.SnapToGrid = False
        child.ShowGrid = False
        child.UseSnapLines = False
        child.UseSmartTags = True
        outerGroup = MyBase.CreateOptionCollection(options, StringDecryptor.Strings2.KVhKw3jxK(&H25FE), Nothing)
        MyBase.CreateOptionCollection(outerGroup, StringDecryptor.Strings2.KVhKw3jxK(&H262A), child)
    End Sub

End Class
End Namespace
