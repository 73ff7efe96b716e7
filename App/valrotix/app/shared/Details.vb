' Shows the name, type, modification time and size of the assigned file-system entry in labels.
' When a different entry object is assigned, it raises SelectionChanged with the entry's full path
' and a flag saying whether it is a file. Directories hide the size label. A directory entry with
' an empty full name clears the labels and reports an empty path.
Imports System.IO
Imports valrotix.[shared].win

Namespace valrotix.app.[shared]
Public Class Details
    ''' <summary>
    ''' The Boolean is True for a file and False for a directory or the empty entry.
    ''' </summary>
    Public Delegate Sub SelectionChangedEventHandler(ByVal newFile As String, ByVal file As Boolean)
    Public Event SelectionChanged As SelectionChangedEventHandler


    ''' <summary>
    ''' Hidden keeps the designer from writing this runtime-only value into form code.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property FileSystemEntry() As FileSystemEntry
        Get
            Return m_fileSystemEntry
        End Get
        Set(ByVal value As FileSystemEntry)
            Dim changed As Boolean
            ' This compares references, so assigning the same object again refreshes the labels
            ' without raising the event.
            If value IsNot m_fileSystemEntry Then
                changed = True
            End If

            ' Update the current value
            m_fileSystemEntry = value

            If m_fileSystemEntry.EntryType = FileSystemEntryType.Directory Then
                lblType.Text = ""
                Dim directoryInfo As DirectoryInfo = Nothing

                ' An empty full name stands for no real directory, so no DirectoryInfo is built
                ' and the labels are blanked.
                If m_fileSystemEntry.FullName = String.Empty Then
                    lblDateModified.Text = ""
                    lblName.Text = ""
                    If changed Then
                        RaiseEvent SelectionChanged("", False)
                    End If
                Else
                    directoryInfo = New DirectoryInfo(m_fileSystemEntry.FullName)
                    lblDateModified.Text = "" & directoryInfo.LastWriteTime.ToString("")
                    lblName.Text = directoryInfo.Name
                    If changed Then
                        RaiseEvent SelectionChanged(directoryInfo.FullName, False)
                    End If
                End If
                lblSize.Visible = False
            Else
                ' Any entry that is not a directory is read as a file through FileInfo.
                lblName.Text = m_fileSystemEntry.Name
                Dim fileInfo As FileInfo = New FileInfo(m_fileSystemEntry.FullName)

                lblType.Text = fileInfo.Extension & ""
                lblDateModified.Text = "" & fileInfo.LastWriteTime.ToString("")
                lblSize.Text = "" & ExplorerHelper.FormatFileSize(fileInfo)
                lblSize.Visible = True

                If changed Then
                    RaiseEvent SelectionChanged(fileInfo.FullName, True)
                End If
            End If
        End Set
    End Property

    Private m_fileSystemEntry As FileSystemEntry = Nothing

End Class

End Namespace
