' Four workflow activities wrap the country address format add form and its
' CountryAddressFormatAddFormData. The Load class gets a new form from the web API client's
' LoadData. The Assign Values class copies the bound NAME and FORMATSTRING arguments onto that
' form. The Save class adds only catalog metadata and leaves everything else to the inherited
' AddFormSave. CountryAddressFormatAddForm does both the load and the assignment in one activity.
' The Save, Load and combined classes return the same spec name, description and record type, so a
' change to one belongs in all three.
Option Explicit On
Option Strict On

Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CountryAddressFormat

Namespace AddForms.CountryAddressFormat

<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
	"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryAddressFormatAddForm (Save)")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class CountryAddressFormatAddFormSave
    Inherits AddFormSave(Of CountryAddressFormatAddFormData)

    ''' <summary>
    ''' Save declares no inputs and no overrides besides these four metadata properties, so any
    ''' other behaviour comes from the inherited AddFormSave.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Country Address Format Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Add a country address format"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Country Address Format"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

<GeneratedCode("BBMetalWeb", "2010.4.02.0")>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
	"Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "CountryAddressFormatAddForm (Load)")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))>
Public NotInheritable Class CountryAddressFormatAddFormLoad
    Inherits AddFormLoad(Of CountryAddressFormatAddFormData)

    ''' <summary>
    ''' The context and contextRecordId are never used, because LoadData receives only the provider,
    ''' so the form returned here cannot vary with any record the workflow runs against.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CountryAddressFormatAddFormData
        ' The client class is named in full because the CountryAddressFormatAddForm activity class
        ' declared in this namespace would otherwise take over the short name.
        Dim fd As CountryAddressFormatAddFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CountryAddressFormat.CountryAddressFormatAddForm.LoadData(provider)
        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Country Address Format Add Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Add a country address format"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Country Address Format"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return ""
        End Get
    End Property

End Class

<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
	"Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryAddressFormatAddForm (Assign Values)")>
Public NotInheritable Class CountryAddressFormatAddFormAssignValues
	Inherits FormDataAssignValues(Of CountryAddressFormatAddFormData)

	''' <summary>
	''' A user-defined unique address format code.
	''' </summary>
	Public Property NAME As InArgument(Of String)

	''' <summary>
	''' The format pattern used for an address.
	''' </summary>
	Public Property FORMATSTRING As InArgument(Of String)

	''' <summary>
	''' A field is written only when its argument has an expression bound, so an unbound argument
	''' keeps whatever value the loaded form already held. A bound expression that yields Nothing
	''' still overwrites the field with Nothing.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CountryAddressFormatAddFormData)
		If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
		If FORMATSTRING.Expression IsNot Nothing Then fd.FORMATSTRING = FORMATSTRING.Get(context)
	End Sub
End Class

''' <summary>
''' Perform a 'Save' activity to create a new CountryAddressFormatAddFormData record. This eliminates the need to perform a separate 'Load' activity.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute),
	"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryAddressFormatAddForm")>
Public NotInheritable Class CountryAddressFormatAddForm
	Inherits AddForm(Of CountryAddressFormatAddFormData)

	''' <summary>
	''' A user-defined unique address format code.
	''' </summary>
	Public Property NAME As InArgument(Of String)

	''' <summary>
	''' The format pattern used for an address.
	''' </summary>
	Public Property FORMATSTRING As InArgument(Of String)

	''' <summary>
	''' This does the same guarded copy as the Assign Values activity, so keep the two field lists
	''' in step if the combined route and the step-by-step route are to fill the form alike.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CountryAddressFormatAddFormData)
		If NAME.Expression IsNot Nothing Then fd.NAME = NAME.Get(context)
		If FORMATSTRING.Expression IsNot Nothing Then fd.FORMATSTRING = FORMATSTRING.Get(context)
	End Sub

	Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As CountryAddressFormatAddFormData
		' Inside this class the unqualified name CountryAddressFormatAddForm would resolve to the
		' activity itself, so the client class is named in full.
		Dim fd As CountryAddressFormatAddFormData = Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.CountryAddressFormat.CountryAddressFormatAddForm.LoadData(provider)
		Return fd
	End Function

	''' <summary>
	''' These are the same values as in the Save and Load classes, so all three activities appear
	''' under one catalog spec.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Country Address Format Add Form"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "Add a country address format"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Country Address Format"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
		Get
			Return ""
		End Get
	End Property
End Class

End Namespace
