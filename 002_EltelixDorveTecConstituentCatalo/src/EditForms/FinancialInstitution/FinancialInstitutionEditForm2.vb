' Exposes Financial Institution Edit Form 2 as a workflow activity whose fourteen InArgument
' properties can each be bound to an expression in the designer. AssignValuesToFormData copies
' only the bound arguments onto a FinancialInstitutionEditForm2Data object. ExecuteDataFormLoad
' fetches that object for a record id through the web-API client. The spec-data properties return
' fixed strings that name the catalog form and its record type.
' FinancialInstitutionEditForm2AssignValues repeats the same properties and copy logic, so the two
' lists must change together.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution

Namespace EditForms.FinancialInstitution
    ''' <summary>
    ''' The toolbox attribute supplies the icon resource and display name shown in the workflow
    ''' designer, and the Designer attribute picks the designer used to edit this activity.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FinancialInstitutionEditForm2")>
    <Designer(GetType(EditFormDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class FinancialInstitutionEditForm2
        Inherits EditForm(Of FinancialInstitutionEditForm2Data)

        ''' <summary>
        ''' Each InArgument maps by identical name onto one field of
        ''' FinancialInstitutionEditForm2Data. Adding a field means adding a property here, a
        ''' matching If block below, and the same pair in FinancialInstitutionEditForm2AssignValues.
        ''' </summary>
        Public Property FINANCIALINSTITUTION As InArgument(Of String)

        Public Property BRANCHNAME As InArgument(Of String)

        Public Property ROUTINGNUMBER As InArgument(Of String)

        Public Property ISSPONSORINGINSTITUTION As InArgument(Of Nullable(Of Boolean))

        Public Property ACCOUNTNAME As InArgument(Of String)

        Public Property ACCOUNTNUMBER As InArgument(Of String)

        Public Property USERNUMBER As InArgument(Of String)

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        Public Property STATEID As InArgument(Of Nullable(Of Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property PHONENUMBER As InArgument(Of String)

        Public Property SORTCODE As InArgument(Of String)

        ''' <summary>
        ''' Only arguments bound to an expression are evaluated, so unbound ones leave the matching
        ''' fd field as it already was. A bound expression that yields Nothing still overwrites, so
        ''' binding CITY to Nothing clears fd.CITY rather than keeping it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As FinancialInstitutionEditForm2Data)

            If FINANCIALINSTITUTION.Expression IsNot Nothing Then
                fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)
            End If
            If BRANCHNAME.Expression IsNot Nothing Then
                fd.BRANCHNAME = BRANCHNAME.Get(context)
            End If
            If ROUTINGNUMBER.Expression IsNot Nothing Then
                fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)
            End If
            ' For this Nullable(Of Boolean), a bound expression returning Nothing leaves the field
            ' with no value, which is not the same as False.
            If ISSPONSORINGINSTITUTION.Expression IsNot Nothing Then
                fd.ISSPONSORINGINSTITUTION = ISSPONSORINGINSTITUTION.Get(context)
            End If
            If ACCOUNTNAME.Expression IsNot Nothing Then
                fd.ACCOUNTNAME = ACCOUNTNAME.Get(context)
            End If
            If ACCOUNTNUMBER.Expression IsNot Nothing Then
                fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)
            End If
            If USERNUMBER.Expression IsNot Nothing Then
                fd.USERNUMBER = USERNUMBER.Get(context)
            End If
            If ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            End If
            If CITY.Expression IsNot Nothing Then
                fd.CITY = CITY.Get(context)
            End If
            If STATEID.Expression IsNot Nothing Then
                fd.STATEID = STATEID.Get(context)
            End If
            If POSTCODE.Expression IsNot Nothing Then
                fd.POSTCODE = POSTCODE.Get(context)
            End If
            If COUNTRYID.Expression IsNot Nothing Then
                fd.COUNTRYID = COUNTRYID.Get(context)
            End If
            If PHONENUMBER.Expression IsNot Nothing Then
                fd.PHONENUMBER = PHONENUMBER.Get(context)
            End If
            If SORTCODE.Expression IsNot Nothing Then
                fd.SORTCODE = SORTCODE.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Passes the service provider and record id straight to the client's LoadData for this
        ''' form and returns its result unchanged; context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As FinancialInstitutionEditForm2Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm2.LoadData(provider, recordId)
        End Function


#Region "Spec Data"

        ''' <summary>
        ''' CatalogSpecName, CatalogSpecDescription and CatalogSpecRecordType give the form's fixed
        ''' catalog identity. The record type matches Edit Form 3's, so both forms address the same
        ''' kind of record.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Financial Institution Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a financial institution."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Financial Institution"
            End Get
        End Property

#End Region

    End Class

End Namespace
