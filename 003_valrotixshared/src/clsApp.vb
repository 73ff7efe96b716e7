''' <summary>
''' The base of the application object that the forms reach through IForm.oApp.
''' </summary>
Public Class clsApp
End Class
