' Workflow activity that edits a constituent's fundraiser date range record. ExecuteDataFormLoad
' fetches the record's current form data through the web API client by record ID.
' AssignValuesToFormData writes the DATEFROM and DATETO arguments into a form data object. The
' catalog properties return fixed strings that name the form and its record type.
Imports System
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Server
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FundraiserDateRange

Namespace EditForms.FundraiserDateRange
    ''' <summary>
    ''' This dataform template is used to edit a fundraiser constituency of a constituent.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FundraiserConstituencyEditForm")> _
    <Designer(GetType(EditFormDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FundraiserConstituencyEditForm
        Inherits EditForm(Of FundraiserConstituencyEditFormData)

        Public Property DATEFROM() As InArgument(Of System.Nullable(Of DateTime))

        Public Property DATETO() As InArgument(Of System.Nullable(Of DateTime))

        ''' <summary>
        ''' Copies an argument only when it is bound to an expression; an unbound argument leaves
        ''' fd's field as it was, while a bound one that evaluates to Nothing clears the nullable
        ''' date. For example, binding DATETO alone changes the end date and keeps the loaded start
        ''' date.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As FundraiserConstituencyEditFormData)
            If Me.DATEFROM.Expression IsNot Nothing Then fd.DATEFROM = Me.DATEFROM.Get(context)
            If Me.DATETO.Expression IsNot Nothing Then fd.DATETO = Me.DATETO.Get(context)
        End Sub


        ''' <summary>
        ''' Passes the provider and record ID unchanged to the web API client's LoadData for this
        ''' form and returns its result; context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As FundraiserConstituencyEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FundraiserDateRange.FundraiserConstituencyEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Fundraiser Constituency Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit a fundraiser constituency of a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Fundraiser Date Range"
            End Get
        End Property
    End Class
End Namespace
