Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the address type code table. It adds no lookup logic of
    ''' its own. It only names the table and its fixed ID for the behavior inherited from
    ''' CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class AddressTypeGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' New Guid parses this string when the activity is constructed, so a malformed value
        ''' throws a FormatException then, not during lookup.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("246D5072-B479-11DE-9ECF-052C5DE7001E")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address Type"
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
                Return "This code table stores translations of address types."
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
                Return "ADDRESSTYPECODE"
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
                ' Nothing in this class reassigns the field, so every call returns the same Guid.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
