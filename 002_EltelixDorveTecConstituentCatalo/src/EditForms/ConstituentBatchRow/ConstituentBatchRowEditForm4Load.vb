Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow

''' <summary>
''' Workflow activity that loads the edit form data for one constituent batch row.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm4 (Load)")>
<System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner))>
Public NotInheritable Class ConstituentBatchRowEditForm4Load
	Inherits EditFormLoad(Of ConstituentBatchRowEditForm4Data)

    ''' <summary>
    ''' Marked so the debugger steps over this empty constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Passes the provider and record id straight to LoadData and returns its result without
    ''' checking either.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentBatchRowEditForm4Data
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm4.LoadData(provider, recordId)
    End Function

	''' <summary>Gets the name of the dataform template that this activity loads a dataform for.</summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			' Must match the name in ConstituentBatchRowEditForm4Save so the load and save
			' activities describe the same template.
			Return "Constituent Batch Row Edit Form 4"
		End Get
	End Property

	''' <summary>Gets the description of the dataform template that this activity loads a dataform for.</summary>
	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Edit Dataform for Constituent batch records."
		End Get
	End Property

	''' <summary>Gets the record type of the dataform template that this activity loads a dataform for.</summary>
	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Constituent Batch Row"
		End Get
	End Property

End Class
End Namespace
