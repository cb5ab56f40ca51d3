''' <summary>
''' Reaches the components as the host does: by ProgId through CreateObject, calling them late-bound.
''' </summary>
Public Class ComponentTests

    <Fact>
    Public Sub SynchronizerCreatedByProgIdAnswersItsName()
        ' CreateObject finds the class through its COM registration, so this fails unless
        ' MideDex.Synchronizer is registered on the machine running the tests.
        Dim synchronizer As Object = CreateObject("MideDex.Synchronizer")
        Assert.Equal("IXDEZO Synchronizer", synchronizer.Name)
    End Sub

    <Fact>
    Public Sub ArcCatalogExtensionCreatedByProgIdTakesDummy()
        Dim extension As Object = CreateObject("MideDex.ArcCatalogExtension")
        ' Confirms that the ProgId resolves to the managed ArcCatalogExtension class rather than
        ' to another registered object.
        Assert.IsType(Of ArcCatalogExtension)(extension)
        extension.dummy()
    End Sub

    <Fact>
    Public Sub EachComponentCarriesTheComIdentityRegistrationUses()
        ' Type.GUID reports the identity used at registration, so each pair fails if a ClassId or
        ' InterfaceId constant drifts from it.
        Assert.Equal(New Guid(ArcCatalogExtension.ClassId), GetType(ArcCatalogExtension).GUID)
        Assert.Equal(New Guid(ArcCatalogExtension.InterfaceId), GetType(ArcCatalogExtension._ArcCatalogExtension).GUID)
        Assert.Equal(New Guid(Synchronizer.ClassId), GetType(Synchronizer).GUID)
        Assert.Equal(New Guid(Synchronizer.InterfaceId), GetType(Synchronizer._Synchronizer).GUID)
    End Sub

End Class
