' Exposes the catalog's organization add form as two workflow activities, a Save step and a Load
' step, both bound to OrganizationAddFormData. Loading obtains that data object from the web API
' client's OrganizationAddForm.LoadData using only the web service provider. Neither class
' declares workflow arguments, so this code sets no field of the data object. Both classes report
' the same fixed catalog name, description and record types.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Constituent

    ''' <summary>
    ''' Save step; apart from the catalog metadata, its run-time behaviour comes from AddFormSave.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationAddForm (Save)"),
     Designer(GetType(AddFormSaveDesigner)),
     GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class OrganizationAddFormSave
        Inherits AddFormSave(Of OrganizationAddFormData)

#Region " Class Attributes "

        ''' <summary>
        ''' Repeated word for word in the Load class below; edit both copies together, or the two
        ''' activities will name the form differently.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add organizations, including biographical, constituency and contact information."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' Empty context record type, in line with the load call, which takes no context record id.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

#End Region

    End Class

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "OrganizationAddForm (Load)"),
     Designer(GetType(AddFormLoadDesigner)),
     GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    Public NotInheritable Class OrganizationAddFormLoad
        Inherits AddFormLoad(Of OrganizationAddFormData)

#Region " Class Attributes "

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Organization Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add organizations, including biographical, constituency and contact information."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Returns whatever LoadData yields for the provider; context and contextRecordId are not
        ''' passed on.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As OrganizationAddFormData
            Dim result As OrganizationAddFormData
            result = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationAddForm.LoadData(provider)

            Return result
        End Function

    End Class

End Namespace
