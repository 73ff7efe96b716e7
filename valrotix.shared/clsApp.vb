Imports System.Data.Common
Imports System.Windows.Forms
Imports Npgsql
''' <summary>
''' The base of the application object that the forms reach through IForm.oApp.
''' </summary>
Public Class clsApp
    ''' <summary>The program's database connection, opened from the connection string the program's settings hold.</summary>
    Public dbConn As DbConnection
    ''' <summary>The program's variables (appname, appcode, ...), looked up without regard to case.</summary>
    Public Vars As New clsCollecString(Of String)
    Public objAppExtender As New clsAppExtender
    Private mIDList As DataTable

    Public Sub New(ByVal connectionString As String)
        dbConn = New NpgsqlConnection(connectionString)
        dbConn.Open()
        Vars("appname") = "valrotix"
        Vars("appcode") = Vars("appname")
    End Sub

    ''' <summary>The entities of the program, one row each (systableid, idfield, allowgroups, selectviewkey, ...), read once.</summary>
    Public ReadOnly Property IDList() As DataTable
        Get
            If mIDList Is Nothing Then
                mIDList = New DataTable("systables")
                Using cmd As DbCommand = dbConn.CreateCommand()
                    cmd.CommandText = "select * from systables order by systableid"
                    mIDList.Load(cmd.ExecuteReader())
                End Using
            End If
            Return mIDList
        End Get
    End Property

    ''' <summary>The entity row of a systableid (a number) or of an id field (a name); Nothing when there is none.</summary>
    Public Function IDRow(ByVal key As Object) As DataRow
        For Each r As DataRow In IDList.Rows
            If IsNumeric(key) Then
                If CInt(r("systableid")) = CInt(key) Then Return r
            ElseIf String.Equals(CStr(r("idfield")), CStr(key), StringComparison.OrdinalIgnoreCase) Then
                Return r
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>The select of the view defined under the key (sysviews).</summary>
    Public Function ViewSQL(ByVal strKey As String) As String
        Using cmd As DbCommand = dbConn.CreateCommand()
            cmd.CommandText = "select sqlgrid from sysviews where lower(viewkey) = lower(@k)"
            Dim p As DbParameter = cmd.CreateParameter()
            p.ParameterName = "k"
            p.Value = strKey
            cmd.Parameters.Add(p)
            Return CStr(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' Lets the user select rows of an entity (strXML, e.g. &lt;SYS ID="pidunitid"/&gt;) from its
    ''' select view, one or (with blnMulti) several, those strFilter (a condition) keeps when given;
    ''' returns them, or Nothing when the user cancels.
    ''' </summary>
    Public Function AdvancedSelect(ByVal strXML As String, ByVal blnMulti As Boolean, ByVal oParent As Object, ByVal oParams As Object, ByVal strFilter As String) As DataRow()
        Dim doc As New Xml.XmlDocument
        doc.LoadXml(strXML)
        Dim rEnt As DataRow = IDRow(doc.DocumentElement.GetAttribute("ID"))
        Dim dt As New DataTable
        Using cmd As DbCommand = dbConn.CreateCommand()
            cmd.CommandText = ViewSQL(CStr(rEnt("selectviewkey")))
            If strFilter <> "" Then cmd.CommandText = "select * from (" & cmd.CommandText & ") as v where " & strFilter
            dt.Load(cmd.ExecuteReader())
        End Using
        Using f As New Form, grid As New DataGridView, btnOK As New Button, btnCancel As New Button
            f.Text = "Select " & CStr(rEnt("descripid"))
            f.Size = New Drawing.Size(640, 420)
            grid.Dock = DockStyle.Fill
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grid.MultiSelect = blnMulti
            grid.DataSource = dt
            btnOK.Text = "OK" : btnOK.DialogResult = DialogResult.OK : btnOK.Dock = DockStyle.Bottom
            btnCancel.Text = "Cancel" : btnCancel.DialogResult = DialogResult.Cancel : btnCancel.Dock = DockStyle.Bottom
            f.Controls.AddRange({grid, btnOK, btnCancel})
            f.AcceptButton = btnOK
            f.CancelButton = btnCancel
            If f.ShowDialog(TryCast(oParent, IWin32Window)) <> DialogResult.OK Then Return Nothing
            Return grid.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToArray
        End Using
    End Function
End Class
