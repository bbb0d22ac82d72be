Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the constituent interest code table. It carries no
    ''' lookup code. It supplies the table name and fixed ID to the behavior inherited from
    ''' CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class ConstituentInterestGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' The string is parsed when the activity is constructed, so a format error throws a
        ''' FormatException at that point rather than during a lookup.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("DD47EE17-796E-4be8-8A23-6E8111AA17DA")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Interest"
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
                Return "Stores translations of constituent interest codes."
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
                Return "CONSTITUENTINTERESTCODE"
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
                ' Every call returns the one field value, because this class never reassigns it.
                Return _codeTableId
            End Get
        End Property
    End Class

End Namespace
