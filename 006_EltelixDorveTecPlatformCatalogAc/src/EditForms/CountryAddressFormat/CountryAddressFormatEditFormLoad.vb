' Loads country address format form data for a record id as its own workflow step. It takes no
' field arguments and passes the provider and id to the client's LoadData.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CountryAddressFormat

Namespace EditForms.CountryAddressFormat

  <Global.System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner)),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CountryAddressFormatEditForm (Load)")>
         Public NotInheritable Class CountryAddressFormatEditFormLoad
        Inherits EditFormLoad(Of CountryAddressFormatEditFormData)

        ''' <summary>
        ''' Returns the client's result as is; the Global-qualified path points at the client class
        ''' in the WebApiClient namespace, which shares its name with the
        ''' CountryAddressFormatEditForm activity in this namespace.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, recordId As String) As CountryAddressFormatEditFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CountryAddressFormat.CountryAddressFormatEditForm.LoadData(provider, recordId)

        End Function

        ''' <summary>
        ''' Kept identical to the edit form's and the save activity's strings, so all three name one
        ''' spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Country Address Format Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit a country address format"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Country Address Format"
            End Get
        End Property
    End Class
End Namespace
