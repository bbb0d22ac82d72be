' Defines a load-only activity for the third Country edit form. Given a record id, it returns the
' CountryEditForm3Data that the web API client reads through the provider, and the EditFormLoad
' base class handles everything else. Its CatalogSpec strings match those of CountryEditForm3 and
' CountryEditForm3Save.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Country
<Designer(GetType(EditFormLoadDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CountryEditForm3 (Load)")>
Public NotInheritable Class CountryEditForm3Load
Inherits EditFormLoad(Of CountryEditForm3Data)

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As System.String) As CountryEditForm3Data
        ' Global qualification points at the web API client class, whose name, CountryEditForm3,
        ' would otherwise clash with the activity of that name in this namespace. The context
        ' argument is not used.
        Dim fd = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm3.LoadData(provider, recordId)

        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form 3"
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
