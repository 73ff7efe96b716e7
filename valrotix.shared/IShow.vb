''' <summary>
''' Shows form f modelessly, with a second form pFrm passed in as well.
''' </summary>
Public Interface IShow
    Sub ShowModeless(ByVal f As IForm, ByVal pFrm As IForm)
End Interface
