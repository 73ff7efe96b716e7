Namespace Global.StringDecryptor
    ''' <summary>
    ''' Stand-in for the App's hidden string table: it never returns an original text, only a
    ''' lower-case placeholder made from the id, the same on every call. The ids of a group (keys
    ''' set in a designer and looked up in code) share the placeholder of the group's first id.
    ''' </summary>
    Public Class Strings2
        Private Const Groups As String = "12222 12478 16586 16598 17126;12234 12510 16636 16654 17138;" &
            "12490 12622 16566 16878;12528 12642 16610 16898;12252 12614 16672 17156;12184 12554 16680;" &
            "12156 12450 16688 16716 16744 16948 17000;12114 16924 16976;12600 12668 16484 16772;" &
            "12682 13746 17028;12696 13774 17042;12708 13798 17054 16498;12276 12740 16800 17072;" &
            "11982 12294 12758 13862;15672 17090 17108;12346 12726 16786;12030 12334 16516;12042 12360;" &
            "12054 12372;12066 12384 16528;12088 12406;12102 12420;12138 12432;12260 12562 16550;12312 12578"

        Public Shared Function KVhKw3jxK(ByVal id As Integer) As String
            For Each g As String In Groups.Split(";"c)
                If (" " & g & " ").Contains(" " & id & " ") Then Return "s" & g.Split(" "c)(0)
            Next
            Return "s" & id
        End Function

        Public Shared Function GetString(ByVal id As Integer) As String
            Return KVhKw3jxK(id)
        End Function
    End Class
End Namespace
