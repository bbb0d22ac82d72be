Option Strict On : Option Explicit On
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.NameFormat


Namespace AddForms.NameFormat

        ''' <summary>
        ''' This activity contains the data form functionality to display information to a user
        ''' and save the record. Debug this activity to open the data form in the test area.
        ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentNameFormatAddForm (Save)")> _
    <System.ComponentModel.Designer(GetType(AddFormSaveDesigner))> _
    Public NotInheritable Class ConstituentNameFormatAddFormSave
        Inherits AddFormSave(Of ConstituentNameFormatAddFormData)

        ''' <summary>
        ''' The Save and Load activities in this file describe the same form, so their four catalog
        ''' strings match. Change them together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Name Format Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform adds a name format for a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Name Format"
            End Get
        End Property

        ''' <summary>
        ''' Name formats are added in the context of a Constituent record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This activity contains the data form functionality to display 
    ''' information on a user's screen. This template can be used to create
    ''' both add and edit forms per your requirements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentNameFormatAddForm (Load)")> _
    <System.ComponentModel.Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class ConstituentNameFormatAddFormLoad
        Inherits AddFormLoad(Of ConstituentNameFormatAddFormData)

        ''' <summary>
        ''' Allows the activity to set default values for the new object.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As ConstituentNameFormatAddFormData
            ' No qualification is needed here, because every activity class in this namespace
            ' carries a Save, Load or AssignValues suffix. The imported client class name
            ' therefore does not collide. contextRecordId is passed on unchanged.
            Dim fd As ConstituentNameFormatAddFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.NameFormat.ConstituentNameFormatAddForm.LoadData(provider, contextRecordId)
            Return fd
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Name Format Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform adds a name format for a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Name Format"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class

        ''' <summary>
        ''' This activity (NOT DATA FORM) assigns values from activity inputs
        ''' to <see cref="ConstituentNameFormatAddFormData" /> and returns it. Used to assign values from one data form to another.
        ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentNameFormatAddForm (Assign Values)")> _
    Public NotInheritable Class ConstituentNameFormatAddFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentNameFormatAddFormData)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property NAMEFORMATFUNCTIONID As InArgument(Of System.Nullable(Of System.Guid))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property NAMEFORMATTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property PRIMARYADDRESSEE As InArgument(Of System.Nullable(Of Boolean))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property PRIMARYSALUTATION As InArgument(Of System.Nullable(Of Boolean))
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property CUSTOMNAME As InArgument(Of String)
                ''' <summary>
        ''' Input argument for passing values into the data form.
        ''' </summary>
        Public Property SITEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Only inputs with a bound expression overwrite fd. Unbound inputs keep the value fd
        ''' already holds, so one form's data can be partly copied into another.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As ConstituentNameFormatAddFormData)
            With NAMEFORMATFUNCTIONID
                ' Every input except CUSTOMNAME is nullable. A bound expression that yields
                ' Nothing clears that field in fd instead of keeping its earlier value.
                If Not .Expression Is Nothing Then fd.NAMEFORMATFUNCTIONID = .Get(context)
            End With
            With NAMEFORMATTYPECODEID
                If Not .Expression Is Nothing Then fd.NAMEFORMATTYPECODEID = .Get(context)
            End With
            With PRIMARYADDRESSEE
                ' PRIMARYADDRESSEE and PRIMARYSALUTATION are nullable Booleans, so a bound input
                ' can write True, False or Nothing. Each is assigned independently of the other.
                If Not .Expression Is Nothing Then fd.PRIMARYADDRESSEE = .Get(context)
            End With
            With PRIMARYSALUTATION
                If Not .Expression Is Nothing Then fd.PRIMARYSALUTATION = .Get(context)
            End With
            With CUSTOMNAME
                ' CUSTOMNAME is copied as given. A bound expression returning Nothing or an empty
                ' string replaces any existing custom name.
                If Not .Expression Is Nothing Then fd.CUSTOMNAME = .Get(context)
            End With
            With SITEID
                If Not .Expression Is Nothing Then fd.SITEID = .Get(context)
            End With

        End Sub
    End Class

End Namespace
