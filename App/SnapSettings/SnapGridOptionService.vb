' Supplies designer options that draw a grid of the caller's chosen size but do not snap to it,
' with snap lines also off. The grid is therefore only a visual guide, and controls keep the exact
' positions they are dropped at.
Imports System.Drawing
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System

Namespace SnapSettings
Friend Class SnapGridOptionService
    Inherits DesignerOptionService
    Private gridSize As Size
    Public Context As Object
    Public Sub New(ByVal gridSize As Size)
        MyBase.New()
        Me.gridSize = gridSize
    End Sub

    Protected Overrides Sub PopulateOptionCollection(ByVal options As DesignerOptionCollection)
        Dim child As DesignerOptions
        Dim outerGroup As DesignerOptionCollection
        ' Only the root collection is populated; nested collections return at once, so the groups
        ' are not duplicated.
        If (Not options.Parent Is Nothing) Then
            Return
        End If
        child = New DesignerOptions()
        child.GridSize = Me.gridSize
        ' The grid is shown below but not enforced, which is the only grid setting that differs
        ' from GridSizeOptionService.
        child.SnapToGrid = False
        child.ShowGrid = True
        child.UseSnapLines = False
        child.UseSmartTags = True
        outerGroup = MyBase.CreateOptionCollection(options, StringDecryptor.Strings2.KVhKw3jxK(&H25C0), Nothing)
        MyBase.CreateOptionCollection(outerGroup, StringDecryptor.Strings2.KVhKw3jxK(&H25EC), child)
    End Sub

End Class
End Namespace
