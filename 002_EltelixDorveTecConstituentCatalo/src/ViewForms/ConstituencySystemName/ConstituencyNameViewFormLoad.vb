' Wraps the Constituency Name view form load as a sealed workflow activity on ViewFormLoad,
' supplying the data type, the fetch call and constant catalog metadata.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.ConstituencySystemName

Namespace ViewForms.ConstituencySystemName

    <Designer(GetType(ViewFormLoadDesigner))>
    <GeneratedCode("SyneTro", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.viewdataformtemplatespecToolbox.png", "ConstituencyNameViewForm (Load)")>
    Public NotInheritable Class ConstituencyNameViewFormLoad
        Inherits ViewFormLoad(Of ConstituencyNameViewFormData)

        ''' <summary>
        ''' Override of the base load step; the workflow context is not read, and recordId goes to
        ''' LoadData without validation or exception handling.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituencyNameViewFormData
            Return ConstituencyNameViewForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The name, description and record type are constants, so every instance reports identical
        ''' catalog metadata.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituency Name View Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form displays summary information for the constituency criteria page."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' "Constituency System Name" is the only loader in this set with this record type.
                Return "Constituency System Name"
            End Get
        End Property
    End Class

End Namespace
