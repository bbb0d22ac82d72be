' Defines a workflow activity that loads a batch workflow state record through the web API client
' and fills the returned form data from whichever of its five input arguments are bound.
' ExecuteDataFormLoad passes the provider and record id to the client-side LoadData and returns
' the result unchanged. AssignValuesToFormData writes bound argument values over the matching
' fields of the form data object it is given. The three catalog spec properties return fixed
' strings that the form 2 Load and Save activities repeat word for word.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflowState
	''' <summary>
	''' Sealed activity typed on the form 2 data class. The toolbox attribute supplies its icon
	''' resource and display name, and the designer attribute selects the edit form designer.
	''' </summary>
	<CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
	 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
		GetType(ActivityToolboxInfoAttribute), _
		"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
		"BatchWorkflowStateEditForm2"), _
	 System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
	Public NotInheritable Class BatchWorkflowStateEditForm2
        Inherits EditForm(Of BatchWorkflowStateEditForm2Data)

#Region " Args "

		Public Property NAME As InArgument(Of String)

		Public Property ALLOWCOMMIT As InArgument(Of Global.System.Nullable(Of Boolean))

		Public Property ISINITIALSTATE As InArgument(Of Global.System.Nullable(Of Boolean))

		Public Property ALLOWEDIT As InArgument(Of Global.System.Nullable(Of Boolean))

		Public Property OVERDUEIN As InArgument(Of Global.System.Nullable(Of Byte))

#End Region

		''' <summary>
		''' Assign Values
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStateEditForm2Data)
			' A field is set only when its argument has an expression bound, so an unbound
			' argument leaves the value already in fd. A bound expression that yields Nothing is
			' still written.
			If (NAME.Expression IsNot Nothing) Then
				fd.NAME = NAME.Get(context)
			End If
			If (ALLOWCOMMIT.Expression IsNot Nothing) Then
				fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
			End If
			If (ISINITIALSTATE.Expression IsNot Nothing) Then
				fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
			End If
			If (ALLOWEDIT.Expression IsNot Nothing) Then
				fd.ALLOWEDIT = ALLOWEDIT.Get(context)
			End If
			If (OVERDUEIN.Expression IsNot Nothing) Then
				fd.OVERDUEIN = OVERDUEIN.Get(context)
			End If
		End Sub

		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowStateEditForm2Data
			' The name is fully qualified because inside this class the bare name
			' BatchWorkflowStateEditForm2 binds to the activity itself, not to the client class
			' that owns LoadData. The context is not used.
			Dim fd As BatchWorkflowStateEditForm2Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditForm2.LoadData(provider, recordId)
			Return fd
		End Function

#Region " Properties "

        ''' <summary>
        ''' Unique name for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Workflow State Edit Form 2"
            End Get
        End Property

        ''' <summary>
        ''' Unique description for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch workflow state."
            End Get
        End Property

        ''' <summary>
        ''' Record type for the given spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Workflow State"
            End Get
        End Property

#End Region

    End Class
End Namespace
