' Defines four workflow activities for the add form that creates a smart query from an ad-hoc
' query, all working on AdHocQueryCreateSmartQueryAddDataFormData. The Load activity fetches
' initial form data through the web API client for a context record id. The AssignValues activity
' overwrites only the bound fields of a form data object. The Save activity adds nothing beyond
' catalog metadata to its AddFormSave base, while AdHocQueryCreateSmartQueryAddDataForm combines
' loading and assignment in one activity. The three classes that report catalog metadata return
' the same four strings, so those strings must be edited together.
#Region " Imports "

Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartQuery
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.SmartQuery

#Region "Activity: AdHocQueryCreateSmartQueryAddDataFormSave"

    ''' <summary>
    ''' Overrides only the four catalog properties; any saving behaviour comes from the AddFormSave
    ''' base.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AdHocQueryCreateSmartQueryAddDataForm (Save)")> _
    <Designer(GetType(AddFormSaveDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQueryCreateSmartQueryAddDataFormSave

        Inherits AddFormSave(Of AdHocQueryCreateSmartQueryAddDataFormData)


        ''' <summary>
        ''' These strings are repeated verbatim in the Load activity and the combined activity
        ''' below; changing them here alone would let the activities describe the same form
        ''' differently.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "AdHoc Query Create Smart Query Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form for creating a new smart query from an existing ad-hoc query."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Smart Query"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Ad-hoc Query"
            End Get
        End Property

    End Class

#End Region

#Region "Activity: AdHocQueryCreateSmartQueryAddDataFormLoad"

    ''' <summary>
    ''' Load-only activity that produces a form data object; it performs no argument assignment of
    ''' its own.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "AdHocQueryCreateSmartQueryAddDataForm (Load)")> _
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class AdHocQueryCreateSmartQueryAddDataFormLoad

        Inherits AddFormLoad(Of AdHocQueryCreateSmartQueryAddDataFormData)

        ''' <summary>
        ''' Global qualification is required because the combined activity
        ''' AdHocQueryCreateSmartQueryAddDataForm is declared in this same namespace. A member of
        ''' the namespace takes precedence over the imported client type, so the unqualified name
        ''' would bind to the activity, which has no LoadData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As AdHocQueryCreateSmartQueryAddDataFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartQuery.AdHocQueryCreateSmartQueryAddDataForm.LoadData(provider, contextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "AdHoc Query Create Smart Query Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form for creating a new smart query from an existing ad-hoc query."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Smart Query"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Ad-hoc Query"
            End Get
        End Property

    End Class

#End Region

#Region "Activity: AdHocQueryCreateSmartQueryAddDataFormAssignValues"

    ''' <summary>
    ''' Assign-only activity. It holds the same five arguments as the combined activity below, so
    ''' both lists must change together.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AdHocQueryCreateSmartQueryAddDataForm (Assign Values)")> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQueryCreateSmartQueryAddDataFormAssignValues

        Inherits FormDataAssignValues(Of AdHocQueryCreateSmartQueryAddDataFormData)
        Public Property PRIMARYKEYFIELD As InArgument(Of String)
        ''' <summary>
        ''' TYPEID and TYPE are separate arguments assigned independently, so nothing here keeps
        ''' them consistent with each other. TYPEID being Guid? lets a bound expression set it to
        ''' Nothing.
        ''' </summary>
        Public Property TYPEID As InArgument(Of Guid?)
        Public Property TYPE As InArgument(Of String)
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' A field is overwritten only when its argument has an expression. For example, binding
        ''' only NAME and DESCRIPTION changes those two fields and leaves PRIMARYKEYFIELD, TYPEID
        ''' and TYPE as they were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As AdHocQueryCreateSmartQueryAddDataFormData)

            If Not (PRIMARYKEYFIELD.Expression Is Nothing) Then fd.PRIMARYKEYFIELD = PRIMARYKEYFIELD.Get(context)
            If Not (TYPEID.Expression Is Nothing) Then fd.TYPEID = TYPEID.Get(context)
            If Not (TYPE.Expression Is Nothing) Then fd.TYPE = TYPE.Get(context)
            If Not (NAME.Expression Is Nothing) Then fd.NAME = NAME.Get(context)
            If Not (DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)

        End Sub

    End Class

#End Region

#Region "Activity: AdHocQueryCreateSmartQueryAddDataForm"

    ''' <summary>
    ''' Combines the Load and AssignValues behaviour in a single activity, using AddFormDesigner
    ''' rather than the Load or Save designers.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AdHocQueryCreateSmartQueryAddDataForm")> _
    <Designer(GetType(AddFormDesigner))> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQueryCreateSmartQueryAddDataForm

        Inherits AddForm(Of AdHocQueryCreateSmartQueryAddDataFormData)

        Public Property PRIMARYKEYFIELD As InArgument(Of String)
        Public Property TYPEID As InArgument(Of Guid?)
        Public Property TYPE As InArgument(Of String)
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' Identical to the assign-only activity above; unbound arguments keep the loaded or
        ''' existing field values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As AdHocQueryCreateSmartQueryAddDataFormData)

            If Not (PRIMARYKEYFIELD.Expression Is Nothing) Then fd.PRIMARYKEYFIELD = PRIMARYKEYFIELD.Get(context)
            If Not (TYPEID.Expression Is Nothing) Then fd.TYPEID = TYPEID.Get(context)
            If Not (TYPE.Expression Is Nothing) Then fd.TYPE = TYPE.Get(context)
            If Not (NAME.Expression Is Nothing) Then fd.NAME = NAME.Get(context)
            If Not (DESCRIPTION.Expression Is Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)

        End Sub

        ''' <summary>
        ''' Here the Global prefix is needed because, inside this class, its own name
        ''' AdHocQueryCreateSmartQueryAddDataForm would otherwise resolve to the activity class
        ''' itself.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As AdHocQueryCreateSmartQueryAddDataFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.SmartQuery.AdHocQueryCreateSmartQueryAddDataForm.LoadData(provider, contextRecordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "AdHoc Query Create Smart Query Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Data form for creating a new smart query from an existing ad-hoc query."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Smart Query"
            End Get
        End Property

        ''' <summary>
        ''' Fourth copy of the shared catalog metadata, which must match the Save and Load
        ''' activities.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Ad-hoc Query"
            End Get
        End Property

    End Class

#End Region

End Namespace
