Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Activities.Statements
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.DataBinding
Imports Eltelix.DorveTec.Server.Catalog
Imports Eltelix.DorveTec.Metadata

Namespace AddForms.EducationalInstitution
	''' <summary>
    ''' AddForm designer class
    ''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","EducationalInstitutionAddForm")>  _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
	<Designer(GetType(AddFormDesigner))> _
	Public NotInheritable Class EducationalInstitutionAddForm
        Inherits AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData)
		#Region "Properties for all exposed fields in arguments syntax"

		''' <summary>
		''' Gets or sets the NAME property.
		''' </summary>
        Public Property NAME As InArgument(Of String)


		''' <summary>
		''' Gets or sets the ISAFFILIATED property.
		''' </summary>
        Public Property ISAFFILIATED As InArgument(Of Boolean?)


		#End Region

		#Region "Written by the designers"

        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData)
            If Me.NAME.Expression isnot Nothing Then
                fd.NAME = Me.NAME.Get(context)
            End If

            If Me.ISAFFILIATED.Expression isnot Nothing Then
                fd.ISAFFILIATED = Me.ISAFFILIATED.Get(context)
            End If

		End Sub

		''' <summary>
		''' Loads data for the EducationalInstitutionAddForm
		''' </summary>
		''' <param name="context"></param>
		''' <param name="provider"></param>
		''' <param name="contextRecordId"></param>
		''' <returns></returns>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext,
                                                     provider As DorveTecWebServiceProvider,
                                                     contextRecordId As String
                                                     ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EducationalInstitution.EducationalInstitutionAddForm.LoadData(provider)
        End Function

		#End Region  ' Written by the designers

		''' <summary>
        ''' Gets the spec name of the EducationalInstitutionAddForm
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String 
			Get
                Return "Educational Institution Add Form"
			End Get
		End Property

		''' <summary>
        ''' Gets the spec description of the EducationalInstitutionAddForm
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String 
			Get
                Return "This dataform template is used to add an educational institution."
			End Get
		End Property

		''' <summary>
        ''' Gets the spec record type of the EducationalInstitutionAddForm
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Educational Institution"
            End Get
        End Property

		''' <summary>
        ''' Gets the spec context record type of the EducationalInstitutionAddForm
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				Return ""
			End Get
		End Property

	End Class
End Namespace
