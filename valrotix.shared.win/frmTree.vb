Imports Infragistics.Win.UltraWinTree
''' <summary>
''' A chooser: a tree of choices (oTree, filled by the caller) with OK and Cancel; OK closes it
''' once a node is selected.
''' </summary>
Friend Class frmTree
    Inherits Form
    Public oTree As New UltraTree

    Public Sub New()
        Dim pnl As New Panel, btnOK As New Button, btnCancel As New Button
        Text = "Select"
        oTree.Dock = DockStyle.Fill
        pnl.Dock = DockStyle.Bottom
        pnl.Height = 40
        btnOK.Text = "OK"
        btnOK.Location = New Point(8, 8)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        btnCancel.Location = New Point(96, 8)
        AddHandler btnOK.Click, Sub() If oTree.SelectedNodes.Count > 0 Then DialogResult = DialogResult.OK
        pnl.Controls.AddRange({btnOK, btnCancel})
        Controls.AddRange({oTree, pnl})
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub
End Class
