' Load-only activity for the constituent origin edit form. ExecuteDataFormLoad sends the web
' service provider and record id to the web API client's LoadData and returns that form data
' unchanged. It declares no arguments and assigns no fields. Its CatalogSpec strings repeat those
' of the edit and save classes for the same form.
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
    ''' <summary>
    ''' Uses EditFormLoadDesigner and a toolbox label with the (Load) suffix, which sets it apart
    ''' from the combined activity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(
        GetType(ActivityToolboxInfoAttribute),
         "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png",
       "ConstituentOriginEditForm (Load)")>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituentOriginEditFormLoad
        Inherits EditFormLoad(Of ConstituentOriginEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituentOriginEditFormData
            ' Global qualification picks the client class over this namespace's own
            ' ConstituentOriginEditForm. recordId is passed as given, with no check for empty or
            ' Nothing here.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.ConstituentOriginEditForm.LoadData(provider, recordId)
        End Function

#Region "Constituent Origin Edit Form"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Origin Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Allows for the editing of a constituent's origin."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
#End Region
    End Class
End Namespace
