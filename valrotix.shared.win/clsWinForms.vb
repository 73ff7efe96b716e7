Imports Infragistics.Win.Misc
''' <summary>
''' The buttons and error list of one form (frmMax.myWinForms): OK saves and closes, Save saves and
''' stays, Save and Add saves and starts a new record, Cancel closes; a save that fails shows the
''' errors its checks recorded.
''' </summary>
Public Class clsWinForms
    Private WithEvents frm As frmMax
    Private errProv As ErrorProvider

    Public Sub New(ByVal f As frmMax)
        frm = f
    End Sub

    ''' <summary>Wires the buttons the form has; Nothing for those it lacks.</summary>
    Public Sub SetButtonConf(ByVal btnOK As Control, ByVal btnCancel As Control, ByVal btnSave As Control, ByVal btnSaveAdd As Control)
        If btnOK IsNot Nothing Then AddHandler btnOK.Click, Sub() If SaveForm() Then CloseForm(DialogResult.OK)
        If btnCancel IsNot Nothing Then AddHandler btnCancel.Click, Sub() CloseForm(DialogResult.Cancel)
        If btnSave IsNot Nothing Then AddHandler btnSave.Click, Sub() SaveForm()
        If btnSaveAdd IsNot Nothing Then AddHandler btnSaveAdd.Click, Sub() If SaveForm() Then frm.PrepForm(frm.pView, EnumfrmMode.acAddM, "", frm.strAddXML)
    End Sub

    Private Function SaveForm() As Boolean
        If frm.VSave() Then Return True
        If frm.eBag IsNot Nothing AndAlso frm.eBag.Rows.Count > 0 Then
            MsgBox(String.Join(vbCrLf, frm.eBag.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("message")))), MsgBoxStyle.Exclamation, myApp.Vars("appname"))
        End If
        Return False
    End Function

    Private Sub CloseForm(ByVal result As DialogResult)
        frm.DialogResult = result
        frm.Close()
    End Sub

    ''' <summary>Starts a check: eBag becomes an empty list of errors (control, message) and the marks of the last check go.</summary>
    Public Sub InitError(ByVal f As Form, ByRef eBag As DataTable)
        If eBag Is Nothing Then
            eBag = New DataTable("errors")
            eBag.Columns.Add("control", GetType(Object))
            eBag.Columns.Add("message", GetType(String))
        End If
        eBag.Rows.Clear()
        If errProv Is Nothing Then errProv = New ErrorProvider(f)
        errProv.Clear()
    End Sub

    ''' <summary>Records an error of the control in the form's eBag and marks the control with it.</summary>
    Public Sub AddError(ByVal ctl As Control, ByVal strMsg As String, Optional ByVal oTab As Object = Nothing, Optional ByVal strKey As String = "", Optional ByVal oRow As Object = Nothing)
        frm.eBag.Rows.Add(ctl, strMsg)
        If ctl IsNot Nothing AndAlso errProv IsNot Nothing Then errProv.SetError(ctl, strMsg)
    End Sub
End Class
