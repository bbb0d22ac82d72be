' Workflow activity that loads the data for a constituent batch row edit form as
' ConstituentBatchRowEditForm6Data. It passes the web service provider and record ID to the web
' API client's static LoadData and returns the result as is. Three read-only properties give the
' catalog name, description and record type as fixed strings.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' Edit Dataform for Constituent batch records.
    ''' </summary>
    <Designer(GetType(EditFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm6 (Load)")>
    <GeneratedCode("BBMetalWeb","2010.4.02.0")>
    Public NotInheritable Class ConstituentBatchRowEditForm6Load
        Inherits EditFormLoad(Of ConstituentBatchRowEditForm6Data)

        ''' <summary>
        ''' The workflow context is not used; recordId goes on to LoadData unchanged and unchecked,
        ''' so any empty or bad ID is left for the client call to handle.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentBatchRowEditForm6Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm6.LoadData(provider, recordId)
        End Function

		''' <summary>
		''' These strings are the same as those in the Save activity, so edit both together to keep
		''' the pair matching.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Constituent Batch Row Edit Form 6"
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecDescription As String
			Get
				Return "Edit Dataform for Constituent batch records."
			End Get
		End Property
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
			Get
				Return "Constituent Batch Row"
			End Get
		End Property
    End Class

End Namespace
