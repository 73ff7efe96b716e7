' Supplies names for designer components and checks names against a few rules. CreateName scans
' the container for components of exactly the requested type and builds the next name from the
' numeric suffixes that follow the type name. IsValidName holds the naming rules, and ValidateName
' turns a failed check into an exception. No state is kept between calls.
Namespace ComponentNaming
    Friend Class NameCreationService
        Implements System.ComponentModel.Design.Serialization.INameCreationService

        Public Function CreateName(ByVal container As System.ComponentModel.IContainer, ByVal dataType As System.Type) As String Implements System.ComponentModel.Design.Serialization.INameCreationService.CreateName
            If container Is Nothing Then
                Return String.Empty
            End If

            Dim components As System.ComponentModel.ComponentCollection = container.Components
            ' Min starts above any real suffix and max starts at 0, so if no suffix parses, min
            ' stays above max and the last branch yields suffix 1.
            Dim minValue As Integer = Integer.MaxValue
            Dim maxValue As Integer = 0
            Dim count As Integer = 0

            For i As Integer = 0 To components.Count - 1
                Dim component As System.ComponentModel.Component = TryCast(components(i), System.ComponentModel.Component)
                ' Only exact type matches are counted, so subclasses of dataType are ignored.
                If component.GetType() Is dataType Then
                    count += 1
                    Dim nameStr As String = component.Site.Name
                    If nameStr.StartsWith(dataType.Name) Then
                        Try
                            ' "Button12" gives 12. A suffix that is not a number throws and is
                            ' swallowed, so that component adds to count but not to min or max.
                            Dim value As Integer = Integer.Parse(nameStr.Substring(dataType.Name.Length))
                            If value < minValue Then
                                minValue = value
                            End If
                            If value > maxValue Then
                                maxValue = value
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next

            ' The count includes components of the type whose names carry no numeric suffix (numbered from 1). The
            ' Instance name is used only when no component has exactly this type.
            If count = 0 Then
                Return dataType.Name & "Instance"
            ElseIf minValue > 1 AndAlso minValue <= maxValue Then
                Dim j As Integer = minValue - 1
                Return dataType.Name & j.ToString()
            Else
                ' Button1 and Button2 give Button3.
                Dim j As Integer = maxValue + 1
                Return dataType.Name & j.ToString()
            End If
        End Function

        Public Function IsValidName(ByVal name As String) As Boolean Implements System.ComponentModel.Design.Serialization.INameCreationService.IsValidName
            If String.IsNullOrEmpty(name) Then
                Return False
            End If
            If Not Char.IsLetter(name, 0) Then
                Return False
            End If
            ' The check is case-sensitive, so "keywordA" is rejected but "KeywordA" passes.
            If name.StartsWith("keyword") Then
                Return False
            End If
            Return True
        End Function

        Public Sub ValidateName(ByVal name As String) Implements System.ComponentModel.Design.Serialization.INameCreationService.ValidateName
            If Not Me.IsValidName(name) Then
                ' The name is appended straight after the fixed text, with no separator.
                Throw New ArgumentException("NameCreationServiceInvalidName" & name)
            End If
        End Sub

    End Class
End Namespace
