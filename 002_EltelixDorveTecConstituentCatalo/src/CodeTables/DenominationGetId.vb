Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the religious denomination code table. Only the table's
    ''' name and ID are supplied here. Finding the entry is inherited from CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class DenominationGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' New Guid parses this value when the activity is constructed. A badly formed string
        ''' throws a FormatException then, and mixed case parses the same.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("D6A28A9D-4BAE-4dde-B326-AFEE0B72649C")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Denomination"
            End Get
        End Property

        ''' <summary>
        ''' Catalog specification description
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This code table stores translations of religious denomination codes."
            End Get
        End Property

        ''' <summary>
        ''' The name of the database table that stores this code table. Do not include
        ''' the table prefix.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property CodeTableDbTableName() As String
            Get
                Return "DENOMINATIONCODE"
            End Get
        End Property

        ''' <summary>
        ''' The Id of this code table. Do not change this after it has been deployed
        ''' to an environment.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Overrides Property CodeTableId() As Guid
            Get
                ' The field is assigned only in its declaration, so each call yields the same
                ' Guid.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
