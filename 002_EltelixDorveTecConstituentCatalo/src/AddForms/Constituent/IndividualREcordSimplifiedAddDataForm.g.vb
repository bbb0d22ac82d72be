Imports System
Imports System.Activities

Namespace AddForms.Constituent

'''<summary>
'''This dataform template is as used to add individual records with only basic individual information.
'''</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "IndividualREcordSimplifiedAddDataForm")>  _
<System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>  _
Public NotInheritable Class IndividualREcordSimplifiedAddDataForm
	Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualREcordSimplifiedAddDataFormData)

	Public Property LASTNAME() As InArgument(Of System.String)

	Public Property FIRSTNAME() As InArgument(Of System.String)

	Public Property MIDDLENAME() As InArgument(Of System.String)

	Public Property TITLECODEID() As InArgument(Of System.Nullable(Of System.Guid))

	Public Property SUFFIXCODEID() As InArgument(Of System.Nullable(Of System.Guid))

	Public Property TITLE2CODEID() As InArgument(Of System.Nullable(Of System.Guid))

	Public Property SUFFIX2CODEID() As InArgument(Of System.Nullable(Of System.Guid))

	Public Property NICKNAME() As InArgument(Of System.String)

	Public Property MAIDENNAME() As InArgument(Of System.String)

	Public Property GENDERCODE() As InArgument(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES)

	Public Property BIRTHDATE() As InArgument(Of FuzzyDate)

	Public Property SKIP_ADDING_SECURITYGROUPS() As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property SKIP_ADDING_SITES() As InArgument(Of System.Nullable(Of System.Boolean))

	Public Property INFOSOURCECODEID() As InArgument(Of System.Nullable(Of System.Guid))

	Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualREcordSimplifiedAddDataFormData)
        If (Not (Me.LASTNAME.Expression) Is Nothing) Then
            fd.LASTNAME = Me.LASTNAME.Get(context)
        End If

        If (Not (Me.FIRSTNAME.Expression) Is Nothing) Then
            fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        End If

        If (Not (Me.MIDDLENAME.Expression) Is Nothing) Then
            fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        End If

        If (Not (Me.TITLECODEID.Expression) Is Nothing) Then
            fd.TITLECODEID = Me.TITLECODEID.Get(context)
        End If

        If (Not (Me.SUFFIXCODEID.Expression) Is Nothing) Then
            fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        End If

        If (Not (Me.TITLE2CODEID.Expression) Is Nothing) Then
            fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
        End If

        If (Not (Me.SUFFIX2CODEID.Expression) Is Nothing) Then
            fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
        End If

        If (Not (Me.NICKNAME.Expression) Is Nothing) Then
            fd.NICKNAME = Me.NICKNAME.Get(context)
        End If

        If (Not (Me.MAIDENNAME.Expression) Is Nothing) Then
            fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        End If

        If (Not (Me.GENDERCODE.Expression) Is Nothing) Then
            fd.GENDERCODE = Me.GENDERCODE.Get(context)
        End If

        If (Not (Me.BIRTHDATE.Expression) Is Nothing) Then
            fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        End If

        If (Not (Me.SKIP_ADDING_SECURITYGROUPS.Expression) Is Nothing) Then
            fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
        End If

        If (Not (Me.SKIP_ADDING_SITES.Expression) Is Nothing) Then
            fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
        End If

        If (Not (Me.INFOSOURCECODEID.Expression) Is Nothing) Then
            fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
        End If

    End Sub
	Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualREcordSimplifiedAddDataFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualREcordSimplifiedAddDataForm.LoadData(provider)
    End Function
	Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Individual REcord Simplified Add Data Form"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is as used to add individual records with only basic individual information."
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property
    Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
        Get
            Return ""
        End Get
    End Property
End Class

End Namespace
