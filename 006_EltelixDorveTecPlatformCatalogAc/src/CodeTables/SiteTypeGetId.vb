' Describes the site type code table to the inherited CodeTableEntryGetId activity through four
' read-only overrides: display name, description, database table name and Guid. None of them takes
' input or changes state, so the values stay fixed for an instance's lifetime.
Imports System.CodeDom.Compiler


Namespace CodeTables

    <ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.CodeTableEntryGetIdDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SiteTypeGetId
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.CodeTableEntryGetId

        ''' <summary>
        ''' Set from the client's SiteType definition at construction; because a Guid is a value
        ''' type, this instance holds its own copy.
        ''' </summary>
        Private _codeTableId As Guid = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.CodeTables.[SiteType].CodeTableId

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Site Type"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Stores translations of site types."
            End Get
        End Property

        Public Overrides ReadOnly Property CodeTableDbTableName() As String
            Get
                Return "SITETYPECODE"
            End Get
        End Property

        Public Overrides ReadOnly Property CodeTableId() As Guid
            Get
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
