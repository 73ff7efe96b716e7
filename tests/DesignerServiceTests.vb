Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.Reflection

Public Class DesignerServiceTests

    ''' <summary>A form designer with the App's name service and serializer among its services.</summary>
    Private Function NewSurface() As DesignSurface
        Dim services As New ServiceContainer()
        Dim s As New DesignSurface(services)
        services.AddService(GetType(ITypeResolutionService), New TypeResolver())
        services.AddService(GetType(INameCreationService), New ComponentNaming.NameCreationService())
        services.AddService(GetType(ComponentSerializationService), New CodeDomComponentSerializationService(s))
        services.AddService(GetType(IDesignerSerializationService), New DesignerSerialization.ComponentStoreSerializer(services))
        s.BeginLoad(GetType(Form))
        Return s
    End Function

    ''' <summary>The type lookup a design environment supplies; Mono's CodeDom serializer needs it.</summary>
    Private Class TypeResolver
        Implements ITypeResolutionService
        Function Find(name As String, throwOnError As Boolean, ignoreCase As Boolean) As Type Implements ITypeResolutionService.GetType
            Return If(Type.GetType(name, False, ignoreCase), GetType(Form).Assembly.GetType(name, False, ignoreCase))
        End Function
        Function Find(name As String, throwOnError As Boolean) As Type Implements ITypeResolutionService.GetType
            Return Find(name, throwOnError, False)
        End Function
        Function Find(name As String) As Type Implements ITypeResolutionService.GetType
            Return Find(name, False, False)
        End Function
        Function GetAssembly(name As AssemblyName, throwOnError As Boolean) As Assembly Implements ITypeResolutionService.GetAssembly
            Return Nothing
        End Function
        Function GetAssembly(name As AssemblyName) As Assembly Implements ITypeResolutionService.GetAssembly
            Return Nothing
        End Function
        Function GetPathOfAssembly(name As AssemblyName) As String Implements ITypeResolutionService.GetPathOfAssembly
            Return Nothing
        End Function
        Sub ReferenceAssembly(name As AssemblyName) Implements ITypeResolutionService.ReferenceAssembly
        End Sub
    End Class

    <Fact>
    Public Sub CreateNameNumbersBelowTheLowestOrAboveTheHighestSuffix()
        Using s = NewSurface()
            Dim host = DirectCast(s.GetService(GetType(IDesignerHost)), IDesignerHost)
            Dim add = Function() host.CreateComponent(GetType(Button))
            Assert.Equal("ButtonInstance", add().Site.Name)
            Dim b1 = add()
            Assert.Equal("Button1", b1.Site.Name)
            host.CreateComponent(GetType(Button), "Button4")
            Assert.Equal("Button5", add().Site.Name)
            host.DestroyComponent(b1)
            Assert.Equal("Button3", add().Site.Name)
        End Using
    End Sub

    <Fact>
    Public Sub NamesEmptyOrStartingWithANonLetterOrKeywordAreRefused()
        Using s = NewSurface()
            Dim svc = DirectCast(s.GetService(GetType(INameCreationService)), INameCreationService)
            For Each name In {"", "1Button", "keywordButton"}
                Assert.False(svc.IsValidName(name))
                Assert.Throws(Of ArgumentException)(Sub() svc.ValidateName(name))
            Next
            Assert.True(svc.IsValidName("Button1"))
        End Using
    End Sub

    <Fact>
    Public Sub OptionServicesPublishTheirSettingsOnTheirPage()
        Dim cases = {
            New Object() {New DesignerDefaults.DefaultDesignerOptionService(), "s9726\s9770", New Size(8, 8), False, False, False, True},
            New Object() {New SnapSettings.SnapGridOptionService(New Size(5, 6)), "s9664\s9708", New Size(5, 6), False, True, False, True},
            New Object() {New GridSizing.GridSizeOptionService(New Size(5, 6)), "s9602\s9646", New Size(5, 6), True, True, False, True},
            New Object() {New GridLayout.GridOptionService(), "s9540\s9584", New Size(8, 8), True, True, True, False}}
        For Each c In cases
            Dim services As New ServiceContainer()
            services.AddService(GetType(IDesignerOptionService), c(0))
            Using s As New DesignSurface(services)
                Dim svc = DirectCast(s.GetService(GetType(IDesignerOptionService)), IDesignerOptionService)
                Dim values = From n In {"GridSize", "SnapToGrid", "ShowGrid", "UseSnapLines", "UseSmartTags"}
                             Select svc.GetOptionValue(CStr(c(1)), n)
                Assert.Equal(c.Skip(2), values)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SerializerStoresTheSelectedControlsOnlyAndReadsThemBack()
        Using s = NewSurface()
            Dim host = DirectCast(s.GetService(GetType(IDesignerHost)), IDesignerHost)
            Dim b = DirectCast(host.CreateComponent(GetType(Button)), Button)
            b.Text = "OK"
            Dim ser = DirectCast(s.GetService(GetType(IDesignerSerializationService)), IDesignerSerializationService)
            Dim back = ser.Deserialize(ser.Serialize({b, host.CreateComponent(GetType(Timer))}))
            Dim copy = DirectCast(Assert.Single(back), Button)
            Assert.Equal("OK", copy.Text)
            Assert.NotSame(b, copy)
        End Using
    End Sub
End Class
