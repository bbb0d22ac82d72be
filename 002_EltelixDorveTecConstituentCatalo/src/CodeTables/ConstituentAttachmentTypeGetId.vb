Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace CodeTables

    ''' <summary>
    ''' Activity that finds an entry's ID in the constituent attachment type code table. The class
    ''' has no lookup logic. It supplies the table name and fixed ID for the behavior inherited from
    ''' CodeTableEntryGetId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(CodeTableEntryGetIdDesigner))> _
    Public NotInheritable Class ConstituentAttachmentTypeGetId

        Inherits CodeTableEntryGetId

        ''' <summary>
        ''' The string is parsed by New Guid when the activity is constructed. A wrongly formatted
        ''' value throws a FormatException at that point, not at lookup.
        ''' </summary>
        Private _codeTableId As Guid = New Guid("CA6AA5E5-01CD-4623-AF02-B01765A7C104")

        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Attachment Type"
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
                Return "Stores translations of constituent attachment types."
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
                Return "CONSTITUENTATTACHMENTTYPECODE"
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
                ' The field is not reassigned in this class, so the returned ID stays the same for
                ' each call.
                Return _codeTableId
            End Get
        End Property
    End Class
End Namespace
