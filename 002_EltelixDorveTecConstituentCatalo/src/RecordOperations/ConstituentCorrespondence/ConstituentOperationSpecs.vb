#Region "Imports"
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentCorrespondence
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentDataReviewRollbackReason
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.Constituent
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentRelationship
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentDuplicateSearchProcess
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.BusinessProcessStatus
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentFinancialAccount
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentInactivityReasonCode
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentInteractionAttachment
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentInteractionAttribute
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentInteraction
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.RecordOperations.ConstituentInteractionMediaLink
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
#End Region

Namespace RecordOperations.ConstituentCorrespondence
    ''' <summary>
    ''' Workflow activity that runs the ConstituentCorrespondenceDelete record operation on the
    ''' record whose ID is bound to RecordId. The operation ID is read once from
    ''' ConstituentCorrespondenceDelete.SpecId, when the shared field is initialized.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentCorrespondenceDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentCorrespondenceDeleteOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentCorrespondenceDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentCorrespondenceDelete.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' This display name follows the "Record: Action" form that most activities here
                ' use.
                Return "Constituent Correspondence: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Delete the specified constituent correspondence record."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                ' Every instance returns the same cached ID. The SpecId is not read again per call
                ' or per workflow run.
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' The ID is passed on as the string read from the workflow, with no parsing or
            ' checking here, so Nothing or an empty value reaches the service unchanged. Nothing
            ' here catches exceptions, so a failed service call ends this activity with that
            ' exception.
            ConstituentCorrespondenceDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

End Namespace


Namespace RecordOperations.ConstituentDataReviewRollbackReason
    ''' <summary>
    ''' Deletes a data review rollback reason. This class and the two after it read their IDs
    ''' from the SpecId of their own operation class.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
     <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDataReviewRollbackReasonDelete (Execute)")> _
     <Designer(GetType(RecordOperationDesigner))> _
     Public NotInheritable Class ConstituentDataReviewRollbackReasonDeleteOperation
        Inherits RecordOperation

        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDataReviewRollbackReasonDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDataReviewRollbackReasonDelete.SpecId

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Data Review Rollback Reason: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Deletes a constituent data review rollback reason."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
                Get
                    Return _recordOperationId
                End Get
        End Property

        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Only the record ID is sent. Any failure from the service call propagates to the
            ' workflow.
            ConstituentDataReviewRollbackReasonDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
        End Class


    ''' <summary>
    ''' The MarkActive counterpart. It differs from the Delete and MarkInactive classes only in the
    ''' operation name. A copied class must change both the SpecId class and the ExecuteOperation
    ''' target, or it will report one RecordOperationId while running another operation.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
     <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDataReviewRollbackReasonMarkActive (Execute)")> _
     <Designer(GetType(RecordOperationDesigner))> _
     Public NotInheritable Class ConstituentDataReviewRollbackReasonMarkActiveOperation
        Inherits RecordOperation

        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDataReviewRollbackReasonMarkActive operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDataReviewRollbackReasonMarkActive.SpecId

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Data Review Rollback Reason: Mark Active"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Mark a constituent data review rollback reason active."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property

        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Nothing here checks the record's current state first, so repeated runs each go to
            ' the service.
            ConstituentDataReviewRollbackReasonMarkActive.ExecuteOperation(provider, recordIdValue)
        End Sub
    End Class


    ''' <summary>
    ''' The MarkInactive counterpart. Its SpecId class and its ExecuteOperation target must name the
    ''' same operation.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
     <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDataReviewRollbackReasonMarkInactive (Execute)")> _
     <Designer(GetType(RecordOperationDesigner))> _
     Public NotInheritable Class ConstituentDataReviewRollbackReasonMarkInactiveOperation
        Inherits RecordOperation

        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDataReviewRollbackReasonMarkInactive operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDataReviewRollbackReasonMarkInactive.SpecId

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Data Review Rollback Reason: Mark Inactive"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Mark a constituent data review rollback reason inactive."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property

        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' As with MarkActive, the record's state is not checked before the call.
            ConstituentDataReviewRollbackReasonMarkInactive.ExecuteOperation(provider, recordIdValue)
        End Sub
    End Class
End Namespace

