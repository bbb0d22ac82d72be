' Two workflow activities for one edit data form, sharing the data type
' ConstituentBatchRowEditForm2Data: a Save activity and a Load activity. The Save activity adds
' only catalog metadata to EditFormSave. The Load activity fetches the form's data through the web
' API client's LoadData. Both report the same spec name, description and record type.
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities


Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' The toolbox attribute names an embedded icon resource and a display label, and the Designer
    ''' attribute picks the designer used for this activity.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm2 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchRowEditForm2Save
        Inherits EditFormSave(Of ConstituentBatchRowEditForm2Data)
        ''' <summary>
        ''' These three metadata strings are word for word the same as those the Load class returns.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Edit Form 2"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit Dataform template for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property
    End Class

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm2 (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class ConstituentBatchRowEditForm2Load
        Inherits EditFormLoad(Of ConstituentBatchRowEditForm2Data)

        ''' <summary>
        ''' The base EditFormLoad supplies the web service provider and the record ID, and the
        ''' return value is whatever this override produces.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, _
                                                       ByVal provider As DorveTecWebServiceProvider, _
                                                       ByVal recordId As System.String) _
                                                       As ConstituentBatchRowEditForm2Data

            ' Loading goes wholly to the client LoadData call, named with Global to avoid clashing
            ' with this namespace. Nothing here checks its result or catches its exceptions, so
            ' both pass straight to the caller.
            Dim result = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm2.LoadData(provider, recordId)

            Return result
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Edit Form 2"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit Dataform template for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

    End Class

End Namespace
