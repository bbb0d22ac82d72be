' Supplies the inherited CodeTableEntryGetId activity with the fixed facts about one code table: a
' catalog name, a description, a database table name and the table's Guid. Each value is either a
' constant or read once, so every property returns the same result on every call.
Imports System.CodeDom.Compiler


Namespace CodeTables

    <ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.CodeTableEntryGetIdDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueryCategoryGetId
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.CodeTableEntryGetId

        ''' <summary>
        ''' Copied from the Web API client's QueryCategory entry when the instance is built;
        ''' CodeTableId returns this copy, not a fresh lookup.
        ''' </summary>
        Private _codeTableId As Guid = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.CodeTables.[QueryCategory].CodeTableId

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Query Category"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Stores translations of query category codes."
            End Get
        End Property

        Public Overrides ReadOnly Property CodeTableDbTableName() As String
            Get
                Return "QUERYCATEGORYCODE"
            End Get
        End Property

        Public Overrides ReadOnly Property CodeTableId() As Guid
            Get
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
