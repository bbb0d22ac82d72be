' Exposes only the load half of the data review address edit form as a workflow activity.
' ExecuteDataFormLoad returns the form data for a record id from the web API client's LoadData,
' and the catalog spec properties return fixed identifying strings. It declares no input arguments
' and no AssignValuesToFormData, so nothing from the workflow is written into the loaded data
' here.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentDataReviewAddressEditDataForm (Load)"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))>  _
    Public NotInheritable Class ConstituentDataReviewAddressEditDataFormLoad
        Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewAddressEditDataFormData)
        
		''' <summary>
		''' The return type is the same data class that the Save activity in this namespace is typed
		''' on, so the object returned here can be held in a workflow variable of that type.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewAddressEditDataFormData
'<loadinvocation>
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentDataReviewAddressEditDataForm.LoadData(provider, recordId)
'</loadinvocation>
        End Function
         
'<catalogspec>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Data Review Address Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit an address, loading in data from an audit record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Address"
            End Get
        End Property
'</catalogspec>
      
    End Class
	
End Namespace
