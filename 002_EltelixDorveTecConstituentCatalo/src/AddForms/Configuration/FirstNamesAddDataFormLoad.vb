' Provides a load-only workflow activity for the first-names configuration add form. It returns
' the form data built by the web API client's FirstNamesAddDataForm.LoadData. Unlike the board
' member and interaction batch loaders, it passes no context record id to LoadData. Its context
' record type is an empty string.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Configuration

Namespace AddForms.Configuration
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "FirstNamesAddDataForm (Load)")>
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))>
    Public NotInheritable Class FirstNamesAddDataFormLoad
        Inherits AddFormLoad(Of FirstNamesAddDataFormData)

        ''' <summary>
        ''' This method returns the result of the <see cref="FirstNamesAddDataForm"/> class 
        ''' static <see cref="FirstNamesAddDataForm.LoadData(DorveTecWebServiceProvider)"/> method.
        ''' </summary>
        ''' <param name="context">The <see cref="CodeActivityContext"/> object for the activity.</param>
        ''' <param name="provider">The <see cref="DorveTecWebServiceProvider"/> object.</param>
        ''' <returns>The result from <see cref="FirstNamesAddDataForm.LoadData(DorveTecWebServiceProvider)"/>.</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As FirstNamesAddDataFormData
            ' Only provider is forwarded. contextRecordId and context are accepted to satisfy the
            ' override signature but are ignored, so whatever value is passed for them has no
            ' effect on the loaded data.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Configuration.FirstNamesAddDataForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "First Names Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add a first name and the gender that will be associated with that first name"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Configuration"
            End Get
        End Property

        ''' <summary>
        ''' Returns an empty string where the other forms name Batch or Constituent. This fits with
        ''' LoadData being called without a context record id.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

    End Class

End Namespace
