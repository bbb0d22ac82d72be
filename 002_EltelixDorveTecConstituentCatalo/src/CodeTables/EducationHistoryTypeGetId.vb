Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in an education history type code table. Only the table
    ''' name and ID come from here. The lookup is inherited from CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class EducationHistoryTypeGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' Parsed once per instance. A badly formed string makes New Guid throw a FormatException
        ''' during construction.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("53C8EBFE-BC40-4081-8108-4CEBE4944FF1")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Education History Type"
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
                Return "Stores translations of education history type."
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
                ' The table name starts with EDUCATIONAL, while the class name starts with
                ' Education. Match this string to the database table, not to the class name.
                Return "EDUCATIONALHISTORYTYPECODE"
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
                ' Nothing here reassigns the field, so every call returns the same Guid.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
