' Workflow activity that deletes a constituent attribute. At run time it takes the record ID from
' the workflow context and passes it with the provider to the WebApiClient
' ConstituentAttributeDelete operation; the overridden properties supply the catalog name,
' description and operation ID.
#Region "Imports"

Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient

#End Region

Namespace RecordOperations.ConstituentAttribute

    '''<summary>
    ''' Executes the rules that govern deleting a constituent attribute.
    '''</summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentAttributeDelete (Execute)")>
    <System.ComponentModel.Designer(GetType(RecordOperationDesigner))>
    Public NotInheritable Class ConstituentAttributeDeleteOperation : Inherits RecordOperation

#Region "Overrides"

        ''' <summary>
        ''' Only resolves RecordId in this context and forwards it unaltered, so
        ''' ConstituentAttributeDelete carries out any rules and reports any failure.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider)

            Dim id As String = Me.RecordId.Get(context)

            Catalog.WebApiClient.RecordOperations.ConstituentAttribute.ConstituentAttributeDelete.ExecuteOperation(provider, id)
        End Sub

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Attribute: Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Removes a constituent attribute from the system."
            End Get
        End Property

        ''' <summary>
        ''' Declared Shared, so all instances of this activity report the same operation ID.
        ''' </summary>
        Private Shared _recordOperationId As Guid

        Public Overrides ReadOnly Property RecordOperationId() As Guid
            Get
                Return _recordOperationId
            End Get
        End Property

#End Region

    End Class

End Namespace
