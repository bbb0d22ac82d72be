' Exposes one constituent batch row edit form to workflows as two toolbox activities, one that
' saves and one that loads, both typed on ConstituentBatchRowEditForm8Data. The load activity
' fetches a record's form data through the web service provider it is given, and the save
' activity's behaviour comes from its base class. Both carry the same catalog name, description
' and record type.
Imports System.CodeDom.Compiler
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.ConstituentBatchRow

    ''' <summary>
    ''' The attributes set the toolbox icon resource, the toolbox label and the workflow designer;
    ''' beyond the three metadata values below, all save behaviour is inherited from EditFormSave.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowEditForm8 (Save)")> _
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class ConstituentBatchRowEditForm8Save
        Inherits EditFormSave(Of ConstituentBatchRowEditForm8Data)

        ''' <summary>
        ''' These strings match the Load activity's values, so editing one class without the other
        ''' makes the two activities report different form specs.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Edit Form 8"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit Dataform for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

    End Class


    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentBatchRowEditForm8 (Load)")> _
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class ConstituentBatchRowEditForm8Load
        Inherits EditFormLoad(Of ConstituentBatchRowEditForm8Data)

        ''' <summary>
        ''' Passes the provider and record ID straight to LoadData and returns its result unchanged,
        ''' with no null check or catch, so whatever LoadData returns or throws reaches the caller.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentBatchRowEditForm8Data
            Dim editformData As ConstituentBatchRowEditForm8Data
            editformData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow.ConstituentBatchRowEditForm8.LoadData(provider, recordId)
            Return editformData
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Edit Form 8"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit Dataform for Constituent batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Batch Row"
            End Get
        End Property

    End Class


End Namespace
