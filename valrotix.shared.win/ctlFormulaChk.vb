''' <summary>
''' The checker of a selection formula, shown under the formula's box.
''' </summary>
Public Class ctlFormulaChk
    Inherits UserControl

    ''' <summary>Whether the parameters a formula may name have been loaded.</summary>
    Public Property ParamsLoaded As Boolean
    Private txtFormula As Control

    ''' <summary>Takes the box that holds the formula (txtFormula); the other arguments, which every caller gives as Nothing, are not used.</summary>
    Public Sub InitFCheck(ByVal o1 As Object, ByVal txtFormula As Control, ByVal o3 As Object, ByVal o4 As Object, ByVal o5 As Object)
        Me.txtFormula = txtFormula
    End Sub
End Class
