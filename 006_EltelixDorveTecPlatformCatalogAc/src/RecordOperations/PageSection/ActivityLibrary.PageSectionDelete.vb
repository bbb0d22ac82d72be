' Turns the page section delete client call into a workflow activity. Each execution reads the
' record id from the activity context and forwards it, with the caller's provider, to
' PageSectionDelete.ExecuteOperation. The other members report a constant name, a description and
' a class-wide identifier.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PageSection
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PageSectionDelete (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PageSectionDeleteOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' Only two steps, read then call; exceptions from the client call are not caught in this
        ''' method.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PageSection.PageSectionDelete.ExecuteOperation(provider, recordIdValue)
        End Sub

        ''' <summary>
        ''' Constant display name; changing it affects only what this property reports.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Page Section Delete"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Removes a section from the given page"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared across all instances of this class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
