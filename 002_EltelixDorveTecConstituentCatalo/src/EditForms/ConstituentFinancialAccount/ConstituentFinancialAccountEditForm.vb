' Splits the editing of a constituent financial account into three workflow activities. One loads
' the account's form data for a record ID through the web service client, one copies bound
' argument values onto that data, and one represents the save step. All three are typed on the
' same form data class, so the object returned by the load activity can be passed to the assign
' and save activities. Only the load and assign classes add behavior; the save class supplies just
' its descriptive metadata.
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports EDF = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentFinancialAccount


Namespace EditForms.ConstituentFinancialAccount

''' <summary>
''' This dataform template is use to edit a constituent account.
''' </summary>
<Designer(GetType(EditFormSaveDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentFinancialAccountEditForm (Save)")> _
Public NotInheritable Class ConstituentFinancialAccountEditFormSave
    Inherits EditFormSave(Of EDF.ConstituentFinancialAccountEditFormData)

    ''' <summary>
    ''' These strings match those of the load class below; keeping them identical keeps both
    ''' activities described as the same form.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Financial Account Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is use to edit a constituent account."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Financial Account"
        End Get
    End Property

End Class
''' <summary>
''' This dataform template is use to edit a constituent account.
''' </summary>
<Designer(GetType(EditFormLoadDesigner))> _
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentFinancialAccountEditForm (Load)")> _
Public NotInheritable Class ConstituentFinancialAccountEditFormLoad
    Inherits EditFormLoad(Of EDF.ConstituentFinancialAccountEditFormData)

    ''' <summary>
    ''' Passes the given provider and recordId to the client's static LoadData and returns the
    ''' result unchanged; context is not used.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EDF.ConstituentFinancialAccountEditFormData
        Dim fd As EDF.ConstituentFinancialAccountEditFormData
        fd = EDF.ConstituentFinancialAccountEditForm.LoadData(provider, recordId)
        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Constituent Financial Account Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is use to edit a constituent account."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Financial Account"
        End Get
    End Property
End Class

''' <summary>
''' Sets the four account fields below on whatever form data instance it is handed; it does not load
''' or save anything itself.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentFinancialAccountEditForm (Assign Values)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentFinancialAccountEditFormAssignValues
    Inherits FormDataAssignValues(Of EDF.ConstituentFinancialAccountEditFormData)

    ''' <summary>
    ''' A nullable Guid, so a bound expression can clear the institution reference by yielding
    ''' Nothing.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property FINANCIALINSTITUTIONID As InArgument(Of Guid?)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property ACCOUNTNUMBER As InArgument(Of String)
    ''' <summary>
    ''' Account type and EFT status use enumerations nested in the form data class, so bound values
    ''' go into the fields with no conversion.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property ACCOUNTTYPE As InArgument(Of EDF.ConstituentFinancialAccountEditFormData.ACCOUNTTYPEVALUES)
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public Property EFTSTATUSCODE As InArgument(Of EDF.ConstituentFinancialAccountEditFormData.EFTSTATUSCODEVALUES)

    ''' <summary>
    ''' An argument is copied only when it has an expression. For example, binding just
    ''' ACCOUNTNUMBER to a new string changes fd.ACCOUNTNUMBER, while FINANCIALINSTITUTIONID,
    ''' ACCOUNTTYPE and EFTSTATUSCODE keep their prior values.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EDF.ConstituentFinancialAccountEditFormData)
        Dim a As Activity

        a = FINANCIALINSTITUTIONID.Expression
        If (a IsNot Nothing) Then fd.FINANCIALINSTITUTIONID = FINANCIALINSTITUTIONID.Get(context)

        a = ACCOUNTNUMBER.Expression
        If (a IsNot Nothing) Then fd.ACCOUNTNUMBER = ACCOUNTNUMBER.Get(context)

        a = ACCOUNTTYPE.Expression
        If (a IsNot Nothing) Then fd.ACCOUNTTYPE = ACCOUNTTYPE.Get(context)

        a = EFTSTATUSCODE.Expression
        ' Each field is set independently, so the order of these steps does not change the result.
        If (a IsNot Nothing) Then fd.EFTSTATUSCODE = EFTSTATUSCODE.Get(context)

    End Sub
End Class

End Namespace
