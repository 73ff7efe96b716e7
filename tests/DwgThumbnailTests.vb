Imports AxDWGTHUMBNAILLib
Imports DWGTHUMBNAILLib

Public Class DwgThumbnailTests

    ''' <summary>
    ''' The events go through the multicaster, not the ActiveX control, so only the forwarding is
    ''' tested. Each handler records its event name and whether the sender is the wrapper, and the
    ''' list must hold click before dblclick.
    ''' </summary>
    <Fact>
    Public Sub ClickAndDblClickReachTheFormWithTheControlAsSender()
        Using f As New Form(), ax As New AxDwgThumbnail()
            f.Controls.Add(ax)
            Dim seen As New List(Of String)
            AddHandler ax.Click, Sub(s, e) seen.Add("click " & (s Is ax))
            AddHandler ax.DblClick, Sub(s, e) seen.Add("dblclick " & (s Is ax))
            Dim sink As New AxDwgThumbnailEventMulticaster(ax)
            sink.Click()
            sink.DblClick()
            Assert.Equal({"click True", "dblclick True"}, seen)
        End Using
    End Sub

    ''' <summary>
    ''' Click and DblClick with no delegate set must do nothing. Once the delegates are set, Click
    ''' adds 1 and DblClick adds 10, so a total of 11 shows that each ran exactly once and that the
    ''' earlier unset calls neither threw nor counted.
    ''' </summary>
    <Fact>
    Public Sub SinkHelperCallsItsDelegatesOnlyWhenSet()
        Dim sink As New _DDwgThumbnailEvents_SinkHelper()
        sink.Click()
        sink.DblClick()
        Dim n As Integer
        sink.m_ClickDelegate = Sub() n += 1
        sink.m_DblClickDelegate = Sub() n += 10
        sink.Click()
        sink.DblClick()
        Assert.Equal(11, n)
    End Sub
End Class
