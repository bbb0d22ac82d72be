Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the do not mail reason code table. Only the table name
    ''' and ID are supplied here. The lookup is inherited from CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class DoNotMailReasonTypeGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' Lowercase hex parses to the same Guid as uppercase. A malformed string throws a
        ''' FormatException when the activity is constructed.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("3b3086b0-0a1a-4f07-bf15-8d878d6c9315")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Do Not Mail Reason Type"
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
                Return "Stores translations for Do Not Mail reason"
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
                ' The table name has no TYPE part, unlike the class name. Match this string to the
                ' database table, not to the class name.
                Return "DONOTMAILREASONCODE"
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
                ' The field is set only in its declaration, so every call returns the same Guid.
                Return _codeTableId
            End Get
        End Property
    End Class
End Namespace
