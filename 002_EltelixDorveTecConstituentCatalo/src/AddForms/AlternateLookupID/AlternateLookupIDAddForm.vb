' Wraps the alternate lookup ID add form as a workflow activity whose context record is a
' constituent. The base AddForm drives the three overrides. ExecuteDataFormLoad fetches the form's
' data for the context record through the web service provider. AssignValuesToFormData writes the
' workflow's bound arguments into an AlternateLookupIDAddFormData instance. The catalog properties
' return fixed strings naming the spec, its record type and its context record type.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.AlternateLookupID
	
	<GeneratedCode("BBMetalWeb", "2010.7.1.0"), _
	ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AlternateLookupIDAddForm"), _
	Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class AlternateLookupIDAddForm
		Inherits AddForm(Of AlternateLookupIDAddFormData)
		<DebuggerBrowsable(DebuggerBrowsableState.Never)>  _
		Private _ALTERNATELOOKUPIDTYPECODEID As InArgument(Of Guid?)

		<DebuggerBrowsable(DebuggerBrowsableState.Never)>  _
		Private _ALTERNATELOOKUPID As InArgument(Of String)

		<DebuggerNonUserCode()>  _
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Nullable, so a bound expression can supply no type code at all.
		''' </summary>
		Public Property ALTERNATELOOKUPIDTYPECODEID() As InArgument(Of Guid?)
			<DebuggerNonUserCode()>  _
			Get
				Return Me._ALTERNATELOOKUPIDTYPECODEID
			End Get
			<DebuggerNonUserCode()>  _
			Set(value As InArgument(Of Guid?))
				Me._ALTERNATELOOKUPIDTYPECODEID = value
			End Set
		End Property

		Public Property ALTERNATELOOKUPID() As InArgument(Of String)
			<DebuggerNonUserCode()>  _
			Get
				Return Me._ALTERNATELOOKUPID
			End Get
			<DebuggerNonUserCode()>  _
			Set(value As InArgument(Of String))
				Me._ALTERNATELOOKUPID = value
			End Set
		End Property

		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As AlternateLookupIDAddFormData)
			' An argument with no bound expression is skipped, so the field on fd keeps the value
			' it already held instead of being overwritten. A bound expression that yields Nothing
			' still overwrites it.
			If Me.ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing Then
				fd.ALTERNATELOOKUPIDTYPECODEID = Me.ALTERNATELOOKUPIDTYPECODEID.Get(context)
			End If
			If Me.ALTERNATELOOKUPID.Expression IsNot Nothing Then
				fd.ALTERNATELOOKUPID = Me.ALTERNATELOOKUPID.Get(context)
			End If
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As AlternateLookupIDAddFormData
			' Fully qualified with Global because this namespace also declares a class named
			' AlternateLookupIDAddForm. That class would otherwise shadow the web API client class
			' that performs the load.
			Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID.AlternateLookupIDAddForm.LoadData(provider, contextRecordId)
		End Function

		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				Return "Alternate Lookup ID Add Form"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "This dataform template is used to add an alternate lookup ID for a constituent."
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Alternate Lookup ID"
			End Get
		End Property

		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				Return "Constituent"
			End Get
		End Property
	End Class
End Namespace
