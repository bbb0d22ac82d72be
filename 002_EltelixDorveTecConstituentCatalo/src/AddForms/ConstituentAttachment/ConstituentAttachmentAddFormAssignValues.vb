' Assign-only workflow activity that copies the six attachment arguments onto an existing
' ConstituentAttachmentAddFormData object, with no loading or saving. Its argument list and
' assignment steps match those in ConstituentAttachmentAddForm line for line.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttachment
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.ConstituentAttachment
	<GeneratedCode("BBMetalWeb", "2010.7.1.0"), ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentAttachmentAddForm (Assign Values)")> _
	Public NotInheritable Class ConstituentAttachmentAddFormAssignValues
		Inherits FormDataAssignValues(Of ConstituentAttachmentAddFormData)

		Public Property TITLE As InArgument(Of String)
		Public Property DATEENTERED As InArgument(Of Date?)
		Public Property AUTHORID As InArgument(Of Guid?)
		Public Property ATTACHMENTTYPECODEID As InArgument(Of Guid?)
		Public Property FILE As InArgument(Of Byte())
		Public Property FILENAME As InArgument(Of String)

		''' <summary>
		''' Unbound arguments are skipped, so several assign activities can run on one form data
		''' object, each changing only the fields it binds. Fields that no activity binds keep the
		''' values the object already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentAttachment.ConstituentAttachmentAddFormData)
			If TITLE.Expression IsNot Nothing Then
				fd.TITLE = TITLE.Get(context)
			End If
			If DATEENTERED.Expression IsNot Nothing Then
				fd.DATEENTERED = DATEENTERED.Get(context)
			End If
			If AUTHORID.Expression IsNot Nothing Then
				fd.AUTHORID = AUTHORID.Get(context)
			End If
			If ATTACHMENTTYPECODEID.Expression IsNot Nothing Then
				fd.ATTACHMENTTYPECODEID = ATTACHMENTTYPECODEID.Get(context)
			End If
			If FILE.Expression IsNot Nothing Then
				fd.FILE = FILE.Get(context)
			End If
			If FILENAME.Expression IsNot Nothing Then
				fd.FILENAME = FILENAME.Get(context)
			End If
		End Sub
	End Class
End Namespace
