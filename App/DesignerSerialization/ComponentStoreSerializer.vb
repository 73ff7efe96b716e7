' Connects the designer's serialization requests to the ComponentSerializationService obtained
' from the provider passed in at construction. Serialize writes a collection's Control items into
' a new SerializationStore and returns it as opaque data. Deserialize takes such a store back and
' rebuilds its components.
Imports System.ComponentModel.Design.Serialization

Namespace DesignerSerialization
Friend Class ComponentStoreSerializer
    Implements IDesignerSerializationService


    ''' <summary>
    ''' Both methods look up the ComponentSerializationService here on every call, so the provider
    ''' must supply one.
    ''' </summary>
    Private serviceProvider As IServiceProvider

    Public Sub New(ByVal service As IServiceProvider)
        Me.serviceProvider = service
    End Sub

    Public Function Deserialize(ByVal serializationData As Object) As ICollection Implements IDesignerSerializationService.Deserialize

        Dim store As SerializationStore = TryCast(serializationData, SerializationStore)

        If store IsNot Nothing Then

            Dim serializationService As ComponentSerializationService = TryCast(serviceProvider.GetService(GetType(ComponentSerializationService)), ComponentSerializationService)
            Return serializationService.Deserialize(store)

        Else

            ' Any other input, including Nothing, gives an empty collection instead of an error.
            Return New Object() {}
        End If

    End Function

    Public Function Serialize(ByVal objects As ICollection) As Object Implements IDesignerSerializationService.Serialize
        Dim serializationService As ComponentSerializationService = TryCast(serviceProvider.GetService(GetType(ComponentSerializationService)), ComponentSerializationService)

        Using store As SerializationStore = serializationService.CreateStore()

            Dim enumerator As System.Collections.IEnumerator = objects.GetEnumerator()

            Try

                While enumerator.MoveNext()

                    Dim item As Object = enumerator.Current
                    ' Items that are not Controls, such as plain components, are skipped and never
                    ' reach the store.
                    Dim control As Control = TryCast(item, Control)

                    If control IsNot Nothing Then

                        serializationService.Serialize(store, item)

                    End If

                End While

            Finally

                ' Disposing the enumerator when it supports IDisposable matches what For Each does
                ' on its own.
                Dim disposable As IDisposable = TryCast(enumerator, IDisposable)

                If disposable IsNot Nothing Then

                    disposable.Dispose()

                End If

            End Try

            Return store

        End Using

    End Function

End Class
End Namespace
