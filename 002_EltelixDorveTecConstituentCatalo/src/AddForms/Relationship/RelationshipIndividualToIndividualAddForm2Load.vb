Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.Relationship
 Partial Class RelationshipIndividualToIndividualAddForm2Load
  ''' <summary>
  ''' Loads Form 2 defaults the same way, with contextRecordId naming the context Constituent
  ''' record.
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As RelationshipIndividualToIndividualAddForm2Data
            ' Nothing is altered after the call, so loaded values reach the form exactly as
            ' returned.
            Dim data As RelationshipIndividualToIndividualAddForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipIndividualToIndividualAddForm2.LoadData(provider, contextRecordId)

            'Return the data that will be used to initialize the fields on the data form
            Return data
        End Function
 End Class
End Namespace
