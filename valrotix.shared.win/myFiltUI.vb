''' <summary>
''' What the filter dialogs share.
''' </summary>
Public Module myFiltUI
    ''' <summary>
    ''' Prepares a dialog that picks a filter's value from a list: the dialog takes the mode and its
    ''' view the filter set; fr becomes the filter prepIDX (add mode) or, in the other modes, vr the
    ''' value row prepIDX and fr its filter. The dialog is headed by the filter's name and the view's
    ''' grid shows its list: the rows of its lookupsql (with its viewoverride), or its fixed list
    ''' strenum ("value;display|..."). Returns the list ("table") and the column that displays a
    ''' value ("displaymember": the filter's displaymember, else the list's last column).
    ''' </summary>
    Public Function HandleFilterEnum(ByVal frm As frmMax, ByVal prepMode As EnumfrmMode, ByVal prepIDX As Integer, ByVal oView As clsWinView, ByVal pFilt As clsFilters, ByRef fr As DataRow, ByRef vr As DataRow) As clsConf
        frm.frmMode = prepMode
        oView.ListFilts = pFilt
        If prepMode = EnumfrmMode.acAddM Then
            fr = pFilt.myFiltData.GetFilterRow(prepIDX)
        Else
            vr = pFilt.myFiltData.GetValueRow(prepIDX)
            fr = vr.GetParentRow(pFilt.myFiltData.rFilterID)
        End If
        frm.Text = "Select " & fr("dispname")
        If myUtils.cStrTN(fr("lookupsql")) <> "" Then
            oView.mainGrid.myCMain("sqlGrid") = fr("lookupsql")
            If myUtils.cStrTN(fr("viewoverride")) <> "" Then oView.mainGrid.myCMain.ProcessOverRide(fr("viewoverride"))
            oView.mainGrid.BindView(Nothing, Nothing, -100)
        Else
            Dim ds As New DataSet, dt As DataTable = ds.Tables.Add()
            dt.Columns.Add("Value")
            dt.Columns.Add("Display")
            For Each s As String In Split(fr("strenum"), "|")
                dt.Rows.Add(Split(s, ";"))
            Next
            oView.mainGrid.BindView(ds, Nothing, -100)
        End If
        Dim bll As New clsConf, dtList As DataTable = oView.mainGrid.myDS.Tables(0)
        bll("table") = dtList
        bll("displaymember") = If(myUtils.cStrTN(fr("displaymember")) <> "", fr("displaymember"), dtList.Columns(dtList.Columns.Count - 1).ColumnName)
        Return bll
    End Function
End Module
