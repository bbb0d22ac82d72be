' Workflow activity that adds a letter to a constituent through the catalog's add form, combining
' loading, value assignment and form metadata in one class. ExecuteDataFormLoad fetches a
' ConstituentLetterAddFormData for the context record through the web-API client.
' AssignValuesToFormData overlays whichever inputs the workflow bound onto a form-data object. The
' four CatalogSpec properties report fixed descriptive text. When these hooks run relative to each
' other, and what happens to the data afterwards, is left to the AddForm base class.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.ConstituentLetter
<Designer(GetType(AddFormDesigner)), _
   System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute),"Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","ConstituentLetterAddForm")>  _
Public NotInheritable Class ConstituentLetterAddForm
	Inherits AddForm(Of ConstituentLetterAddFormData)

	''' <summary>
	''' Each property is a workflow input; one left unbound in the designer has no expression and is
	''' skipped during assignment, so the matching form field keeps whatever value it already had.
	''' </summary>
	Public Property LETTERNAME As InArgument(Of String)

	Public Property CONSTITUENTID As InArgument(Of Guid?)

	Public Property ADDRESSEENAMEFORMATID As InArgument(Of Guid?)

	Public Property ADDRESSID As InArgument(Of Guid?)

	Public Property SALUTATIONNAMEFORMATID As InArgument(Of Guid?)

	Public Property LETTERFILE As InArgument(Of Byte())

	Public Property LETTERFILENAME As InArgument(Of String)

	Public Property INTERACTIONTYPECODEID As InArgument(Of Guid?)

	Public Property MAILDATE As InArgument(Of Date?)

	Public Property [COMMENT] As InArgument(Of String)

	Public Property LETTERTEMPLATEID As InArgument(Of Guid?)

	Public Property UPLOADFILE As InArgument(Of Boolean?)

	Public Property INTERACTIONCATEGORYID As InArgument(Of Guid?)

	Public Property INTERACTIONSUBCATEGORYID As InArgument(Of Guid?)

	Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentLetterAddFormData)

		' Every field below follows this pattern: testing Expression rather than the evaluated
		' value tells "not bound" apart from "bound to Nothing", so a bound argument that
		' evaluates to Nothing still overwrites the field and clears it.
		If Me.LETTERNAME.Expression IsNot Nothing Then
			fd.LETTERNAME = Me.LETTERNAME.Get(context)
		End If

		If Me.CONSTITUENTID.Expression IsNot Nothing Then
			fd.CONSTITUENTID = Me.CONSTITUENTID.Get(context)
		End If

		If Me.ADDRESSEENAMEFORMATID.Expression IsNot Nothing Then
			fd.ADDRESSEENAMEFORMATID = Me.ADDRESSEENAMEFORMATID.Get(context)
		End If

		If Me.ADDRESSID.Expression IsNot Nothing Then
			fd.ADDRESSID = Me.ADDRESSID.Get(context)
		End If

		If Me.SALUTATIONNAMEFORMATID.Expression IsNot Nothing Then
			fd.SALUTATIONNAMEFORMATID = Me.SALUTATIONNAMEFORMATID.Get(context)
		End If

		If Me.LETTERFILE.Expression IsNot Nothing Then
			fd.LETTERFILE = Me.LETTERFILE.Get(context)
		End If

		If Me.LETTERFILENAME.Expression IsNot Nothing Then
			fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
		End If

		If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then
			fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
		End If

		If Me.MAILDATE.Expression IsNot Nothing Then
			fd.MAILDATE = Me.MAILDATE.Get(context)
		End If

		If Me.[COMMENT].Expression IsNot Nothing Then
			fd.[COMMENT] = Me.[COMMENT].Get(context)
		End If

		If Me.LETTERTEMPLATEID.Expression IsNot Nothing Then
			fd.LETTERTEMPLATEID = Me.LETTERTEMPLATEID.Get(context)
		End If

		If Me.UPLOADFILE.Expression IsNot Nothing Then
			fd.UPLOADFILE = Me.UPLOADFILE.Get(context)
		End If

		If Me.INTERACTIONCATEGORYID.Expression IsNot Nothing Then
			fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
		End If

		If Me.INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
			fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
		End If

	End Sub

	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, _
													ByVal contextRecordId As String) As ConstituentLetterAddFormData
    
		' Fully qualified from Global because inside this class the bare name
		' ConstituentLetterAddForm would resolve to this activity itself rather than to the
		' web-API client class of the same name.
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentLetter.ConstituentLetterAddForm.LoadData(provider, contextRecordId)

	End Function

    ''' <summary>
    ''' The four fixed strings identify the catalog spec this activity wraps; the same description
    ''' and record types appear on the basic add data form activities.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Letter Add Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Adds a letter to a constituent."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Letter"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Incoming"
        End Get
    End Property
End Class
End Namespace
