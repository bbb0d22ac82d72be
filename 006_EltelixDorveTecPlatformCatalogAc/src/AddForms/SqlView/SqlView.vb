Imports System
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SqlView

Namespace AddForms.SqlView

''' <summary>
''' Fetches starting data for a new SQL view spec. This form takes no context record.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "SQLViewSpecAddDataForm (Load)"),  _
 GeneratedCode("BBMetalWeb", _
  "2010.4.02.0"),  _
 Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class SQLViewSpecAddDataFormLoad
	Inherits AddFormLoad(Of SQLViewSpecAddDataFormData)

    ''' <summary>
    ''' The Save class returns the same name, so both activities point at one spec; a rename here
    ''' must also be made there.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' The name text uses "SQL View" in capitals, while the record type below uses "Sql
            ' View".
            Return "SQL View Spec Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            ' This fixed description is repeated word for word in the Save class.
            Return "Add a SQL View spec"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' Both activities return this exact casing, which differs from the casing in the spec
            ' name.
            Return "Sql View"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' Empty to match ExecuteDataFormLoad, which never passes contextRecordId on.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Delegates the whole load to the client's LoadData, so the result depends only on the
    ''' provider; the context argument is unused as well.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As SQLViewSpecAddDataFormData
	
		' Whatever LoadData returns, including Nothing, overwrites this initial Nothing and is
		' returned unchanged.
		Dim FormData As SQLViewSpecAddDataFormData = Nothing
		
        ' contextRecordId is required by the override signature but ignored, because LoadData
        ' takes only the provider.
        FormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SqlView.SQLViewSpecAddDataForm.LoadData(provider)

		' The loaded data passes through without validation or defaults added in this class.
		Return FormData
	End Function


End Class

''' <summary>
''' Its spec strings equal those of SQLViewSpecAddDataFormLoad, so change both classes together.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SQLViewSpecAddDataForm (Save)"),  _
 Designer(GetType(AddFormSaveDesigner))> _
Public NotInheritable Class SQLViewSpecAddDataFormSave 
    Inherits AddFormSave(Of SQLViewSpecAddDataFormData)

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' This must equal the Load class's CatalogSpecName so that the load and save
            ' activities refer to the same spec.
            Return "SQL View Spec Add Data Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Add a SQL View spec"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            ' This matches the record type casing of the load activity.
            Return "Sql View"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            ' This is empty, as in the load activity, because the add form is used without a
            ' context record.
            Return ""
        End Get
    End Property


End Class

End Namespace
