' Stands in for the GIS desktop host: creates MideDex's components by ProgId, as the host does through COM.
Module Host

    Sub Main()
        Dim extension As Object = CreateObject("MideDex.ArcCatalogExtension")
        extension.dummy()

        Dim synchronizer As Object = CreateObject("MideDex.Synchronizer")
        Console.WriteLine(synchronizer.Name)
    End Sub

End Module
