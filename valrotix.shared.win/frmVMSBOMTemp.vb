Namespace Global.valrotix.app.mdata
    ''' <summary>
    ''' One line of a bill of materials whose child is a version template: a version of a
    ''' subcategory, which has no item.
    ''' </summary>
    Friend Class frmVMSBOMTemp
        Inherits frmVMSBOM

        Public Sub New()
            Text = "Bill of Material (Version Template)"
            strList = "select v.itemvmsid as childitemvmsid, v.itemid, null as itemcode, null as itemname, v.specwrite, " &
                "concat('Subcategory ', v.subcatid, ' Spec ', v.specnum, ' Rev ', v.revnum) as descrip from itemvms v where v.itemid is null order by descrip"
        End Sub
    End Class
End Namespace
