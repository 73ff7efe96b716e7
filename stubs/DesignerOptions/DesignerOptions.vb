' Stand-in for System.Windows.Forms.Design.DesignerOptions, whose properties all throw
' NotImplementedException under Mono: the settings the App's designer option services set, with the
' same defaults. It lives in the global namespace, so the services' DesignerOptions finds it first.
Imports System.Drawing

Public Class DesignerOptions
    Public Property GridSize As Size = New Size(8, 8)
    Public Property ShowGrid As Boolean = True
    Public Property SnapToGrid As Boolean = True
    Public Property UseSnapLines As Boolean
    Public Property UseSmartTags As Boolean
End Class
