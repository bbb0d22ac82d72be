' Workflow activities for adding an interaction media link, all working on
' InteractionMediaLinkAddFormData. Unlike the category form, this form has a parent record of type
' "Interaction". Both load overrides therefore pass contextRecordId through to the web API
' client's LoadData along with the provider. The Save activity only overrides the catalog strings.
' The Assign Values and combined activities copy each bound argument onto the form data and leave
' unbound fields unchanged. The combined activity also performs the load.
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionMediaLink

Namespace AddForms.InteractionMediaLink

    ''' <summary>
    ''' Save InteractionMediaLinkAddForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMediaLinkAddForm (Save)"), _
     System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class InteractionMediaLinkAddFormSave
        Inherits AddFormSave(Of InteractionMediaLinkAddFormData)
        ''' <summary>
        ''' These four strings are duplicated in the Load and combined classes below and need to
        ''' stay identical across all three.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Media Link Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a interaction media link."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction Media Link"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' "Interaction" as the context record type tells the catalog that each new media
                ' link belongs to an interaction. It matches the contextRecordId that is forwarded
                ' to LoadData.
                Return "Interaction"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load InteractionMediaLinkAddForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "InteractionMediaLinkAddForm (Load)"), _
     System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class InteractionMediaLinkAddFormLoad
        Inherits AddFormLoad(Of InteractionMediaLinkAddFormData)
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As InteractionMediaLinkAddFormData
            ' Unlike the category form, contextRecordId is passed through unchanged to LoadData.
            ' The loaded data can therefore depend on which interaction the link is being added
            ' to. The result is returned as is, with no check for Nothing.
            Dim fd As InteractionMediaLinkAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionMediaLink.InteractionMediaLinkAddForm.LoadData(provider, contextRecordId)
            Return fd
        End Function
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Media Link Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a interaction media link."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction Media Link"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Generic Activity to set any/all writable properties on InteractionMediaLinkAddFormData
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionMediaLinkAddForm (Assign Values)")> _
    Public NotInheritable Class InteractionMediaLinkAddFormAssignValues
        Inherits FormDataAssignValues(Of InteractionMediaLinkAddFormData)
        ''' <summary>
        ''' The five arguments match the writable form data fields one for one: text for TITLE and
        ''' MEDIAURL, nullable DateTime for DATEENTERED, and nullable Guid for AUTHORID and
        ''' MEDIALINKTYPECODEID.
        ''' </summary>
        Public Property TITLE As System.Activities.InArgument(Of System.String)
        Public Property DATEENTERED As System.Activities.InArgument(Of Nullable(Of System.DateTime))
        Public Property MEDIAURL As System.Activities.InArgument(Of System.String)
        Public Property AUTHORID As System.Activities.InArgument(Of Nullable(Of System.Guid))
        Public Property MEDIALINKTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))
        ''' <summary>
        ''' Each field is copied only when its argument has a bound expression. For example, binding
        ''' only MEDIAURL and TITLE changes those two, while DATEENTERED, AUTHORID and
        ''' MEDIALINKTYPECODEID keep the values already in fd, such as those from a load.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionMediaLinkAddFormData)
            If Me.TITLE.Expression IsNot Nothing Then
                fd.TITLE = Me.TITLE.Get(context)
            End If
            ' Because DATEENTERED is nullable, a bound expression that yields Nothing clears the
            ' date instead of leaving it unchanged.
            If Me.DATEENTERED.Expression IsNot Nothing Then
                fd.DATEENTERED = Me.DATEENTERED.Get(context)
            End If
            If Me.MEDIAURL.Expression IsNot Nothing Then
                fd.MEDIAURL = Me.MEDIAURL.Get(context)
            End If
            ' AUTHORID and MEDIALINKTYPECODEID carry Guid identifiers. A bound expression that
            ' evaluates to Nothing sets them to Nothing.
            If Me.AUTHORID.Expression IsNot Nothing Then
                fd.AUTHORID = Me.AUTHORID.Get(context)
            End If
            If Me.MEDIALINKTYPECODEID.Expression IsNot Nothing Then
                fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
            End If

        End Sub
    End Class

    ''' <summary>
    ''' Combined Save and Load activity for InteractionMediaLinkAddForm dataform
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMediaLinkAddForm"), _
     System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class InteractionMediaLinkAddForm
        Inherits AddForm(Of InteractionMediaLinkAddFormData)
        ''' <summary>
        ''' The arguments and assignment method here repeat InteractionMediaLinkAddFormAssignValues
        ''' exactly. A change to the form data fields must be made in both places.
        ''' </summary>
        Public Property TITLE As System.Activities.InArgument(Of System.String)
        Public Property DATEENTERED As System.Activities.InArgument(Of Nullable(Of System.DateTime))
        Public Property MEDIAURL As System.Activities.InArgument(Of System.String)
        Public Property AUTHORID As System.Activities.InArgument(Of Nullable(Of System.Guid))
        Public Property MEDIALINKTYPECODEID As System.Activities.InArgument(Of Nullable(Of System.Guid))
        ''' <summary>
        ''' This uses the same bound-only copy rule as the Assign Values class, so the combined
        ''' activity can fill in just the fields the workflow author bound.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As InteractionMediaLinkAddFormData)
            If Me.TITLE.Expression IsNot Nothing Then
                fd.TITLE = Me.TITLE.Get(context)
            End If
            If Me.DATEENTERED.Expression IsNot Nothing Then
                fd.DATEENTERED = Me.DATEENTERED.Get(context)
            End If
            If Me.MEDIAURL.Expression IsNot Nothing Then
                fd.MEDIAURL = Me.MEDIAURL.Get(context)
            End If
            If Me.AUTHORID.Expression IsNot Nothing Then
                fd.AUTHORID = Me.AUTHORID.Get(context)
            End If
            If Me.MEDIALINKTYPECODEID.Expression IsNot Nothing Then
                fd.MEDIALINKTYPECODEID = Me.MEDIALINKTYPECODEID.Get(context)
            End If

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As InteractionMediaLinkAddFormData
            ' This is the same call as in the Load class, forwarding both the provider and
            ' contextRecordId to LoadData.
            Dim fd As InteractionMediaLinkAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.InteractionMediaLink.InteractionMediaLinkAddForm.LoadData(provider, contextRecordId)
            Return fd
        End Function
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Media Link Add Form"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add a interaction media link."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Interaction Media Link"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' This must agree with the Save and Load classes' context record type, which is
                ' also "Interaction".
                Return "Interaction"
            End Get
        End Property
    End Class

End Namespace
