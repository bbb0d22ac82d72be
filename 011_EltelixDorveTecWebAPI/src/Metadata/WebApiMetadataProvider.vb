Imports Eltelix.DorveTec.XmlTypes

Namespace Metadata

    ''' <summary>
    ''' Gives typed clients the IDs of catalog specs. A spec is read from its XML file, named by its
    ''' catalog path under the application's base folder.
    ''' </summary>
    Public NotInheritable Class WebApiMetadataProvider

        Private Sub New()
        End Sub

        Public Shared Function GetDataFormSpecId(ByVal specPath As String) As Guid
            Dim fileName As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, specPath)
            Return CatalogDocument.CreateCatalogBaseFromSpecXml(System.IO.File.ReadAllText(fileName)).ID
        End Function

    End Class

End Namespace
