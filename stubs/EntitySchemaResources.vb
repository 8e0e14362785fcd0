' Stand-in for a missing part of the host, not the project's own code: Mono's System.Data.Entity.dll is
' built without Entity Framework's XML schemas (the resources System.Data.Resources.*.xsd), so every model
' load fails. This hands each request for one of them on to the same resource in EntityFramework.dll, from
' the package EntityFramework 6.4.4, before the context first loads its model.
Partial Public Class NORTHWNDEntities

    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.ResourceResolve, AddressOf ResolveSchemaResource
    End Sub

    Private Shared Function ResolveSchemaResource(ByVal sender As Object, ByVal args As ResolveEventArgs) As Reflection.Assembly
        If args.Name.StartsWith("System.Data.Resources.") Then
            Return GetType(Global.System.Data.Entity.DbContext).Assembly
        End If
        Return Nothing
    End Function

End Class
