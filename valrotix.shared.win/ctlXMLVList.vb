''' <summary>
''' The value-list control: a list of values that a form places on one of its pages.
''' </summary>
Public Class ctlXMLVList
    Inherits UserControl
End Class
