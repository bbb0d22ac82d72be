' Wraps the load of a constituent's first and last name as a sealed workflow activity on
' ViewFormLoad, supplying the data type, the fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.Constituent

Namespace ViewForms.Constituent

    <Designer(GetType(ViewFormLoadDesigner))>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituentFirstNameLastNameViewForm (Load)")>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    Public NotInheritable Class ConstituentFirstNameLastNameViewFormLoad
        Inherits ViewFormLoad(Of ConstituentFirstNameLastNameViewFormData)

        ''' <summary>
        ''' Only provider and recordId matter here; context is ignored, and
        ''' ConstituentFirstNameLastNameViewForm.LoadData's result or exception passes through
        ''' untouched.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentFirstNameLastNameViewFormData
            Return ConstituentFirstNameLastNameViewForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' These literals are the only catalog metadata this class contributes; they do not affect
        ''' the load itself.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent First Name Last Name View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template displays a constituent's first name and last name."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' Same "Constituent" record type as its siblings.
                Return "Constituent"
            End Get
        End Property
    End Class

End Namespace
