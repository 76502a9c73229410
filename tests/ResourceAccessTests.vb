''' <summary>
''' Checks that two reads of CachedResourceManager give one non-null instance.
''' </summary>
Public Class ResourceAccessTests

    <Fact>
    Public Sub CachedResourceManagerIsBuiltOnce()
        Dim first = ResourceAccess.CachedResourceManager
        Assert.NotNull(first)
        Assert.Same(first, ResourceAccess.CachedResourceManager)
    End Sub

End Class
