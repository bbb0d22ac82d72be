Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the constituent note type code table. Only identity
    ''' data is supplied here. The entry lookup is inherited from CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class ConstituentNoteTypeGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' Parsed once per instance by New Guid. A malformed string throws a FormatException when
        ''' the activity is created, and letter case does not affect the result.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("0C5E0D7A-C441-479f-84CD-CAFFA8914299")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Note Type"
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
                Return "Stores translations of constituent note types."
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
                Return "CONSTITUENTNOTETYPECODE"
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
                ' The field is never reassigned in this class, so the same ID comes back each
                ' time.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
