' Gives the inherited CodeTableEntryGetId activity what it needs to identify the tag code table: a
' catalog name, a description, the database table name and the table Guid. All four values are
' fixed for each instance.
Imports System.CodeDom.Compiler


Namespace CodeTables

    <ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.CodeTableEntryGetIdDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class TagGetId
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.CodeTableEntryGetId

        ''' <summary>
        ''' Taken from the client's Tag code table when the object is created, so CodeTableId does
        ''' not go back to the client afterwards.
        ''' </summary>
        Private _codeTableId As Guid = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.CodeTables.[Tag].CodeTableId

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Tag"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Stores tags that can be applied to records across record types."
            End Get
        End Property

        Public Overrides ReadOnly Property CodeTableDbTableName() As String
            Get
                Return "TAGCODE"
            End Get
        End Property

        Public Overrides ReadOnly Property CodeTableId() As Guid
            Get
                Return _codeTableId
            End Get
        End Property

    End Class

End Namespace
