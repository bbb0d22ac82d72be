' Workflow activity that only loads an individual-to-individual relationship record's edit form
' data. It declares no input arguments and has no assignment step, so it changes no field of the
' fetched data.
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship


Namespace EditForms.Relationship

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipIndividualToIndividualEditForm (Load)")>  _
<Designer(GetType(EditFormLoadDesigner))>
Public NotInheritable Class RelationshipIndividualToIndividualEditFormLoad
    Inherits EditFormLoad(Of RelationshipIndividualToIndividualEditFormData)


	''' <summary>
	''' Delegates to the web API client's shared LoadData with the provider and record ID; the
	''' Global path makes sure the call goes to the client class in its own namespace.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToIndividualEditFormData
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToIndividualEditForm.LoadData(provider, recordId)
	End Function

#Region "Façade Functionality"
    ''' <summary>
    ''' Fixed catalog text that names the same individual-to-individual form and uses the record
    ''' type Relationship, independent of any loaded data.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Relationship Individual to Individual Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used for editing an individual to individual relationship record."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property
#End Region

End Class

End Namespace
