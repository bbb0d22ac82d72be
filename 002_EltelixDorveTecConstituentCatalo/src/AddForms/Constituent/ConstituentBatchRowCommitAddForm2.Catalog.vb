' Exposes one catalog add form as a pair of workflow activities: a Save activity and a Load
' activity, both typed on the same ConstituentBatchRowCommitAddForm2Data form data. Neither class
' has its own state; the base classes AddFormSave and AddFormLoad do the work. The subclasses only
' supply the catalog spec metadata and, for Load, the call that fetches the form's starting data
' through the web service provider.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent

Namespace AddForms.Constituent
    ''' <summary>
    ''' The attributes choose the designer and the toolbox icon and label shown for this activity.
    ''' Saving itself is inherited from AddFormSave, so this class adds only the four metadata
    ''' properties.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentBatchRowCommitAddForm2 (Save)")> _
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchRowCommitAddForm2Save
        Inherits AddFormSave(Of ConstituentBatchRowCommitAddForm2Data)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Commit Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a constituent record to the system from a given batch."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                ' An empty string is returned, not a record type. The Load class below returns the
                ' same value, so the two should be changed together.
                Return ""
            End Get
        End Property

    End Class

    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentBatchRowCommitAddForm2 (Load)")> _
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class ConstituentBatchRowCommitAddForm2Load
        Inherits AddFormLoad(Of ConstituentBatchRowCommitAddForm2Data)

        ''' <summary>
        ''' Passes only the provider to the client's LoadData. The activity context and
        ''' contextRecordId are not forwarded, so the loaded data does not depend on which record
        ''' the form was opened from.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentBatchRowCommitAddForm2Data
            Dim result As ConstituentBatchRowCommitAddForm2Data = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.ConstituentBatchRowCommitAddForm2.LoadData(provider)
            Return result
        End Function

        ''' <summary>
        ''' These four values repeat the Save class word for word. Editing one class without the
        ''' other would make the two activities describe the same form differently.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Batch Row Commit Add Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Adds a constituent record to the system from a given batch."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace
