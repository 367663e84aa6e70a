''' <summary>
''' Checks that ModGen.MakeVistaPath sets the data paths under the common application data folder
''' and the document paths under the Personal folder, both ending in Calravia\AlreRia_0200, and
''' creates the Logs and Export folders.
''' </summary>
Public Class ModGenTests

    <Fact>
    Public Sub MakeVistaPath_MakesThePerVersionFoldersAndSetsTheirPaths()
        Dim data As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Calravia\AlreRia_0200"
        Dim docs As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Calravia\AlreRia_0200"

        ModGen.MakeVistaPath("")

        Assert.Equal(data, ModGen.glPathCommonApplicationData)
        Assert.Equal(docs, ModGen.glPathMyDocument)
        Assert.Equal(data & "\Logs", ModGen.glPathLogs)
        Assert.Equal(docs & "\Export", ModGen.glPathExport)
        Assert.True(Directory.Exists(ModGen.glPathLogs))
        Assert.True(Directory.Exists(ModGen.glPathExport))
    End Sub

End Class
