Namespace Global.valrotix.app.mdata
    ''' <summary>
    ''' One line of a bill of materials: its child version (childitemvmsid, one of those strList
    ''' selects) and its quantity (qty, a number) with an optional formula (qtyformula). It edits the
    ''' context row of its caller's view, or, in new mode, adds a row to the view's rows.
    ''' </summary>
    Friend Class frmVMSBOM
        Inherits frmMax

        Friend WithEvents cmb_childitemvmsid As New Infragistics.Win.UltraWinGrid.UltraCombo
        Friend WithEvents txt_qty As New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Friend WithEvents txt_qtyformula As New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Friend WithEvents btnOK As New Infragistics.Win.Misc.UltraButton
        Friend WithEvents btnCancel As New Infragistics.Win.Misc.UltraButton
        ''' <summary>The versions a line may hold, with the fields the BOM grid shows of them.</summary>
        Protected strList As String = "select v.itemvmsid as childitemvmsid, v.itemid, i.itemcode, i.itemname, v.specwrite, " &
            "concat(i.itemcode, ' Spec ', v.specnum, ' Rev ', v.revnum) as descrip from itemvms v join items i on i.itemid = v.itemid order by descrip"

        Public Sub New()
            Text = "Bill of Material"
            ClientSize = New Size(420, 150)
            Dim y As Integer = 12
            For Each c As Control In New Control() {cmb_childitemvmsid, txt_qty, txt_qtyformula}
                Dim lbl As New Label With {.Location = New Point(8, y + 3), .Size = New Size(100, 16)}
                lbl.Text = If(c Is cmb_childitemvmsid, "Version", If(c Is txt_qty, "Quantity", "Qty Formula"))
                c.Location = New Point(112, y)
                c.Size = New Size(296, 21)
                Controls.AddRange({lbl, c})
                y += 30
            Next
            cmb_childitemvmsid.DropDownStyle = ComboBoxStyle.DropDownList
            btnOK.Text = "OK" : btnOK.Location = New Point(236, y + 8)
            btnCancel.Text = "Cancel" : btnCancel.Location = New Point(328, y + 8)
            Controls.AddRange({btnOK, btnCancel})
            myWinForms.SetButtonConf(btnOK, btnCancel, Nothing, Nothing)
        End Sub

        Public Overrides Function PrepForm(ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
            InitData("", "", oView, prepMode, prepIDX, strXML)
            myUtils.AddTable(dsCombo, SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, strList), "versions", 0)
            cmb_childitemvmsid.ValueMember = "childitemvmsid"
            cmb_childitemvmsid.DisplayMember = "descrip"
            cmb_childitemvmsid.DataSource = dsCombo.Tables("versions")
            cmb_childitemvmsid.Value = Nothing
            If frmMode = EnumfrmMode.acEditM Then
                Dim r As DataRow = myUtils.RowOf(pView.ContextRow)
                cmb_childitemvmsid.Value = r("childitemvmsid")
                txt_qty.Text = myUtils.cStrTN(r("qty"))
                txt_qtyformula.Text = myUtils.cStrTN(r("qtyformula"))
            End If
            Return True
        End Function

        ''' <summary>Writes the line into the view's row (a new one in new mode) once a version is chosen and the quantity is a number.</summary>
        Public Overrides Function VSave() As Boolean
            myWinForms.InitError(Me, eBag)
            If cmb_childitemvmsid.Value Is Nothing Then myWinForms.AddError(cmb_childitemvmsid, "Please select the version")
            If Not IsNumeric(txt_qty.Text) Then myWinForms.AddError(txt_qty, "Please enter a valid quantity")
            If Not CanSave Then Return False
            Dim dt As DataTable = pView.mainGrid.myDS.Tables(0)
            Dim r As DataRow = If(frmMode = EnumfrmMode.acEditM, myUtils.RowOf(pView.ContextRow), dt.NewRow)
            myUtils.MergeDataRow(r, dsCombo.Tables("versions").Select("childitemvmsid = " & CInt(cmb_childitemvmsid.Value))(0), "", True, "")
            r("qty") = CDbl(txt_qty.Text)
            r("qtyformula") = If(txt_qtyformula.Text = "", DBNull.Value, CObj(txt_qtyformula.Text))
            If r.RowState = DataRowState.Detached Then dt.Rows.Add(r)
            Return True
        End Function
    End Class
End Namespace
