Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the do not call reason code table. It has no lookup
    ''' code. It hands the table name and fixed ID to the behavior inherited from
    ''' CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class DoNotCallReasonGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' New Guid parses this at construction. A badly formed string throws a FormatException
        ''' there, and letter case does not change the value.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("3DE6020C-98E7-4da0-8BC1-A83724E41060")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Do Not Call Reason"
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
                Return "Stores translations for do not call reasons."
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
                Return "DONOTCALLREASONCODE"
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
                ' Nothing in this class assigns the field again, so the ID stays fixed across
                ' calls.
                Return _codeTableId
            End Get
        End Property
    End Class
End Namespace
