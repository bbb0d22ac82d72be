' Workflow activities that copy values from workflow arguments into financial institution edit
' form data. FinancialInstitutionEditForm supplies ExecuteDataFormLoad, which loads through
' FinancialInstitutionEditForm.LoadData, and AssignValuesToFormData, which overlays bound
' arguments onto the form data it is given; the EditForm base decides when each of these runs.
' FinancialInstitutionEditFormAssignValues applies the same overlay to form data supplied through
' its FormDataAssignValues base. Both classes declare the same thirteen arguments and copy them
' the same way, so a field added to the form data must be added to both.
Imports System.Activities

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.FinancialInstitution

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "FinancialInstitutionEditForm")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
    Public NotInheritable Class FinancialInstitutionEditForm
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditFormData)

        ''' <summary>
        ''' Each argument matches a form data property of the same name and type; the nullable
        ''' Boolean and Guid types let a bound expression pass Nothing to clear a value.
        ''' </summary>
        Public Property FINANCIALINSTITUTION As InArgument(Of String)
        Public Property BRANCHNAME As InArgument(Of String)
        Public Property ROUTINGNUMBER As InArgument(Of String)
        Public Property ISSPONSORINGINSTITUTION As InArgument(Of Boolean?)
        Public Property ACCOUNTNAME As InArgument(Of String)
        Public Property ACCOUNTNUMBER As InArgument(Of String)
        Public Property USERNUMBER As InArgument(Of String)
        Public Property ADDRESSBLOCK As InArgument(Of String)
        Public Property CITY As InArgument(Of String)
        Public Property STATEID As InArgument(Of Guid?)
        Public Property POSTCODE As InArgument(Of String)
        Public Property COUNTRYID As InArgument(Of Guid?)
        Public Property PHONENUMBER As InArgument(Of String)

        ''' <summary>
        ''' Only arguments whose Expression is set are copied, so an unbound argument leaves the
        ''' form data's current value in place, while a bound expression that evaluates to Nothing
        ''' does overwrite it. For example, with only CITY bound to an expression yielding
        ''' "Springfield", fd.CITY becomes "Springfield" and the other twelve fields keep their
        ''' values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditFormData)

            ' The Expression check tests whether the argument is bound in the workflow definition,
            ' not whether its value is empty.
            If FINANCIALINSTITUTION.Expression IsNot Nothing Then

                fd.FINANCIALINSTITUTION = FINANCIALINSTITUTION.Get(context)

            End If


            If BRANCHNAME.Expression IsNot Nothing Then

                fd.BRANCHNAME = BRANCHNAME.Get(context)

            End If


            If ROUTINGNUMBER.Expression IsNot Nothing Then

                fd.ROUTINGNUMBER = ROUTINGNUMBER.Get(context)

            End If


            ' A bound expression yielding Nothing sets ISSPONSORINGINSTITUTION to Nothing rather
            ' than False.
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


            ' STATEID and COUNTRYID take Guid IDs, not names, and each is copied independently, so
            ' binding one does not update the other.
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


        End Sub

        ''' <summary>
        ''' Delegates to the web API client's shared LoadData with the provider and record ID from
        ''' the base class; the context argument is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.FinancialInstitution.FinancialInstitutionEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The catalog name, description and record type identify this activity's form; the
        ''' description and record type are the same as those of the second edit form's activities.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Financial Institution Edit Form"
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
    End Class


    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "FinancialInstitutionEditForm (Assign Values)")> _
    Public NotInheritable Class FinancialInstitutionEditFormAssignValues
        Inherits FormDataAssignValues(Of FinancialInstitutionEditFormData)

        Public Property FINANCIALINSTITUTION As InArgument(Of String)
        Public Property BRANCHNAME As InArgument(Of String)
        Public Property ROUTINGNUMBER As InArgument(Of String)
        Public Property ISSPONSORINGINSTITUTION As InArgument(Of Boolean?)
        Public Property ACCOUNTNAME As InArgument(Of String)
        Public Property ACCOUNTNUMBER As InArgument(Of String)
        Public Property USERNUMBER As InArgument(Of String)
        Public Property ADDRESSBLOCK As InArgument(Of String)
        Public Property CITY As InArgument(Of String)
        Public Property STATEID As InArgument(Of Guid?)
        Public Property POSTCODE As InArgument(Of String)
        Public Property COUNTRYID As InArgument(Of Guid?)
        Public Property PHONENUMBER As InArgument(Of String)

        ''' <summary>
        ''' Follows the same rule as FinancialInstitutionEditForm: an unbound argument leaves its
        ''' field untouched, and a bound one overwrites it, even with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As FinancialInstitutionEditFormData)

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


        End Sub
    End Class
End Namespace
