Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in a dissolved reason code table. Only the table's name
    ''' and ID come from this class. Finding the entry is inherited from CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class DissolvedReasonGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' Parsed once per instance. A malformed string makes New Guid throw a FormatException at
        ''' construction.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("d7fadac8-f67d-48a1-b6f3-37236dae5b7b")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Dissolved Reason"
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
                Return "This code table stores translations of dissolved reason codes."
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
                ' The table name reads DISSOLVE, not DISSOLVED as in the class name. Match this
                ' string to the database table, not to the class name.
                Return "DISSOLVEREASONCODE"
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
                ' The field is never reassigned here, so each call returns the same ID.
                Return _codeTableId
            End Get
        End Property
    End Class
End Namespace
