Imports System.Text.RegularExpressions
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' A view of the Windows client: the grid of rows (mainGrid) a form is opened over, the window it
''' belongs to, the row a command works on, and the views it showed before (History).
''' </summary>
Public Class clsWinView
    Inherits clsView

    Public mainGrid As New clsWinGrid
    ''' <summary>The window the view belongs to; dialogs opened from it are its children.</summary>
    Public fParentWin As Form
    ''' <summary>The row a command of the view works on (e.g. the one to edit).</summary>
    Public ContextRow As UltraGridRow
    Public MultiSelect As Boolean
    Public myMode As EnumViewMode
    Public History As clsViewHistory
    ''' <summary>The filters of the view and the values chosen for them.</summary>
    Public ListFilts As clsFilters

    Public Sub New()
        History = New clsViewHistory(Me)
    End Sub

    ''' <summary>Gives the view its grid; with none it gets one of its own that no form shows.</summary>
    Public Sub SetGrid(Optional ByVal grid As UltraGrid = Nothing, Optional ByVal oBar As Object = Nothing, Optional ByVal oLabel As Object = Nothing)
        mainGrid.SetGrid(If(grid, New UltraGrid))
    End Sub

    ''' <summary>
    ''' Makes the view the one defined under strKey (sysviews): its select becomes the grid's
    ''' (the setting sqlGrid), limited by strFilt (a condition) when given; the rows are read later
    ''' (mainGrid.Initialize / BindView).
    ''' </summary>
    Public Sub GenView(ByVal strKey As String, ByVal strFilt As String, ByVal callType As EnumViewCallType)
        Dim sql As String = myApp.ViewSQL(strKey)
        If Trim(strFilt) <> "" Then sql = "select * from (" & sql & ") as v where " & strFilt
        mainGrid.myCMain("currview") = LCase(strKey)
        mainGrid.myCMain("sqlGrid") = sql
    End Sub

    ''' <summary>
    ''' Shows the view a VIEW tag names (its KEY), with its FILTERs, after keeping the view shown so far in History with blnHistory: a filter keyed g_ and an id
    ''' field keeps the rows of the group whose mygroupid is the VALUE1 of its VALUE.
    ''' </summary>
    Public Sub ProcessTag(ByVal strXML As String, ByVal blnHistory As Boolean, ByVal viewMode As EnumViewMode)
        Dim doc As New Xml.XmlDocument
        doc.LoadXml(strXML)
        Dim filt As New List(Of String)
        For Each f As Xml.XmlElement In doc.DocumentElement.SelectNodes("FILTER")
            Dim key As String = f.GetAttribute("KEY")
            Dim v As Xml.XmlElement = f.SelectSingleNode("VALUE")
            If key.StartsWith("g_", StringComparison.OrdinalIgnoreCase) AndAlso v IsNot Nothing Then
                filt.Add(key.Substring(2) & " in (select entityid from mygroupitems where mygroupid = " & CLng(myUtils.cValTN(v.GetAttribute("VALUE1"))) & ")")
            End If
        Next
        If blnHistory Then History.PushView(Nothing, False)
        myMode = viewMode
        GenView(doc.DocumentElement.GetAttribute("KEY"), String.Join(" and ", filt), EnumViewCallType.acNormal)
        mainGrid.BindView(Nothing, Nothing, -100)
    End Sub

    ''' <summary>The text with each %field% replaced by that field of the row (the view's context row, else its active row, when Nothing).</summary>
    Public Function FillFromGrid(ByVal str As String, ByVal oRow As Object) As String
        Dim r As DataRow = myUtils.RowOf(If(oRow, If(ContextRow, mainGrid.ActiveRow)))
        Return Regex.Replace(str, "%(\w+)%", Function(m) If(r IsNot Nothing AndAlso r.Table.Columns.Contains(m.Groups(1).Value), myUtils.cStrTN(r(m.Groups(1).Value)), m.Value))
    End Function
End Class

''' <summary>The views a view showed before: what each one selected and its rows.</summary>
Public Class clsViewHistory
    Private ReadOnly oView As clsWinView
    Private ReadOnly stack As New Stack(Of clsConf)

    Public Sub New(ByVal v As clsWinView)
        oView = v
    End Sub

    ''' <summary>Keeps the view's state (its settings and a copy of its rows; or the given state), with blnClear instead of those kept before, and returns it.</summary>
    Public Function PushView(ByVal state As clsConf, ByVal blnClear As Boolean) As clsConf
        If state Is Nothing Then
            state = New clsConf
            For Each kv In oView.mainGrid.myCMain
                state(kv.Key) = kv.Value
            Next
            If oView.mainGrid.myDS IsNot Nothing Then state("myDS") = oView.mainGrid.myDS.Copy
        End If
        If blnClear Then stack.Clear()
        stack.Push(state)
        Return state
    End Function

    ''' <summary>Shows the given state (or the last kept one, taken off) in the view: its settings and its rows.</summary>
    Public Function PopView(ByVal state As clsConf) As clsConf
        If state Is Nothing Then
            If stack.Count = 0 Then Return Nothing
            state = stack.Pop
        End If
        For Each kv In state
            If kv.Key <> "myDS" Then oView.mainGrid.myCMain(kv.Key) = kv.Value
        Next
        If state("myDS") IsNot Nothing Then oView.mainGrid.BindView(CType(state("myDS"), DataSet).Copy, Nothing, -100)
        Return state
    End Function
End Class
