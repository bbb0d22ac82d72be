' Defines the edit-form workflow activity for a constituency. It copies bound CONSTITUENCYCODEID,
' DATEFROM and DATETO arguments into a ConstituencyEditFormData and loads that data through the
' web API client for a record ID. All three arguments are nullable, so a bound argument can clear
' a field as well as set it.
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituency

Namespace EditForms.Constituency

<GeneratedCode("BBMetalWeb","2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyEditForm" )> _
    <Designer(GetType(EditFormDesigner))>
Public NotInheritable Class ConstituencyEditForm
    Inherits EditForm(Of ConstituencyEditFormData)

   Public Property CONSTITUENCYCODEID() As InArgument(Of Nullable(Of Guid))

    Public Property DATEFROM() As InArgument(Of Nullable(Of Date))

    Public Property DATETO() As InArgument(Of Nullable(Of Date))

    Protected Overrides Sub AssignValuesToFormData(context as CodeActivityContext, fd as ConstituencyEditFormData)

		' An unbound argument is skipped. A bound one is always written, even when it evaluates to
		' Nothing. For example, binding DATETO to an expression yielding Nothing clears fd.DATETO,
		' while leaving DATETO unbound keeps the loaded end date.
		If Not CONSTITUENCYCODEID.Expression Is Nothing Then fd.CONSTITUENCYCODEID = CONSTITUENCYCODEID.Get(context)
		If Not DATEFROM.Expression Is Nothing Then fd.DATEFROM = DATEFROM.Get(context)
		If Not DATETO.Expression Is Nothing Then fd.DATETO = DATETO.Get(context)
    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context as CodeActivityContext, provider as DorveTecWebServiceProvider, recordId as String) As ConstituencyEditFormData
		' The recordId string goes to the client's LoadData unchanged; the context is not used.
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituency.ConstituencyEditForm.LoadData(provider, recordId)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String

    Get
        Return "Constituency Edit Form"
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
	
    Get
        Return "This dataform template is used for editing a user defined constituency on a constituent."
    End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String

    Get
    	Return "Constituency"
    End Get
    End Property

End Class
End Namespace 