Namespace RecordOperations.Constituent
    ''' <summary>
    ''' Deletes a constituent through the ConstituentDelete operation, whose ID is read from
    ''' ConstituentDelete.SpecId.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentDeleteOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDelete.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' The appended empty string adds nothing, so the returned text ends with the space
                ' after the period.
                Return "This deletion handles only the basic deletion rules for a constituent. " _
                     & ""
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Only the record ID is sent. No confirmation or handling of dependent records happens
            ' in this activity.
            ConstituentDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

End Namespace

Namespace RecordOperations.ConstituentRelationship
    ''' <summary>
    ''' Removes a do-not-merge relationship. Its operation name differs from
    ''' ConstituentDoNotMergeUpdate only by "Remove", and both end in Update, so the description is
    ''' what tells them apart in the catalog.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDoNotMergeRemoveUpdate (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentDoNotMergeRemoveUpdateOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDoNotMergeRemoveUpdate operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDoNotMergeRemoveUpdate.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Do Not Merge Remove: Update"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' Two constituents are involved, but this activity passes only one record ID.
                Return "Remove a do not merge relationship between two constituents"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' If this target were swapped with ConstituentDoNotMergeUpdate, the activity would add
            ' the link instead of removing it, while RecordOperationId still named the removal.
            ConstituentDoNotMergeRemoveUpdate.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Adds a do-not-merge relationship. It reads its ID from ConstituentDoNotMergeUpdate.SpecId,
    ''' as the removal class above reads the SpecId of its own operation class.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDoNotMergeUpdate (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentDoNotMergeUpdateOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDoNotMergeUpdate operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDoNotMergeUpdate.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Do Not Merge: Update"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' This is the description that distinguishes adding from removing. The removal
                ' class's description says "Remove".
                Return "Add a do not merge relationship between two constituents"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Only the record ID is sent. The second constituent is not supplied by this activity.
            ConstituentDoNotMergeUpdate.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

End Namespace

Namespace RecordOperations.ConstituentDuplicateSearchProcess
    ''' <summary>
    ''' Updates the last-run date of a duplicate search process. The ID is read from
    ''' ConstituentDuplicateSearchProcessLastRunOnRecordOperationUpdate.SpecId.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDuplicateSearchProcessLastRunOnRecordOperationUpdate (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessLastRunOnRecordOperationUpdateOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDuplicateSearchProcessLastRunOnRecordOperationUpdate operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDuplicateSearchProcessLastRunOnRecordOperationUpdate.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Duplicate Search Process Last Run On Record Operation: Update"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' No date is supplied here. Only the record ID is sent, so the date written is
                ' whatever the service takes as current.
                Return "Update the constituent duplicate search process's last run on date with the current date."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' The record ID goes through as read from the workflow, and exceptions from the call
            ' are not caught.
            ConstituentDuplicateSearchProcessLastRunOnRecordOperationUpdate.ExecuteOperation(provider, recordIdValue)
        End Sub

#End Region

    End Class
End Namespace

Namespace RecordOperations.BusinessProcessStatus
    ''' <summary>
    ''' This class is in the BusinessProcessStatus namespace and reads its ID from
    ''' ConstituentDuplicateSearchProcessStatusDelete of the BusinessProcessStatus client namespace. Moving it to another
    ''' namespace must keep that import.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentDuplicateSearchProcessStatusDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessStatusDeleteOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentDuplicateSearchProcessStatusDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentDuplicateSearchProcessStatusDelete.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Duplicate Search Process Status: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Deletes constituent duplicate search process business process status information."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Only the record ID is sent. No other status data is passed.
            ConstituentDuplicateSearchProcessStatusDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region
    End Class
End Namespace

Namespace RecordOperations.ConstituentFinancialAccount
    ''' <summary>
    ''' Deletes a constituent financial account. The ID is read from
    ''' ConstituentFinancialAccountDelete.SpecId.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentFinancialAccountDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentFinancialAccountDeleteOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentFinancialAccountDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentFinancialAccountDelete.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Financial Account: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This deletion handles only the basic deletion rules for a constituent account (currently none)."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' The record ID reaches the service unchanged. Nothing here catches a failed call.
            ConstituentFinancialAccountDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

End Namespace

Namespace RecordOperations.ConstituentInactivityReasonCode
    ''' <summary>
    ''' Deletes an inactivity reason code. This class and the next two read
    ''' the SpecId of their own operation class.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentInactivityReasonCodeDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentInactivityReasonCodeDeleteOperation
        Inherits RecordOperation

        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentInactivityReasonCodeDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentInactivityReasonCodeDelete.SpecId

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Inactivity Reason Code: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Deletes a constituent inactivity reason code."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
                Get
                    Return _recordOperationId
                End Get
        End Property

        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Only the record ID is sent, and failures propagate to the workflow.
            ConstituentInactivityReasonCodeDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
    End Class


    ''' <summary>
    ''' The attribute order differs from the other classes but has no effect, because .NET
    ''' attributes are unordered.
    ''' </summary>
    <Designer(GetType(RecordOperationDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentInactivityReasonCodeMarkActive (Execute)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInactivityReasonCodeMarkActiveOperation
        Inherits RecordOperation

        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentInactivityReasonCodeMarkActive operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentInactivityReasonCodeMarkActive.SpecId

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Inactivity Reason Code: Mark Active"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Mark a constituent inactivity reason code active."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
                Get
                    Return _recordOperationId
                End Get
        End Property

        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Nothing here checks whether the code is already active before calling the service.
            ConstituentInactivityReasonCodeMarkActive.ExecuteOperation(provider, recordIdValue)
        End Sub
    End Class


    ''' <summary>
    ''' The MarkInactive counterpart. Its SpecId class and its ExecuteOperation target must both name
    ''' the MarkInactive operation.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(RecordOperationDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentInactivityReasonCodeMarkInactive (Execute)")> _
    Public NotInheritable Class ConstituentInactivityReasonCodeMarkInactiveOperation
        Inherits RecordOperation

        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentInactivityReasonCodeMarkInactive operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentInactivityReasonCodeMarkInactive.SpecId

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Inactivity Reason Code: Mark Inactive"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Mark a constituent inactivity reason code inactive."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property


        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' As with MarkActive, the current state is not checked before the call.
            ConstituentInactivityReasonCodeMarkInactive.ExecuteOperation(provider, recordIdValue)
        End Sub
    End Class
End Namespace

Namespace RecordOperations.ConstituentInteractionAttachment
    ''' <summary>
    ''' Deletes an interaction attachment. The attribute order again has no effect.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentInteractionAttachmentDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionAttachmentDeleteOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentInteractionAttachmentDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentInteractionAttachmentDelete.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Attachment: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This deletion handles only the basic deletion rules for a constituent interaction attachment (currently none)."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' The record ID reaches the service unchanged, and exceptions from the call are not
            ' caught.
            ConstituentInteractionAttachmentDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

End Namespace

Namespace RecordOperations.ConstituentInteractionAttribute
    ''' <summary>
    ''' The operation name itself ends in RecordOperation, and the class name appends Operation as
    ''' every class here does, which doubles the suffix. The SpecId class keeps the full
    ''' operation name.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentInteractionAttributeDeleteRecordOperation (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentInteractionAttributeDeleteRecordOperationOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentInteractionAttributeDeleteRecordOperation operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentInteractionAttributeDeleteRecordOperation.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Attribute Delete Record Operation"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Removes a constituent interaction attribute from the system."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Only the record ID is sent, and failures propagate to the workflow.
            ConstituentInteractionAttributeDeleteRecordOperation.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class
End Namespace

Namespace RecordOperations.ConstituentInteraction
    ''' <summary>
    ''' Deletes a constituent interaction. The ID is read from ConstituentInteractionDelete.SpecId.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentInteractionDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentInteractionDeleteOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentInteractionDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentInteractionDelete.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This delete method handles the basic deletion rules for a constituent interaction."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' The record ID reaches the service unchanged. Nothing here catches a failed call.
            ConstituentInteractionDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

End Namespace

Namespace RecordOperations.ConstituentInteractionMediaLink
    ''' <summary>
    ''' Deletes an interaction media link. The ID is read from
    ''' ConstituentInteractionMediaLinkDelete.SpecId.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", "ConstituentInteractionMediaLinkDelete (Execute)")> _
    <Designer(GetType(RecordOperationDesigner))> _
    Public NotInheritable Class ConstituentInteractionMediaLinkDeleteOperation
        Inherits RecordOperation

#Region "fields"
        ''' <summary>
        ''' The <see cref="Guid"/> ID of the ConstituentInteractionMediaLinkDelete operation.
        ''' </summary>
        Private Shared _recordOperationId As Guid = ConstituentInteractionMediaLinkDelete.SpecId
#End Region

#Region "properties"
        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Interaction Media Link: Delete"
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This deletion handles only the basic deletion rules for a constituent interaction media link (currently none)."
            End Get
        End Property

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RecordOperationId As Guid
            Get
                Return _recordOperationId
            End Get
        End Property
#End Region

#Region "methods"
        ''' <inheritdoc/>
        Protected Overrides Sub ExecuteRecordOperation(context As CodeActivityContext, provider As DorveTecWebServiceProvider)
            ' Store the parameter values that can be modified by the user
            Dim recordIdValue As String = RecordId.Get(context)

            ' Only the record ID is sent, and exceptions from the call propagate to the workflow.
            ConstituentInteractionMediaLinkDelete.ExecuteOperation(provider, recordIdValue)
        End Sub
#End Region

    End Class

End Namespace
