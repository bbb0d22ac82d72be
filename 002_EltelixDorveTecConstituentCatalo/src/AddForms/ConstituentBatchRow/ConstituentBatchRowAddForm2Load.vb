' Loads the starting data for the Constituent Batch Row add form as a workflow activity. The
' inherited AddFormLoad base is typed on ConstituentBatchRowAddForm2Data. This class overrides
' only the load step and four read-only catalog strings. The load step hands the web service
' provider and context record id to the web API client's LoadData. It returns whatever data object
' comes back.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow

Namespace AddForms.ConstituentBatchRow
    ''' <summary>
    ''' Load activity for add form 2
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                                                             "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentBatchRowAddForm2 (Load)")> _
    Public NotInheritable Class ConstituentBatchRowAddForm2Load

        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of ConstituentBatchRowAddForm2Data)

        ''' <summary>
        ''' Passes both arguments unchanged to the generated client and adds no validation or
        ''' mapping, so any failure or empty result from LoadData reaches the base activity as it
        ''' is.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentBatchRowAddForm2Data
            Dim data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentBatchRow.ConstituentBatchRowAddForm2.LoadData(provider, contextRecordId)

            Return data
        End Function

        ''' <summary>
        ''' These strings are the same as the ones in the matching Save activity, which keeps the
        ''' Load and Save activities describing one form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Add Dataform template for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

        ''' <summary>
        ''' The context record type is "Batch", while the record type is "Constituent Batch Row", so
        ''' the contextRecordId given to the load step belongs to a Batch record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property

    End Class
End Namespace
