' Provides a workflow activity that writes values into a FinancialInstitutionEditForm2Data object
' and does not load it. Each InArgument that is bound in the designer is evaluated and copied onto
' the field with the same name. It carries the same fourteen properties and copy logic as
' FinancialInstitutionEditForm2, but it has no load method and no spec data. It takes no record
' id.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution

Namespace EditForms.FinancialInstitution
    ''' <summary>
    ''' The display name marks this as the Assign Values variant of Edit Form 2 in the designer
    ''' toolbox.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FinancialInstitutionEditForm2 (Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class FinancialInstitutionEditForm2AssignValues
        Inherits FormDataAssignValues(Of FinancialInstitutionEditForm2Data)

        Public Property FINANCIALINSTITUTION As InArgument(Of String)

        Public Property BRANCHNAME As InArgument(Of String)

        Public Property ROUTINGNUMBER As InArgument(Of String)

        Public Property ISSPONSORINGINSTITUTION As InArgument(Of Nullable(Of Boolean))

        Public Property ACCOUNTNAME As InArgument(Of String)

        Public Property ACCOUNTNUMBER As InArgument(Of String)

        Public Property USERNUMBER As InArgument(Of String)

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        ''' <summary>
        ''' STATEID and COUNTRYID are nullable Guids, so a bound expression can set them to no value
        ''' as well as to an id.
        ''' </summary>
        Public Property STATEID As InArgument(Of Nullable(Of Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))

        Public Property PHONENUMBER As InArgument(Of String)

        Public Property SORTCODE As InArgument(Of String)

        ''' <summary>
        ''' Fields whose argument has no bound expression are skipped and keep their current value.
        ''' A bound expression is evaluated against context at run time, and its result, including
        ''' Nothing, replaces the field. Keep this list in step with
        ''' FinancialInstitutionEditForm2.AssignValuesToFormData so both activities treat the form
        ''' data alike.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As FinancialInstitutionEditForm2Data)

            If FINANCIALINSTITUTION.Expression IsNot Nothing Then
                fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)
            End If
            If BRANCHNAME.Expression IsNot Nothing Then
                fd.BRANCHNAME = BRANCHNAME.Get(context)
            End If
            If ROUTINGNUMBER.Expression IsNot Nothing Then
                fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)
            End If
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
    End Class

End Namespace
