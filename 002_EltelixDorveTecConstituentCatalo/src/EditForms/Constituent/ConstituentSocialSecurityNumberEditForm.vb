' Combined activity for the constituent Social Security Number edit form. It loads the form data
' through the web API client and can overwrite the SSN field from a workflow string argument.
' ExecuteDataFormLoad passes the provider and record id to LoadData and returns the result, while
' AssignValuesToFormData writes SSN only when the argument is bound. Its catalog strings match the
' Load and Save activities for the same form.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png",
       "ConstituentSocialSecurityNumberEditForm")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituentSocialSecurityNumberEditForm
        Inherits EditForm(Of ConstituentSocialSecurityNumberEditFormData)

#Region "Activity properties"
        ''' <summary>
        ''' This is a plain String argument, so a bound expression yielding Nothing or an empty
        ''' string is written to fd.SSN as it is. No format is checked here.
        ''' </summary>
        Public Property SSN As System.Activities.InArgument(Of String)

#End Region

#Region "Constituent Social Security Number Edit Form"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Social Security Number Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows editing of a constituent's Social Security Number (be sure to secure access to this form)."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Initializes the data form fields based on parameter values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentSocialSecurityNumberEditFormData)
            ' Unbound means Expression is Nothing, and in that case fd.SSN keeps its current
            ' value.
            If Not SSN.Expression Is Nothing Then fd.SSN = Me.SSN.Get(context)

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentSocialSecurityNumberEditFormData
            ' Global-qualified to reach the client class rather than this same-named activity.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentSocialSecurityNumberEditForm.LoadData(provider, recordId)
        End Function
    End Class
End Namespace
