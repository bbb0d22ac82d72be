' Workflow activity that adds an email address to a constituent record through the web API client.
' ExecuteDataFormLoad asks the client's EmailAddressAddForm.LoadData for an
' EmailAddressAddFormData, using the provider and the context record ID. AssignValuesToFormData
' writes the activity's bound input arguments into the form data object it is handed. The four
' CatalogSpec properties return fixed text naming the catalog form, its description, its record
' type and its Constituent context record type. The toolbox and designer attributes set how it
' appears in a workflow designer.
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress

Namespace AddForms.EmailAddress

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
    "EmailAddressAddForm"), _
    System.ComponentModel.Designer(GetType(AddFormDesigner))> _
    Public NotInheritable Class EmailAddressAddForm
        Inherits AddForm(Of EmailAddressAddFormData)

        ''' <summary>
        ''' Each property is an optional workflow input. An unbound one leaves the matching form
        ''' data field as it was, while one bound to an expression that yields Nothing clears that
        ''' field.
        ''' </summary>
        Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
        
        Public Property EMAILADDRESS As InArgument(Of String)
        
        Public Property [PRIMARY] As InArgument(Of Boolean?)
        
        Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of Boolean?)
        
        Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of Boolean?)
        
        Public Property DONOTEMAIL As InArgument(Of Boolean?)
        
        Public Property INFOSOURCECODEID As InArgument(Of Guid?)
        
        Public Property INFOSOURCECOMMENTS As InArgument(Of String)
        
        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Guid?)
        
        ''' <summary>
        ''' ORIGINCODE is a non-nullable enum, so once bound it always writes one of the
        ''' EmailAddressAddFormData.ORIGINCODEVALUES members.
        ''' </summary>
        Public Property ORIGINCODE As InArgument(Of EmailAddressAddFormData.ORIGINCODEVALUES)
        
        Public Property STARTDATE As InArgument(Of Date?)

        ''' <summary>
        ''' Checks Expression rather than the value so that unbound and null are told apart: binding
        ''' DONOTEMAIL to Nothing sets fd.DONOTEMAIL to Nothing, but leaving it unbound keeps
        ''' whatever fd already held. Each value is read with Get from the current context.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As EmailAddressAddFormData)
            If (EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
            If (EMAILADDRESS.Expression IsNot Nothing) Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
            If ([PRIMARY].Expression IsNot Nothing) Then fd.PRIMARY = [PRIMARY].Get(context)
            If (UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
            If (UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression IsNot Nothing) Then fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
            If (DONOTEMAIL.Expression IsNot Nothing) Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
            If (INFOSOURCECODEID.Expression IsNot Nothing) Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
            If (INFOSOURCECOMMENTS.Expression IsNot Nothing) Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
            If (CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing) Then fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
            If (ORIGINCODE.Expression IsNot Nothing) Then fd.ORIGINCODE = ORIGINCODE.Get(context)
            If (STARTDATE.Expression IsNot Nothing) Then fd.STARTDATE = STARTDATE.Get(context)
        
        End Sub

        ''' <summary>
        ''' Passes contextRecordId, the constituent the address is added to, straight to the
        ''' client's LoadData; the context argument is not used here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As EmailAddressAddFormData

            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.EmailAddressAddForm.LoadData(provider, contextRecordId)

        End Function


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Email Address Add Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to add email addresses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Email Address"
            End Get
        End Property

        ''' <summary>
        ''' Declares Constituent as the context record, which matches ExecuteDataFormLoad forwarding
        ''' contextRecordId to LoadData.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                Return "Constituent"
            End Get
        End Property
    End Class
End Namespace
