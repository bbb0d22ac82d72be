' Works as a workflow activity for a correspondence process edit form, with one optional input
' argument for each field of CorrespondencePreprocessEditForm2Data. ExecuteDataFormLoad gets a
' data object for a record id through the web API client. AssignValuesToFormData copies into a
' data object only those arguments that have a bound expression, so any field left unbound keeps
' whatever the object already holds. The read-only catalog properties give the form fixed
' descriptive text.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess

Namespace EditForms.CorrespondenceProcess

	''' <summary>
	''' This form is for editing a correspondence process parameter set immediately before the process is started.
	''' </summary>
	<Designer(GetType(EditFormDesigner))>
	<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondencePreprocessEditForm2")>
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class CorrespondencePreprocessEditForm2
		Inherits EditForm(Of CorrespondencePreprocessEditForm2Data)

		''' <summary>
		''' The nullable argument types let a bound expression write Nothing into a field on
		''' purpose, which is different from leaving the argument unbound.
		''' </summary>
		Public Property IDSETREGISTERID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property LETTERFILECHANGED As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' The letter file bytes, its name and its changed flag are separate arguments, each copied
		''' on its own, so binding only the bytes leaves the flag and name as they were.
		''' </summary>
		Public Property LETTERFILE As InArgument(Of System.Byte())
		Public Property LETTERFILENAME As InArgument(Of String)
		Public Property LABELFILECHANGED As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' The label file follows the same three-argument pattern as the letter file above.
		''' </summary>
		Public Property LABELFILE As InArgument(Of System.Byte())
		Public Property LABELFILENAME As InArgument(Of String)

		Public Property QUERYVIEWID As InArgument(Of System.Nullable(Of System.Guid))

		Public Property UPDATECONSTITUENTRECORD As InArgument(Of System.Nullable(Of Boolean))
		Public Property CORRESPONDENCECODEID As InArgument(Of System.Nullable(Of System.Guid))
		Public Property COMMENTS As InArgument(Of String)
		Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
		Public Property OUTPUTIDSETNAME As InArgument(Of String)
		Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))
		''' <summary>
		''' Unlike most arguments here, this one is a non-nullable enum, so a bound expression
		''' always supplies one of the defined code values.
		''' </summary>
		Public Property EXCLUSIONDATETYPECODE As InArgument(Of CorrespondencePreprocessEditForm2Data.EXCLUSIONDATETYPECODEVALUES)
		Public Property EXCLUSIONASOFDATE As InArgument(Of System.Nullable(Of Date))
		Public Property EXCLUDEDECEASED As InArgument(Of System.Nullable(Of Boolean))
		Public Property EXCLUDEINACTIVE As InArgument(Of System.Nullable(Of Boolean))
		Public Property CUSTOMPARAMETERDATAFORMITEM As InArgument(Of String)

		''' <summary>
		''' The test is whether an expression is bound, not what it evaluates to. For example, if
		''' EXCLUDEDECEASED is bound to an expression giving Nothing, fd.EXCLUDEDECEASED becomes
		''' Nothing. If it is not bound at all, fd.EXCLUDEDECEASED is left unchanged.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CorrespondencePreprocessEditForm2Data)
			' Each field follows the same check-then-copy step, and no field depends on another,
			' so the order of these blocks has no effect on the result.
			If Me.IDSETREGISTERID.Expression IsNot Nothing Then
				fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
			End If
			If Me.LETTERFILECHANGED.Expression IsNot Nothing Then
				fd.LETTERFILECHANGED = Me.LETTERFILECHANGED.Get(context)
			End If
			If Me.LETTERFILE.Expression IsNot Nothing Then
				fd.LETTERFILE = Me.LETTERFILE.Get(context)
			End If
			If Me.LETTERFILENAME.Expression IsNot Nothing Then
				fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
			End If
			If Me.LABELFILECHANGED.Expression IsNot Nothing Then
				fd.LABELFILECHANGED = Me.LABELFILECHANGED.Get(context)
			End If
			If Me.LABELFILE.Expression IsNot Nothing Then
				fd.LABELFILE = Me.LABELFILE.Get(context)
			End If
			If Me.LABELFILENAME.Expression IsNot Nothing Then
				fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
			End If
			If Me.QUERYVIEWID.Expression IsNot Nothing Then
				fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
			End If
			If Me.UPDATECONSTITUENTRECORD.Expression IsNot Nothing Then
				fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
			End If
			If Me.CORRESPONDENCECODEID.Expression IsNot Nothing Then
				fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
			End If
			If Me.COMMENTS.Expression IsNot Nothing Then
				fd.COMMENTS = Me.COMMENTS.Get(context)
			End If
			If Me.CREATEOUTPUTIDSET.Expression IsNot Nothing Then
				fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
			End If
			If Me.OUTPUTIDSETNAME.Expression IsNot Nothing Then
				fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
			End If
			If Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing Then
				fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
			End If
			' An unbound enum argument leaves fd's existing code in place instead of resetting it
			' to the enum's default.
			If Me.EXCLUSIONDATETYPECODE.Expression IsNot Nothing Then
				fd.EXCLUSIONDATETYPECODE = Me.EXCLUSIONDATETYPECODE.Get(context)
			End If
			If Me.EXCLUSIONASOFDATE.Expression IsNot Nothing Then
				fd.EXCLUSIONASOFDATE = Me.EXCLUSIONASOFDATE.Get(context)
			End If
			If Me.EXCLUDEDECEASED.Expression IsNot Nothing Then
				fd.EXCLUDEDECEASED = Me.EXCLUDEDECEASED.Get(context)
			End If
			If Me.EXCLUDEINACTIVE.Expression IsNot Nothing Then
				fd.EXCLUDEINACTIVE = Me.EXCLUDEINACTIVE.Get(context)
			End If
			' This is the last field copied. Adding a property to the data class also means adding
			' a matching argument and a block here, or that field can never be set from the
			' workflow.
			If Me.CUSTOMPARAMETERDATAFORMITEM.Expression IsNot Nothing Then
				fd.CUSTOMPARAMETERDATAFORMITEM = Me.CUSTOMPARAMETERDATAFORMITEM.Get(context)
			End If
		End Sub

		''' <summary>
		''' Passes the provider and record id straight to the web API client's LoadData and returns
		''' its result without changes. No argument values are applied here.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As CorrespondencePreprocessEditForm2Data
			Dim fd As CorrespondencePreprocessEditForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm2.LoadData(provider, recordId)

			Return fd
		End Function

		''' <summary>
		''' These three read-only properties return fixed strings, and the description repeats the
		''' class summary word for word.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String
			Get
				Return "Correspondence Preprocess Edit Form 2"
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
