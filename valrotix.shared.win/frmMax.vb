''' <summary>
''' The base of every form of the program: the row it edits (dsForm), its lookup lists (dsCombo),
''' the view it was opened over (pView), its own view (myView) and its buttons (myWinForms).
''' </summary>
Public Class frmMax
    Inherits Form

    Protected components As System.ComponentModel.IContainer
    Public dsForm As New DataSet("dsForm")
    Public dsCombo As New DataSet("dsCombo")
    Private mCaption As String = ""

    ''' <summary>The view the form was opened over, and the form's own view (of its grid).</summary>
    Public pView As clsWinView, myView As New clsWinView
    ''' <summary>The row the form edits, in the table strT of dsForm, and its currency manager.</summary>
    Public myRow As DataRowView, cm As CurrencyManager
    Public strT As String = "form"
    Public frmMode As EnumfrmMode, frmIDX As String = ""
    ''' <summary>The select that reads the form's row; saving writes through it.</summary>
    Public sqlForm As String = ""
    ''' <summary>The errors of the last check (control, message), and the PARAMS the form was opened with.</summary>
    Public eBag As DataTable, vBag As New clsConf
    Public myWinForms As clsWinForms
    ''' <summary>Set by a save after which the caller's view is to be read again.</summary>
    Public DoRefresh As Boolean
    ''' <summary>The PARAMS a new record after this one starts with (Save and Add).</summary>
    Public strAddXML As String = ""
    Public myMode As Integer
    ''' <summary>The id field of the entity the form's rows are (e.g. custid).</summary>
    Public strID As String = ""
    ''' <summary>The filter row and the value row a filter dialog works on.</summary>
    Public fr As DataRow, vr As DataRow
    Public mds As DataSet

    Public Sub New()
        MyBase.New()
        myWinForms = New clsWinForms(Me)
        myView.fParentWin = Me
    End Sub

    Public Property Caption() As String
        Get
            Return mCaption
        End Get
        Set(ByVal value As String)
            mCaption = value
        End Set
    End Property

    ''' <summary>Whether the last check found no error.</summary>
    Public ReadOnly Property CanSave() As Boolean
        Get
            Return eBag Is Nothing OrElse eBag.Rows.Count = 0
        End Get
    End Property

    ''' <summary>Loads the form's data for the view, mode and id it is opened with.</summary>
    Public Overridable Function PrepForm(ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
        Return True
    End Function

    ''' <summary>Saves the form's data; returns whether it was saved.</summary>
    Public Overridable Function VSave() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Opens the form over oView in prepMode for prepIDX: reads the row of sql into the table strT
    ''' of dsForm, binds the txt_/chk_/cmb_ controls to its columns and makes it myRow (a new row in
    ''' add mode, whose fields listed in fillFields take their values from the PARAMS of strXML).
    ''' With no sql it only takes the view, mode, id and PARAMS. The last two texts, which every
    ''' caller gives as "", are not used.
    ''' </summary>
    Public Sub InitData(ByVal sql As String, ByVal fillFields As String, ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, ByVal strXML As String, Optional ByVal str7 As String = "", Optional ByVal str8 As String = "")
        pView = oView
        frmMode = prepMode
        frmIDX = prepIDX
        sqlForm = sql
        vBag = myData.VarBag(strXML)
        If sql = "" Then Return
        dsForm.Tables.Clear()
        myUtils.AddTable(dsForm, SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, sql), strT, 0)
        myWinSQL.BindControls(Me, dsForm, strT)
        cm = BindingContext(dsForm, strT)
        If frmMode = EnumfrmMode.acAddM Then
            cm.AddNew()
            For Each f As String In fillFields.Split(","c)
                If f.Trim <> "" AndAlso vBag(f.Trim) IsNot Nothing Then CType(cm.Current, DataRowView)(f.Trim) = vBag(f.Trim)
            Next
            cm.EndCurrentEdit()
            cm.Position = cm.Count - 1
        End If
        If cm.Count > 0 Then myRow = cm.Current
        cm.Refresh()
    End Sub
End Class
