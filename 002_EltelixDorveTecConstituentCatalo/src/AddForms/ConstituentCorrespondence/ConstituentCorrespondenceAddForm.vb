' Defines one workflow activity that both loads and fills in the data for the constituent
' correspondence add form. ExecuteDataFormLoad gets a ConstituentCorrespondenceAddFormData object
' from the web API client. AssignValuesToFormData copies the three bound workflow arguments onto
' such an object. The catalog spec properties return the same four strings as the separate Load
' and Save activities for this form.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentCorrespondence

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceAddForm")> _
<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
Public NotInheritable Class ConstituentCorrespondenceAddForm
    Inherits AddForm(Of ConstituentCorrespondenceAddFormData)

    ''' <summary>
    ''' The argument is nullable so the copied value can be Nothing. A bound expression that yields
    ''' Nothing clears the field; it is not skipped.
    ''' </summary>
    Public Property CORRESPONDENCECODEID As InArgument(Of Guid?)

    Public Property DATESENT As InArgument(Of DateTime?)

    Public Property COMMENTS As InArgument(Of String)


    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentCorrespondenceAddFormData)
        ' An unbound argument has no Expression, so the field keeps whatever value the data object
        ' already held. Only arguments bound to an expression overwrite their field, and each
        ' field is checked on its own.
        If Me.CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
        End If

        If Me.DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = Me.DATESENT.Get(context)
        End If

        If Me.COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentCorrespondenceAddFormData
        ' The workflow context is not used here. Qualifying the name with Global makes it resolve
        ' to the web API client class, not to this activity class of the same name.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence.ConstituentCorrespondenceAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The name of the data form template.
    ''' </summary>
    ''' <value>The name for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Correspondence Add Form"
        End Get
    End Property

    ''' <summary>
    ''' The data form template description, used to describe the data form template.
    ''' </summary>
    ''' <value>The description for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add correspondence record for a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
