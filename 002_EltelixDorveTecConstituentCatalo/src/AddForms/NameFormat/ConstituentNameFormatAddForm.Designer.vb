Option Strict On
Option Explicit On
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.NameFormat
''' <summary>
''' This dataform adds a name format for a constituent.
''' </summary>
''' <remarks></remarks>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNameFormatAddForm")> _
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class ConstituentNameFormatAddForm
	Inherits AddForm(Of WebApiClient.AddForms.NameFormat.ConstituentNameFormatAddFormData)

#Region " Inputs/Outputs "

	Public Property NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of Global.System.Guid))

	Public Property PRIMARYADDRESSEE As InArgument(Of System.Nullable(Of Boolean))

	Public Property PRIMARYSALUTATION As InArgument(Of System.Nullable(Of Boolean))

	Public Property CUSTOMNAME As InArgument(Of String)

	Public Property SITEID As InArgument(Of System.Nullable(Of Global.System.Guid))

#End Region

	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As WebApiClient.AddForms.NameFormat.ConstituentNameFormatAddFormData)

		Dim arg As Activity = Nothing
		Dim val As Object

		arg = NAMEFORMATFUNCTIONID.Expression
		If arg IsNot Nothing Then val = NAMEFORMATFUNCTIONID.Get(context) : fd.NAMEFORMATFUNCTIONID = CType(val, System.Nullable(Of Global.System.Guid))
		arg = NAMEFORMATTYPECODEID.Expression
		If arg IsNot Nothing Then val = NAMEFORMATTYPECODEID.Get(context) : fd.NAMEFORMATTYPECODEID = CType(val, System.Nullable(Of Global.System.Guid))
		arg = PRIMARYADDRESSEE.Expression
		If arg IsNot Nothing Then val = PRIMARYADDRESSEE.Get(context) : fd.PRIMARYADDRESSEE = CType(val, System.Nullable(Of Boolean))
		arg = PRIMARYSALUTATION.Expression
		If arg IsNot Nothing Then val = PRIMARYSALUTATION.Get(context) : fd.PRIMARYSALUTATION = CType(val, System.Nullable(Of Boolean))
		arg = CUSTOMNAME.Expression
		If arg IsNot Nothing Then val = CUSTOMNAME.Get(context) : fd.CUSTOMNAME = CType(val, String)
		arg = SITEID.Expression
		If arg IsNot Nothing Then val = SITEID.Get(context) : fd.SITEID = CType(val, System.Nullable(Of Global.System.Guid))

	End Sub

	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.NameFormat.ConstituentNameFormatAddFormData

		Dim val As WebApiClient.AddForms.NameFormat.ConstituentNameFormatAddFormData = WebApiClient.AddForms.NameFormat.ConstituentNameFormatAddForm.LoadData(provider, contextRecordId)
		Return val

	End Function

	Public Overrides ReadOnly Property CatalogSpecName As System.String
		Get
			Return "Constituent Name Format Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As System.String
		Get
			Return "This dataform adds a name format for a constituent."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As System.String
		Get
			Return "Name Format"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As System.String
		Get
			Return "Constituent"
		End Get
	End Property

End Class
End Namespace
