' Workflow activity that loads the edit-form data for one constituent batch row. It passes a
' record ID and a web service provider to the ConstituentBatchRowEditForm5 client's LoadData and
' returns the ConstituentBatchRowEditForm5Data it gets back, which is the type the EditFormLoad
' base is closed over. Its other members only supply fixed catalog text: a name, a description and
' a record type.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm5 (Load)"), Designer(GetType(EditFormLoadDesigner)), GeneratedCodeAttribute("SyneTro", "2010.4.02.0")>  Public NotInheritable Class ConstituentBatchRowEditForm5Load
    Inherits EditFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm5Data)

    ''' <summary>
    ''' No checks happen here, so any recordId it receives, including an empty one, goes to LoadData
    ''' unchanged, and whatever LoadData returns or throws passes straight back.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm5Data
        Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm5.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' These three strings appear word for word in ConstituentBatchRowEditForm5Save, so changing
    ''' one side alone makes the two activities disagree.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Batch Row Edit Form 5"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit Dataform for Constituent batch records."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Batch Row"
        End Get
    End Property

End Class

End Namespace
