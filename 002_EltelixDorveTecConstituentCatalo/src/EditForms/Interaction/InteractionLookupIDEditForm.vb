' Defines four workflow activities over the same InteractionLookupIDEditFormData type for editing
' an interaction's lookup ID. The Save activity only supplies catalog metadata. The Load activity
' fetches current form data by record ID. The Assign Values activity writes a LOOKUPID argument
' into a form data object, and the combined activity does both the load and the assignment.
' Because every activity uses the same data type, form data produced by one can be handed to
' another. Each activity that overrides the catalog properties returns the same name, description
' and record type strings.
Imports System
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction

Namespace EditForms.Interaction
    ''' <summary>
    ''' This data form template allows editing of an interaction's lookup ID.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionLookupIDEditForm (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionLookupIDEditFormSave
        Inherits EditFormSave(Of InteractionLookupIDEditFormData)

        ''' <summary>
        ''' The Save activity overrides only these catalog strings, and they are identical to those
        ''' of the Load and combined activities below.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Lookup ID Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows editing of an interaction's lookup ID."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


    ''' <summary>
    ''' This data form template allows editing of an interaction's lookup ID.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionLookupIDEditForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class InteractionLookupIDEditFormLoad
        Inherits EditFormLoad(Of InteractionLookupIDEditFormData)

        ''' <summary>
        ''' Fetches data only; no values are assigned here, so the returned form data is exactly
        ''' what LoadData produced for recordId.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionLookupIDEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionLookupIDEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Lookup ID Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows editing of an interaction's lookup ID."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This data form template allows editing of an interaction's lookup ID.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionLookupIDEditForm (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionLookupIDEditFormAssignValues
        Inherits FormDataAssignValues(Of InteractionLookupIDEditFormData)

        ''' <summary>
        ''' Lookup ID to write; a bound expression that yields Nothing or an empty string is copied
        ''' as is, with no trimming or validation in this class.
        ''' </summary>
        Public Property LOOKUPID() As InArgument(Of System.String)

        ''' <summary>
        ''' Only a bound argument overwrites fd.LOOKUPID; with LOOKUPID unbound, fd comes out
        ''' unchanged. This activity overrides none of the catalog properties, unlike the other
        ''' three.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionLookupIDEditFormData)
            If Me.LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = Me.LOOKUPID.Get(context)
        End Sub

    End Class

    ''' <summary>
    ''' This data form template allows editing of an interaction's lookup ID.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionLookupIDEditForm")> _
    <Designer(GetType(EditFormDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionLookupIDEditForm
        Inherits EditForm(Of InteractionLookupIDEditFormData)

        ''' <summary>
        ''' Same argument name and type as in the Assign Values activity, so the combined activity
        ''' accepts the same binding.
        ''' </summary>
        Public Property LOOKUPID() As InArgument(Of System.String)

        ''' <summary>
        ''' Same logic as the Assign Values activity; a change to which fields are copied has to be
        ''' made in both classes to keep them consistent.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As InteractionLookupIDEditFormData)
            If Me.LOOKUPID.Expression IsNot Nothing Then fd.LOOKUPID = Me.LOOKUPID.Get(context)
        End Sub

        ''' <summary>
        ''' Same client call as the Load activity, so for a given record ID both start from the same
        ''' data.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionLookupIDEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionLookupIDEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Lookup ID Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This data form template allows editing of an interaction's lookup ID."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


End Namespace
