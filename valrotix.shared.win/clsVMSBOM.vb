Namespace Global.valrotix.app.mdata
    ''' <summary>
    ''' The bills of materials of all specification versions (itemvmsbom), read once and again after
    ''' each save, to find a version that would contain itself.
    ''' </summary>
    Public Class clsVMSBOM
        Private dsBOM As DataSet

        Public Sub New()
            RefreshBOMDs()
        End Sub

        ''' <summary>Reads the stored BOM lines anew.</summary>
        Public Sub RefreshBOMDs()
            dsBOM = SqlHelper.ExecuteDataset(myApp.dbConn, CommandType.Text, "select itemvmsid, childitemvmsid from itemvmsbom")
        End Sub

        ''' <summary>
        ''' Whether the BOM lines rows of the version itemvmsid hold no circular reference: neither
        ''' their child versions nor, through the stored BOMs, any version below those is itemvmsid.
        ''' </summary>
        Public Function CheckTree(ByVal itemvmsid As Integer, ByVal rows() As DataRow) As Boolean
            Dim seen As New HashSet(Of Integer)
            Dim todo As New Stack(Of Integer)(rows.Select(Function(r) CInt(myUtils.cValTN(r("childitemvmsid")))))
            Do While todo.Count > 0
                Dim id As Integer = todo.Pop()
                If id = itemvmsid Then Return False
                If seen.Add(id) Then
                    For Each r As DataRow In dsBOM.Tables(0).Select("itemvmsid = " & id)
                        todo.Push(CInt(r("childitemvmsid")))
                    Next
                End If
            Loop
            Return True
        End Function
    End Class
End Namespace
