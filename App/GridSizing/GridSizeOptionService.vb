' Supplies designer options with a visible grid that controls snap to, using a cell size chosen by
' the caller. Snap lines are off, so only the grid aligns controls. The size given to the
' constructor is stored and then copied into the options when the root collection is populated.
Imports System.Drawing
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System

Namespace GridSizing
Friend Class GridSizeOptionService
    Inherits DesignerOptionService
    Private gridSize As Size
    Public Context As Object
    Public Sub New(ByVal gridSize As Size)
        MyBase.New()
        ' The stored size is used as given; for example, New Size(16, 16) yields a 16-by-16 pixel
        ' grid.
        Me.gridSize = gridSize
    End Sub

    Protected Overrides Sub PopulateOptionCollection(ByVal options As DesignerOptionCollection)
        Dim child As DesignerOptions
        Dim outerGroup As DesignerOptionCollection
        If (Not options.Parent Is Nothing) Then
            Return
        End If
        child = New DesignerOptions()
        child.GridSize = Me.gridSize
        ' Snap lines are turned off below so they do not compete with grid snapping.
        child.SnapToGrid = True
        child.ShowGrid = True
        child.UseSnapLines = False
        child.UseSmartTags = True
        outerGroup = MyBase.CreateOptionCollection(options, StringDecryptor.Strings2.KVhKw3jxK(&H2582), Nothing)
        MyBase.CreateOptionCollection(outerGroup, StringDecryptor.Strings2.KVhKw3jxK(&H25AE), child)
    End Sub

End Class
End Namespace
