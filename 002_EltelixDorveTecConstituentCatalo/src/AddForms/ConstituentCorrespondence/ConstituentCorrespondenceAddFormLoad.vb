' Defines a workflow activity that only fetches the starting ConstituentCorrespondenceAddFormData
' for a context record, through the web API client's ConstituentCorrespondenceAddForm.LoadData. It
' assigns no field values. The matching AssignValues activity does that on the same data type. The
' catalog spec strings here are the same as in the Save activity and the combined
' ConstituentCorrespondenceAddForm activity.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentCorrespondence

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentCorrespondenceAddForm (Load)")> _
<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ConstituentCorrespondenceAddFormLoad
    Inherits AddFormLoad(Of ConstituentCorrespondenceAddFormData)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentCorrespondenceAddFormData
        ' Only provider and contextRecordId reach LoadData; the workflow context is unused. Global
        ' qualification keeps the name from resolving to this project's AddForms namespace or its
        ' activity class of the same name.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence.ConstituentCorrespondenceAddForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The name of the data form template.
    ''' </summary>
    ''' <value>The name for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' Keep this name the same as in the combined and Save activities for this form, since
            ' all three return this string.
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
