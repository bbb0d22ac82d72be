Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Activities.Statements
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.DataBinding
Imports Eltelix.DorveTec.Server.Catalog
Imports Eltelix.DorveTec.Metadata

Namespace AddForms.EducationalInstitution
	''' <summary>
	''' EducationalInstitutionAddFormAssignValues class
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","EducationalInstitutionAddForm (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class EducationalInstitutionAddFormAssignValues
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData)
		#Region "Exposed Fields as InArguments"

		''' <summary>
		''' Gets or sets the NAME property.
		''' </summary>
        Public Property NAME As InArgument(Of String)


		''' <summary>
		''' Gets or sets the ISAFFILIATED property.
		''' </summary>
        Public Property ISAFFILIATED As InArgument(Of Boolean?)


		#End Region  ' Exposed Fields As InArguments

        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData)
            If Me.NAME.Expression isnot Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If

            If Me.ISAFFILIATED.Expression isnot Nothing Then
                fd.ISAFFILIATED = Me.ISAFFILIATED.Get(context)
            End If

		End Sub

	End Class
End Namespace
