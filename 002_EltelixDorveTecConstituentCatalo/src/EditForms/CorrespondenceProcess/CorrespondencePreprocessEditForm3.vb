' Wraps a correspondence-process preprocessing edit form as a workflow activity. Each InArgument
' property feeds the field of the same name on CorrespondencePreprocessEditForm3Data.
' ExecuteDataFormLoad fetches a record's form data through the web service provider by record id.
' AssignValuesToFormData writes the bound argument values into a form data instance. The three
' read-only properties give fixed catalog metadata for the form.
Imports System.ComponentModel
Imports System.Activities
Imports System.Activities.Validation
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CorrespondenceProcess

''' <summary>
''' The generic argument of EditForm fixes CorrespondencePreprocessEditForm3Data as the type that
''' both the load and the assign steps work on.
''' </summary>
<Designer(GetType(EditFormDesigner))>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondencePreprocessEditForm3")>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class CorrespondencePreprocessEditForm3
	Inherits EditForm(Of CorrespondencePreprocessEditForm3Data)

	''' <summary>
	''' Nullable argument types let a bound expression pass Nothing through to the form data, which
	''' clears that field; leaving the argument unbound leaves the field alone.
	''' </summary>
	Public Property IDSETREGISTERID As InArgument(Of Guid?)

	Public Property LETTERFILECHANGED As InArgument(Of System.Boolean?)

	Public Property LETTERFILE As InArgument(Of Byte())

	Public Property LETTERFILENAME As InArgument(Of String)

	Public Property LABELFILECHANGED As InArgument(Of System.Boolean?)

	Public Property LABELFILE As InArgument(Of Byte())

	Public Property LABELFILENAME As InArgument(Of String)

	Public Property QUERYVIEWID As InArgument(Of Guid?)

	Public Property UPDATECONSTITUENTRECORD As InArgument(Of System.Boolean?)

	Public Property CORRESPONDENCECODEID As InArgument(Of Guid?)

	Public Property COMMENTS As InArgument(Of String)

	Public Property CREATEOUTPUTIDSET As InArgument(Of System.Boolean?)

	Public Property OUTPUTIDSETNAME As InArgument(Of String)

	Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Boolean?)

	''' <summary>
	''' This argument is a non-nullable enum, so when it is bound it always writes an enum value and
	''' can never clear the field to Nothing.
	''' </summary>
	Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondencePreprocessEditForm3Data.EXCLUSIONDATETYPECODEVALUES)

	Public Property EXCLUSIONASOFDATE As InArgument(Of DateTime?)

	Public Property EXCLUDEDECEASED As InArgument(Of System.Boolean?)

	Public Property EXCLUDEINACTIVE As InArgument(Of System.Boolean?)

	Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)

	Public Property HOUSEHOLDSINGLEMAIL As InArgument(Of System.Boolean?)

	Public Property EXPORTDEFINITIONID As InArgument(Of Guid?)

	''' <summary>
	''' Each argument is copied only when an expression is bound to it, so unbound arguments leave
	''' the matching field of fd as it was instead of overwriting it with a default. For example,
	''' binding only COMMENTS and EXCLUDEDECEASED changes just those two fields; the other nineteen
	''' keep whatever fd already held.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As CorrespondencePreprocessEditForm3Data)

		If IDSETREGISTERID.Expression IsNot Nothing Then
			' Get evaluates the bound expression in the current activity context, so its result is
			' read at run time, not when the workflow is designed.
			fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
		End If

		If LETTERFILECHANGED.Expression IsNot Nothing Then
			fd.LETTERFILECHANGED = Me.LETTERFILECHANGED.Get(context)
		End If

		If LETTERFILE.Expression IsNot Nothing Then
			fd.LETTERFILE = Me.LETTERFILE.Get(context)
		End If

		If LETTERFILENAME.Expression IsNot Nothing Then
			fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
		End If

		If LABELFILECHANGED.Expression IsNot Nothing Then
			fd.LABELFILECHANGED = Me.LABELFILECHANGED.Get(context)
		End If

		If LABELFILE.Expression IsNot Nothing Then
			fd.LABELFILE = Me.LABELFILE.Get(context)
		End If

		If LABELFILENAME.Expression IsNot Nothing Then
			fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
		End If

		If QUERYVIEWID.Expression IsNot Nothing Then
			fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
		End If

		If UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then
			fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
		End If

		If CORRESPONDENCECODEID.Expression IsNot Nothing Then
			fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
		End If

		If COMMENTS.Expression IsNot Nothing Then
			fd.COMMENTS = Me.COMMENTS.Get(context)
		End If

		If CREATEOUTPUTIDSET.Expression IsNot Nothing Then
			fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
		End If

		If OUTPUTIDSETNAME.Expression IsNot Nothing Then
			fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
		End If

		If OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
			fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
		End If

		If EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then
			fd.EXCLUSIONDATETYPECODE = Me.EXCLUSIONDATETYPECODE.Get(context)
		End If

		If EXCLUSIONASOFDATE.Expression IsNot Nothing Then
			fd.EXCLUSIONASOFDATE = Me.EXCLUSIONASOFDATE.Get(context)
		End If

		If EXCLUDEDECEASED.Expression IsNot Nothing Then
			fd.EXCLUDEDECEASED = Me.EXCLUDEDECEASED.Get(context)
		End If

		If EXCLUDEINACTIVE.Expression IsNot Nothing Then
			fd.EXCLUDEINACTIVE = Me.EXCLUDEINACTIVE.Get(context)
		End If

		If CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then
			fd.CUSTOMPARAMETERDATAFORMITEM = Me.CUSTOMPARAMETERDATAFORMITEM.Get(context)
		End If

		If HOUSEHOLDSINGLEMAIL.Expression IsNot Nothing Then
			fd.HOUSEHOLDSINGLEMAIL = Me.HOUSEHOLDSINGLEMAIL.Get(context)
		End If

		If EXPORTDEFINITIONID.Expression IsNot Nothing Then
			fd.EXPORTDEFINITIONID = Me.EXPORTDEFINITIONID.Get(context)
		End If

	End Sub

	''' <summary>
	''' The Global-qualified path is needed because inside this class the bare name
	''' CorrespondencePreprocessEditForm3 would resolve to this activity class. The intended target
	''' is the same-named web API client class that provides LoadData.
	''' </summary>
	Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondencePreprocessEditForm3Data
		Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm3.LoadData(provider, recordId)
	End Function

	''' <summary>
	''' These three fixed strings identify the catalog spec that this activity stands for; they are
	''' not computed from the form data.
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName As String
		Get
			Return "Correspondence Preprocess Edit Form 3"
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecDescription As String
		Get
			Return "This form is for editing a correspondence process parameter set immediately before the process is started."
		End Get
	End Property

	Public Overrides ReadOnly Property CatalogSpecRecordType As String
		Get
			Return "Correspondence Process"
		End Get
	End Property

End Class

End Namespace
