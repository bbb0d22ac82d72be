' Provides a load-only workflow activity for the selection merge add form. It fetches starting
' SelectionMergeAddDataFormData through the web API client for a context record and takes no
' workflow arguments. Its load call and catalog spec text are the same as in
' SelectionMergeAddDataForm, so the two should be kept in step.
Option Strict On
Option Explicit On

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge

Namespace AddForms.SelectionMerge
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "SelectionMergeAddDataForm (Load)")>
    <Designer(GetType(AddFormLoadDesigner))>
    Public NotInheritable Class SelectionMergeAddDataFormLoad
        Inherits AddFormLoad(Of SelectionMergeAddDataFormData)

        ''' <summary>
        ''' Forwards both provider and contextRecordId to LoadData and returns the result unchanged,
        ''' so every field value comes from the client call.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As SelectionMergeAddDataFormData
            Dim data As SelectionMergeAddDataFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SelectionMerge.SelectionMergeAddDataForm.LoadData(provider, contextRecordId)
            Return data
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Selection Merge Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds a new Selection Merge"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Selection Merge"
            End Get
        End Property

        ''' <summary>
        ''' Record Type matches the contextRecordId that the load forwards. Keep this string equal
        ''' to the one on the other selection merge add activities.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Record Type"
            End Get
        End Property

    End Class
End Namespace
