Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.Relationship
 Partial Class RelationshipIndividualToIndividualAddForm
        ''' <summary>
        ''' Loads defaults for a new relationship record, using contextRecordId as the context
        ''' Constituent record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipIndividualToIndividualAddFormData
            ' The web API result is returned unaltered, so any default change must be made before
            ' the return.
            Dim data As RelationshipIndividualToIndividualAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddForm.LoadData(provider, contextRecordId)

            'Return the data that will be used to initialize the fields on the data form
            Return data
        End Function
 End Class
End Namespace
