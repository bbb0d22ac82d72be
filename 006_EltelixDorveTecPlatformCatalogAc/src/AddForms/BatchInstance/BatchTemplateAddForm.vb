' Defines a workflow activity that fills in the data of a batch template add form for a Batch
' Instance record. ExecuteDataFormLoad gets a new BatchTemplateAddFormData from the web API
' client's LoadData, using only the authenticated provider. AssignValuesToFormData then writes
' into a form data object the value of each input argument that is bound to an expression. Both
' are overrides of AddForm hooks, and the CatalogSpec properties return fixed descriptive strings.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchInstance


Namespace AddForms.BatchInstance

    ''' <summary>
    ''' The Designer attribute picks the design-time editor for this activity, and
    ''' ActivityToolboxInfo gives the embedded icon resource name and the caption shown in the
    ''' toolbox.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0"), Designer(GetType(AddFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchTemplateAddForm")> _
    Public NotInheritable Class BatchTemplateAddForm

        Inherits AddForm(Of BatchTemplateAddFormData)

#Region "Form Properties"
		
	    ''' <summary>
	    ''' Each property is a workflow input argument named after the matching field of
	    ''' BatchTemplateAddFormData. Value types are wrapped in Nullable so that a bound expression
	    ''' may yield Nothing, while TEMPLATEUSECODE uses the form data's enumeration directly.
	    ''' </summary>
	    Public Property NAME() As InArgument(Of String)

		Public Property DESCRIPTION() As InArgument(Of String)

		Public Property BATCHWORKFLOWID() As InArgument(Of Nullable(Of Guid))

		Public Property NUMBERINGSCHEMEID() As InArgument(Of Nullable(Of Guid))

		Public Property AUTOSAVEONROWCHANGE() As InArgument(Of Nullable(Of Boolean))

		Public Property CREATEEXCEPTIONBATCH() As InArgument(Of Nullable(Of Boolean))

		Public Property PURGEBATCH() As InArgument(Of Nullable(Of Boolean))

		Public Property CHECKFORDUPLICATERECORDS() As InArgument(Of Nullable(Of Boolean))

		Public Property VALIDATEBATCH() As InArgument(Of Nullable(Of Boolean))

		Public Property CREATECONTROLREPORT() As InArgument(Of Nullable(Of Boolean))

		Public Property BATCHTYPECATALOGID() As InArgument(Of Nullable(Of Guid))

		Public Property IMPORTONLY() As InArgument(Of Nullable(Of Boolean))

		Public Property TEMPLATEUSECODE() As InArgument(Of BatchTemplateAddFormData.TEMPLATEUSECODEVALUES)

		Public Property BATCHFIELDS() As InArgument(Of String)

		Public Property SITEID() As InArgument(Of Nullable(Of Guid))

#End Region		

        ''' <summary>
		''' Assigns the values of the bound arguments to the form data.
		''' </summary>
		''' <param name="context">The activity context.</param>
		''' <param name="fd">The Add Form Data defined in the entity proxy.</param>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchTemplateAddFormData)

			' Expression is Nothing when the argument was left unbound, and TypeOf on a variable
			' declared As Activity is True exactly when it is not Nothing, so this test means "is
			' bound". An unbound argument leaves its field in fd as it was. For example, binding
			' only NAME and SITEID changes those two fields and keeps the other thirteen. Each
			' property object must itself exist, because .Expression is read before the test.
			Dim _NAME As Activity = Me.NAME.Expression
			If TypeOf _NAME Is Activity Then
				fd.NAME = Me.NAME.Get(context)
			End If
			Dim _DESCRIPTION As Activity = Me.DESCRIPTION.Expression
			If TypeOf _DESCRIPTION Is Activity Then
				fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
			End If
			Dim _BATCHWORKFLOWID As Activity = Me.BATCHWORKFLOWID.Expression
			If TypeOf _BATCHWORKFLOWID Is Activity Then
				fd.BATCHWORKFLOWID = Me.BATCHWORKFLOWID.Get(context)
			End If
			Dim _NUMBERINGSCHEMEID As Activity = Me.NUMBERINGSCHEMEID.Expression
			If TypeOf _NUMBERINGSCHEMEID Is Activity Then
				fd.NUMBERINGSCHEMEID = Me.NUMBERINGSCHEMEID.Get(context)
			End If
			Dim _AUTOSAVEONROWCHANGE As Activity = Me.AUTOSAVEONROWCHANGE.Expression
			If TypeOf _AUTOSAVEONROWCHANGE Is Activity Then
				fd.AUTOSAVEONROWCHANGE = Me.AUTOSAVEONROWCHANGE.Get(context)
			End If
			Dim _CREATEEXCEPTIONBATCH As Activity = Me.CREATEEXCEPTIONBATCH.Expression
			If TypeOf _CREATEEXCEPTIONBATCH Is Activity Then
				fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
			End If
			Dim _PURGEBATCH As Activity = Me.PURGEBATCH.Expression
			If TypeOf _PURGEBATCH Is Activity Then
				' A bound argument is copied even when its expression evaluates to Nothing.
				' Binding PURGEBATCH to an expression that yields Nothing therefore replaces any
				' value already in fd.PURGEBATCH; only leaving it unbound keeps that value.
				fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
			End If
			Dim _CHECKFORDUPLICATERECORDS As Activity = Me.CHECKFORDUPLICATERECORDS.Expression
			If TypeOf _CHECKFORDUPLICATERECORDS Is Activity Then
				fd.CHECKFORDUPLICATERECORDS = Me.CHECKFORDUPLICATERECORDS.Get(context)
			End If
			Dim _VALIDATEBATCH As Activity = Me.VALIDATEBATCH.Expression
			If TypeOf _VALIDATEBATCH Is Activity Then
				fd.VALIDATEBATCH = Me.VALIDATEBATCH.Get(context)
			End If
			Dim _CREATECONTROLREPORT As Activity = Me.CREATECONTROLREPORT.Expression
			If TypeOf _CREATECONTROLREPORT Is Activity Then
				fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
			End If
			Dim _BATCHTYPECATALOGID As Activity = Me.BATCHTYPECATALOGID.Expression
			If TypeOf _BATCHTYPECATALOGID Is Activity Then
				fd.BATCHTYPECATALOGID = Me.BATCHTYPECATALOGID.Get(context)
			End If
			Dim _IMPORTONLY As Activity = Me.IMPORTONLY.Expression
			If TypeOf _IMPORTONLY Is Activity Then
				fd.IMPORTONLY = Me.IMPORTONLY.Get(context)
			End If
			' TEMPLATEUSECODE is not Nullable, so when bound it always supplies an enumeration
			' member. A new form data field needs its own property and its own block here, because
			' nothing copies fields automatically.
			Dim _TEMPLATEUSECODE As Activity = Me.TEMPLATEUSECODE.Expression
			If TypeOf _TEMPLATEUSECODE Is Activity Then
				fd.TEMPLATEUSECODE = Me.TEMPLATEUSECODE.Get(context)
			End If
			Dim _BATCHFIELDS As Activity = Me.BATCHFIELDS.Expression
			If TypeOf _BATCHFIELDS Is Activity Then
				fd.BATCHFIELDS = Me.BATCHFIELDS.Get(context)
			End If
			Dim _SITEID As Activity = Me.SITEID.Expression
			If TypeOf _SITEID Is Activity Then
				fd.SITEID = Me.SITEID.Get(context)
			End If

		End Sub

		''' <summary>
		''' Loads the form data for this add form.
		''' </summary>
		''' <param name="provider">An authenticated provider to call the server side code.</param>
		''' <param name="contextRecordId">The record on which load should occur.</param>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As BatchTemplateAddFormData

            ' The name is fully qualified because, inside this class, the bare name
            ' BatchTemplateAddForm would bind to this activity class rather than to the client
            ' class of the same name. Only the provider is passed, so context and contextRecordId
            ' do not affect what is loaded.
            Dim ourFormData As BatchTemplateAddFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchInstance.BatchTemplateAddForm.LoadData(provider)

            Return ourFormData

        End Function

		''' <summary>
		''' The <see cref="CatalogSpecName"/> for this <see cref="AddForm"/> object
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As String
			Get
				' These CatalogSpec strings are constant and carry no logic, and each call returns
				' the same text.
				Return "Batch Template Add Form"
			End Get
		End Property

		''' <summary>
		''' The <see cref="CatalogSpecDescription"/> for this <see cref="AddForm"/> object
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription() As String
			Get
				Return "Add dataform design for adding Batch Instances"
			End Get
		End Property

		''' <summary>
		''' The <see cref="CatalogSpecRecordType"/> for this <see cref="AddForm"/> object
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As String
			Get
				Return "Batch Instance"
			End Get
		End Property

		''' <summary>
		''' The <see cref="CatalogSpecContextRecordType"/> for this <see cref="AddForm"/> object
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
			Get
				'Return empty string if there is no context record type.
				Return ""
			End Get
		End Property

    End Class

End Namespace
