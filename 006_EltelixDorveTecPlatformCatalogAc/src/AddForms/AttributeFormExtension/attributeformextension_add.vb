' Defines the save, load and assign-values workflow activities for the attribute form extension
' add form, each bound to AttributeFormExtensionAddFormData. The load step gets its data from the
' web API client's LoadData through the provider, and the assign step then overwrites chosen
' fields from workflow arguments. The base classes decide when each override runs. Unlike the
' attribute category form, this file declares no combined activity.
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebApi

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeFormExtension

Namespace AddForms.AttributeFormExtension

    ''' <summary>
    ''' Save step: only catalog metadata is overridden. The name, description and record type
    ''' strings match those of the Load class below and have to be edited together.
    ''' </summary>
    <ComponentModel.Designer(GetType(AddFormSaveDesigner))>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AttributeFormExtensionAddForm (Save)")>
    <GeneratedCode("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class AttributeFormExtensionAddFormSave
        Inherits AddFormSave(Of AttributeFormExtensionAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Attribute Form Extension Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds the specified attribute categories to a data form."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Attribute Form Extension"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "AttributeFormExtensionAddForm (Load)")>
    <Designer(GetType(AddFormLoadDesigner))>
    <GeneratedCode("SyneTro", "2010.4.02.0")> _
    Public NotInheritable Class AttributeFormExtensionAddFormLoad
        Inherits AddFormLoad(Of AttributeFormExtensionAddFormData)

        ''' <summary>
        ''' Only the provider is passed to LoadData; context and contextRecordId go unused.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As AttributeFormExtensionAddFormData
            ' Global. resolves the name from the root namespace, so the call reaches the web API
            ' client's AttributeFormExtensionAddForm rather than a name looked up relative to this
            ' namespace.
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeFormExtension.AttributeFormExtensionAddForm.LoadData(provider)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Attribute Form Extension Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Adds the specified attribute categories to a data form."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Attribute Form Extension"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Assign step that exposes three arguments, one for each form data field it can write.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AttributeFormExtensionAddForm (Assign Values)")>
    <GeneratedCode("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class AttributeFormExtensionAddFormAssignValues
        Inherits FormDataAssignValues(Of AttributeFormExtensionAddFormData)

        Public Property EXTENDEDDATAFORMINSTANCEID As InArgument(Of System.Nullable(Of Guid))
        Public Property TABCAPTION As InArgument(Of String)
        ''' <summary>
        ''' RENDERSTYLE is a plain enum, not Nullable, so when bound it always writes a value and
        ''' cannot clear the field.
        ''' </summary>
        Public Property RENDERSTYLE As InArgument(Of AttributeFormExtensionAddFormData.RENDERSTYLEVALUES)

        ''' <summary>
        ''' Each field is written only if its argument's Expression is set; otherwise the loaded
        ''' value stays. A bound EXTENDEDDATAFORMINSTANCEID or TABCAPTION that evaluates to Nothing
        ''' clears that field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As AttributeFormExtensionAddFormData)
            If Me.EXTENDEDDATAFORMINSTANCEID.Expression IsNot Nothing Then fd.EXTENDEDDATAFORMINSTANCEID = Me.EXTENDEDDATAFORMINSTANCEID.Get(context)
            If Me.TABCAPTION.Expression IsNot Nothing Then fd.TABCAPTION = Me.TABCAPTION.Get(context)
            If Me.RENDERSTYLE.Expression IsNot Nothing Then fd.RENDERSTYLE = Me.RENDERSTYLE.Get(context)
        End Sub
    End Class


End Namespace
