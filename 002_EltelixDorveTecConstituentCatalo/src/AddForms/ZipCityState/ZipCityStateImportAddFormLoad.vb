' Loads the ZipCityState import add form's data through the web service provider and reports the
' catalog metadata for this workflow activity. ExecuteDataFormLoad passes the provider to the web
' API client's ZipCityStateImportAddForm.LoadData and returns that result. The four read-only
' properties return fixed strings for the spec name, description, record type and context record
' type. None of these properties depends on state, so they give the same values on every call.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ZipCityState


Namespace AddForms.ZipCityState
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ZipCityStateImportAddForm (Load)")> _
    <System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    Public NotInheritable Class ZipCityStateImportAddFormLoad
        Inherits AddFormLoad(Of ZipCityStateImportAddFormData)

        ''' <summary>
        ''' Only the provider is forwarded to LoadData, so the loaded data does not vary with
        ''' contextRecordId.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As System.String) As ZipCityStateImportAddFormData
            ' The object built by the web API client is returned unchanged, with no fields
            ' adjusted here.
            Dim fd As ZipCityStateImportAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ZipCityState.ZipCityStateImportAddForm.LoadData(provider)
            Return fd
        End Function


        ''' <summary>
        ''' Catalog specification name
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' This spec name differs from the toolbox caption in the class attribute, so
                ' changing one does not change the other.
                Return "ZipCityState Import Add Form"
            End Get
        End Property

        ''' <summary>
        ''' Catalog specification description
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' The description names the ZIPCITYSTATE table as the import target.
                Return "Imports data into the ZIPCITYSTATE table."
            End Get
        End Property

        ''' <summary>
        ''' Catalog record type.  Should be a general name like "Constituent", "Event", "Donation", "Grant".
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>auto-generated</remarks>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' The record type is written with spaces, unlike the ZipCityState spelling used in
                ' the type names.
                Return "Zip City State"
            End Get
        End Property

        '''<summary>
        ''' Catalog context record type for this add form.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' The context record type is an empty string rather than Nothing.
                Return ""
            End Get
        End Property


    End Class
End Namespace
