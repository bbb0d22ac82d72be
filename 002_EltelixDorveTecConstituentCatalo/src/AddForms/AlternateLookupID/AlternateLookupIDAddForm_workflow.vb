' Workflow activities for the alternate lookup ID add form, built on AlternateLookupIDAddFormData.
' A Save activity adds only catalog spec strings, and a Load activity returns form data from the
' Web API client's LoadData. An Assign Values activity copies each of its two arguments into a
' form data object when an expression is bound to it. No combined add form class is declared here.
' The Save and Load classes return the same four catalog spec strings.
Option Strict On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler

Namespace AddForms.AlternateLookupID

    ''' <summary>
    ''' Save activity. It declares nothing but the catalog spec properties, so its behavior comes
    ''' from AddFormSave(Of AlternateLookupIDAddFormData).
    ''' </summary>
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AlternateLookupIDAddForm (Save)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class AlternateLookupIDAddFormSave
        Inherits AddFormSave(Of AlternateLookupIDAddFormData)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Alternate Lookup ID Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add an alternate lookup ID for a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' The record type here is Alternate Lookup ID rather than Alias, still with
                ' Constituent as the context record type.
                Return "Alternate Lookup ID"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Load activity, shown in the designer through AddFormLoadDesigner.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "AlternateLookupIDAddForm (Load)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class AlternateLookupIDAddFormLoad
        Inherits AddFormLoad(Of AlternateLookupIDAddFormData)

        ''' <summary>
        ''' The provider type is written with its full namespace because Eltelix.DorveTec.WebAPI is
        ''' not imported in this file.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As AlternateLookupIDAddFormData

            ' Returns the client's LoadData result unchanged; contextRecordId is forwarded as
            ' given, with no check for Nothing or an empty string.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID.AlternateLookupIDAddForm.LoadData(provider, contextRecordId)

        End Function

        ''' <summary>
        ''' These are the same strings as in the Save activity above, so the two must be kept in
        ''' step.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Alternate Lookup ID Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add an alternate lookup ID for a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alternate Lookup ID"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

    ' Derive From FormDataAssignValues
    ' Provide Generic Constraint <- System.Type of Form Data Specification (Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID.AlternateLookupIDAddFormData)
    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AlternateLookupIDAddForm (Assign Values)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AlternateLookupIDAddFormAssignValues
        Inherits FormDataAssignValues(Of AlternateLookupIDAddFormData)

        ' Define input arguments
        Public Property ALTERNATELOOKUPIDTYPECODEID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' The type code is a nullable Guid, so a bound expression can set it to Nothing; the ID
        ''' itself is a plain string.
        ''' </summary>
        Public Property ALTERNATELOOKUPID As InArgument(Of String)

        '***********************************************************
        ' Interface to CodeActivity to take arguments and assign to form data specification
        '***********************************************************
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As AlternateLookupIDAddFormData)

            ' Bound arguments only: with ALTERNATELOOKUPID bound to "A-100" and the type code
            ' unbound, only ALTERNATELOOKUPID changes and the type code keeps its prior value.
            If (Me.ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing) Then fd.ALTERNATELOOKUPIDTYPECODEID = Me.ALTERNATELOOKUPIDTYPECODEID.Get(context)

            ' A bound expression yielding Nothing or an empty string is written through as is,
            ' since only the binding is tested.
            If (Me.ALTERNATELOOKUPID.Expression IsNot Nothing) Then fd.ALTERNATELOOKUPID = Me.ALTERNATELOOKUPID.Get(context)

        End Sub

    End Class

End Namespace
