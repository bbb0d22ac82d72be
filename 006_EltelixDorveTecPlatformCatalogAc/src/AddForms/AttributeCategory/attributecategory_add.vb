' Defines the workflow activities for the attribute category add form: a save step, a load step, a
' step that copies workflow arguments into the form data, and a combined activity that both copies
' and loads. All of them work on one AttributeCategoryAddFormData type. The load steps get that
' data from the web API client's LoadData through the provider, and the assign steps then fill it
' in field by field. The base classes decide when each override runs; this file supplies only the
' overrides and the catalog metadata strings.
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebApi

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeCategory

Namespace AddForms.AttributeCategory

    ''' <summary>
    ''' Save step: only catalog metadata is overridden on top of AddFormSave, and the base class
    ''' does the saving. Its name, description and record type strings are repeated word for word in
    ''' the Load and combined classes below, so editing one copy alone makes them report different
    ''' metadata.
    ''' </summary>
    <ComponentModel.Designer(GetType(AddFormSaveDesigner))>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeCategoryAddForm (Save)")>
    <GeneratedCode("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class AttributeCategoryAddFormSave
        Inherits AddFormSave(Of AttributeCategoryAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Attribute Category Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Data form for adding a new attribute category."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Attribute Category"
            End Get
        End Property
        ''' <summary>
        ''' Returns an empty string rather than a record type; the Load override below likewise
        ''' makes no use of its contextRecordId.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load step: produces the starting form data for a new attribute category.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "AttributeCategoryAddForm (Load)")>
    <Designer(GetType(AddFormLoadDesigner))>
    <GeneratedCode("SyneTro", "2010.4.02.0")> _
    Public NotInheritable Class AttributeCategoryAddFormLoad
        Inherits AddFormLoad(Of AttributeCategoryAddFormData)

        ''' <summary>
        ''' Only the provider is passed on; context and contextRecordId are ignored, so the result
        ''' depends on neither of them.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As AttributeCategoryAddFormData
            ' Global. makes the name resolve from the root namespace, so the call reaches the web
            ' API client's AttributeCategoryAddForm and not the activity class of the same name
            ' declared later in this namespace.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeCategory.AttributeCategoryAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Attribute Category Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Data form for adding a new attribute category."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Attribute Category"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Assign step: sets fields of form data that already exists from workflow arguments, with one
    ''' InArgument for each field it can write.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AttributeCategoryAddForm (Assign Values)")>
    <GeneratedCode("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class AttributeCategoryAddFormAssignValues
        Inherits FormDataAssignValues(Of AttributeCategoryAddFormData)

        ''' <summary>
        ''' Each property sets the field of the same name in AttributeCategoryAddFormData; the
        ''' Nullable wrappers let a bound Guid or Boolean expression yield Nothing.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property ATTRIBUTERECORDTYPEID As InArgument(Of System.Nullable(Of Guid))
        Public Property DATATYPECODE As InArgument(Of AttributeCategoryAddFormData.DATATYPECODEVALUES)
        Public Property CODETABLECATALOGID As InArgument(Of System.Nullable(Of Guid))
        Public Property ONLYALLOWONEPERRECORD As InArgument(Of System.Nullable(Of Boolean))
        Public Property CONSTITUENTSEARCHLISTCATALOGID As InArgument(Of System.Nullable(Of Guid))
        Public Property ATTRIBUTEGROUPCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' A field is written only when its argument's Expression is set, and an argument with no
        ''' expression leaves the value the form data already holds, such as a loaded default. A
        ''' bound argument that evaluates to Nothing still overwrites the field with Nothing, so
        ''' binding an empty value is not the same as leaving the argument unbound.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As AttributeCategoryAddFormData)
            If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
            If Me.ATTRIBUTERECORDTYPEID.Expression IsNot Nothing Then fd.ATTRIBUTERECORDTYPEID = Me.ATTRIBUTERECORDTYPEID.Get(context)
            ' DATATYPECODE is a plain enum, not Nullable, so when bound it always writes a value
            ' and can never clear the field.
            If Me.DATATYPECODE.Expression IsNot Nothing Then fd.DATATYPECODE = Me.DATATYPECODE.Get(context)
            If Me.CODETABLECATALOGID.Expression IsNot Nothing Then fd.CODETABLECATALOGID = Me.CODETABLECATALOGID.Get(context)
            If Me.ONLYALLOWONEPERRECORD.Expression IsNot Nothing Then fd.ONLYALLOWONEPERRECORD = Me.ONLYALLOWONEPERRECORD.Get(context)
            If Me.CONSTITUENTSEARCHLISTCATALOGID.Expression IsNot Nothing Then fd.CONSTITUENTSEARCHLISTCATALOGID = Me.CONSTITUENTSEARCHLISTCATALOGID.Get(context)
            If Me.ATTRIBUTEGROUPCODEID.Expression IsNot Nothing Then fd.ATTRIBUTEGROUPCODEID = Me.ATTRIBUTEGROUPCODEID.Get(context)
        End Sub
    End Class

    ''' <summary>Adds a new attribute category.</summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeCategoryAddForm")>
    <GeneratedCode("SyneTro", "2010.7.1.0")> _
    <ComponentModel.Designer(GetType(AddFormDesigner))>
    Public NotInheritable Class AttributeCategoryAddForm
        Inherits AddForm(Of AttributeCategoryAddFormData)

        ''' <summary>
        ''' Combined activity: it has the same seven arguments and the same assign and load
        ''' overrides as the separate Assign and Load classes above. A change to a field or to the
        ''' load call has to be repeated there to keep both paths in step.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property ATTRIBUTERECORDTYPEID As InArgument(Of System.Nullable(Of Guid))
        Public Property DATATYPECODE As InArgument(Of AttributeCategoryAddFormData.DATATYPECODEVALUES)
        Public Property CODETABLECATALOGID As InArgument(Of System.Nullable(Of Guid))
        Public Property ONLYALLOWONEPERRECORD As InArgument(Of System.Nullable(Of Boolean))
        Public Property CONSTITUENTSEARCHLISTCATALOGID As InArgument(Of System.Nullable(Of Guid))
        Public Property ATTRIBUTEGROUPCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Same copying rule as the Assign step: only arguments with an expression are written.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As AttributeCategoryAddFormData)
            If Me.NAME.Expression IsNot Nothing Then fd.NAME = Me.NAME.Get(context)
            If Me.ATTRIBUTERECORDTYPEID.Expression IsNot Nothing Then fd.ATTRIBUTERECORDTYPEID = Me.ATTRIBUTERECORDTYPEID.Get(context)
            If Me.DATATYPECODE.Expression IsNot Nothing Then fd.DATATYPECODE = Me.DATATYPECODE.Get(context)
            If Me.CODETABLECATALOGID.Expression IsNot Nothing Then fd.CODETABLECATALOGID = Me.CODETABLECATALOGID.Get(context)
            If Me.ONLYALLOWONEPERRECORD.Expression IsNot Nothing Then fd.ONLYALLOWONEPERRECORD = Me.ONLYALLOWONEPERRECORD.Get(context)
            If Me.CONSTITUENTSEARCHLISTCATALOGID.Expression IsNot Nothing Then fd.CONSTITUENTSEARCHLISTCATALOGID = Me.CONSTITUENTSEARCHLISTCATALOGID.Get(context)
            If Me.ATTRIBUTEGROUPCODEID.Expression IsNot Nothing Then fd.ATTRIBUTEGROUPCODEID = Me.ATTRIBUTEGROUPCODEID.Get(context)
        End Sub

        ''' <summary>
        ''' Matches the Load step's override, including the Global. qualification that avoids this
        ''' class's own name.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As AttributeCategoryAddFormData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeCategory.AttributeCategoryAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Attribute Category Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Data form for adding a new attribute category."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Attribute Category"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

End Namespace
