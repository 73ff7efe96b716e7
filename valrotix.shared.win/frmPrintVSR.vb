''' <summary>
''' The print window of a report (CLR): shows the report's rows under its name and mails it through
''' frmMail, which renders it in the format chosen there.
''' </summary>
Public Class frmPrintVSR
    Public CLR As New C1.C1Report.C1Report

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Shows the report held in CLR.</summary>
    Public Overrides Function PrepForm(ByRef oView As clsWinView, ByVal prepMode As EnumfrmMode, ByVal prepIDX As String, Optional ByVal strXML As String = "") As Boolean
        InitData("", "", oView, prepMode, prepIDX, strXML)
        Me.Text = CLR.ReportName
        grdReport.DataSource = CLR.Data
        Return True
    End Function

    Private Sub btnMail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMail.Click
        Dim f As New frmMail
        If f.PrepForm(myView, EnumfrmMode.acEditM, "") Then f.ShowDialog(Me)
    End Sub
End Class
