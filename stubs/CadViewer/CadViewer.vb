' Stand-in for the CAD viewer of the host program, which the program gives the library as
' myApp.objAppExtender.fView to view drawings (DWG, DXF): a window that reads the file it is given and
' names it with its size (False and the error for a file it can't read).
Public Class frmCadViewer
    Inherits valrotix.shared.win.frmMax
    Implements IViewer

    Private lblFile As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
    Private mFile As String = ""

    Public Sub New()
        Text = "Drawing"
        Controls.Add(lblFile)
    End Sub

    Public Function OpenFile(ByVal filename As String) As Object Implements IViewer.OpenFile
        mFile = filename
        Try
            lblFile.Text = filename & " (" & IO.File.ReadAllBytes(filename).Length & " bytes)"
            Return True
        Catch ex As Exception
            lblFile.Text = filename & ": " & ex.Message
            Return False
        End Try
    End Function

    Public ReadOnly Property CurrFile() As String Implements IViewer.CurrFile
        Get
            Return mFile
        End Get
    End Property

    Public Function CloseFile() As Boolean Implements IViewer.CloseFile
        mFile = ""
        lblFile.Text = ""
        Return True
    End Function

    Public Function DetachRequiredOnClose() As Boolean Implements IViewer.DetachRequiredOnClose
        Return False
    End Function

    Public Sub zoom_extents() Implements IViewer.zoom_extents
    End Sub
End Class
