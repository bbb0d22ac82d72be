' Defines a workflow activity that only fetches the starting ConstituentCorrespondenceAddForm2Data
' for a context record, through the web API client's LoadData. It sets no form fields itself.
' Filling them in is done by the matching AssignValues activity, which works on the same data
' type. Its catalog spec strings match those of the Save activity and the combined form 2
' activity.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentCorrespondence

<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentCorrespondenceAddForm2 (Load)")> _
<System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
Public NotInheritable Class ConstituentCorrespondenceAddForm2Load
    Inherits AddFormLoad(Of ConstituentCorrespondenceAddForm2Data)

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentCorrespondenceAddForm2Data
        ' The workflow context is ignored and only provider and contextRecordId reach LoadData.
        ' The Global prefix stops the name from binding to this project's own AddForms namespace.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence.ConstituentCorrespondenceAddForm2.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The name of the data form template.
    ''' </summary>
    ''' <value>The name for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' This name must stay identical to the one in the combined and Save activities for
            ' form 2, which return the same string.
            Return "Constituent Correspondence Add Form 2"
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
