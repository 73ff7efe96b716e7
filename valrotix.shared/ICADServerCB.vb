' Declares WCF operations that report a run back to its caller. A two-way greeting returns a
' string, and one-way calls report progress, finished files, completion with a cancelled flag, and
' coloured log text.
Imports System.ServiceModel
Public Interface ICADServerCB
    <OperationContract()> _
    Function HelloIndigoCallBack(ByVal msg As String) As String
    ''' <summary>
    ''' The one-way calls send no reply, so the sender does not wait for the receiver to handle
    ''' them.
    ''' </summary>
    <OperationContract(IsOneWay:=True)> _
    Sub ReportProgress(ByVal ProgressPercentage As Integer, ByVal msgProg As String)
    <OperationContract(IsOneWay:=True)> _
    Sub FileCompleted(ByVal filename As String, ByVal newname As String)
    <OperationContract(IsOneWay:=True), ServiceKnownType(GetType(System.ComponentModel.RunWorkerCompletedEventArgs))> _
    Sub CompleteRun(ByVal result As String, ByVal cancelled As Boolean)
    <OperationContract(IsOneWay:=True)> _
    Sub LogTextEvent(ByVal TextColor As System.Drawing.Color, ByVal EventText As String)
End Interface
