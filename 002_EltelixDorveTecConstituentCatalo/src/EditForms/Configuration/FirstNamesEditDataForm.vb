' Defines two workflow activities over FirstNamesEditDataFormData. The assign-values activity only
' copies bound input arguments into a form data object. The edit form does the same copy and can
' also load that data through the web API client for a given record ID. Both classes declare the
' same three arguments with the same guarded copy, so a field added to the form data must be added
' to both. The edit form also reports fixed catalog name, description and record type strings.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration

Namespace EditForms.Configuration

''' <summary>
''' Holds only the copy step and does no loading of its own.
''' </summary>
<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FirstNamesEditDataForm (Assign Values)" )>
Public NotInheritable Class FirstNamesEditDataFormAssignValues
    Inherits FormDataAssignValues(Of FirstNamesEditDataFormData)

    Public Property ID() As InArgument(Of Nullable(Of Guid))

    Public Property FIRSTNAME() As InArgument(Of String)

    Public Property GENDERCODE() As InArgument(Of FirstNamesEditDataFormData.GENDERCODEVALUES)

    Protected Overrides Sub AssignValuesToFormData(context as CodeActivityContext, fd as FirstNamesEditDataFormData)
		
		' An argument with no expression bound is skipped, so its field keeps whatever value fd
		' already had and is not overwritten with a default. For example, if only GENDERCODE is
		' bound, GENDERCODE changes and ID and FIRSTNAME stay as they were.
		If Not [ID].Expression Is Nothing Then fd.[ID] = [ID].Get(context)
		If Not FIRSTNAME.Expression Is Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
		If Not GENDERCODE.Expression Is Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
    End Sub

End Class

<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FirstNamesEditDataForm" )> _
    <Designer(GetType(EditFormDesigner))>
Public NotInheritable Class FirstNamesEditDataForm
    Inherits EditForm(Of FirstNamesEditDataFormData)

   Public Property ID() As InArgument(Of Nullable(Of Guid))

    Public Property FIRSTNAME() As InArgument(Of String)

    Public Property GENDERCODE() As InArgument(Of FirstNamesEditDataFormData.GENDERCODEVALUES)

    Protected Overrides Sub AssignValuesToFormData(context as CodeActivityContext, fd as FirstNamesEditDataFormData)

		' Same rule as in the assign-values activity: only arguments with a bound expression
		' overwrite fields of fd.
		If Not [ID].Expression Is Nothing Then fd.[ID] = [ID].Get(context)
		If Not FIRSTNAME.Expression Is Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
		If Not GENDERCODE.Expression Is Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context as CodeActivityContext, provider as DorveTecWebServiceProvider, recordId as String) As FirstNamesEditDataFormData
		' Loading goes to the client-side class of the same name, passing the provider and the
		' recordId string through unchanged.
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Configuration.FirstNamesEditDataForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        ' The catalog strings are fixed literals and do not depend on any argument or loaded data.
        Return "First Names Edit Data Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "Modify the gender associated with first names"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Configuration"
    End Get
    End Property

End Class
End Namespace 
