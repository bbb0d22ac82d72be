' Defines a load-only activity for the fourth Country edit form. For a record id, it returns the
' CountryEditForm4Data read by the web API client through the given provider and leaves further
' handling to the EditFormLoad base class. The CatalogSpec properties are fixed strings that name
' the form and tie it to Country records.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Country
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
<Designer(GetType(EditFormLoadDesigner))>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CountryEditForm4 (Load)")>
Public NotInheritable Class CountryEditForm4Load
Inherits EditFormLoad(Of CountryEditForm4Data)

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As System.String) As CountryEditForm4Data
        ' Global qualification reaches the web API client's CountryEditForm4 class. The workflow
        ' context argument is not used.
        Dim fd = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm4.LoadData(provider, recordId)

        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form 4"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Country"
        End Get
    End Property

End Class

End Namespace
