Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

<GeneratedCode("BBMetalWeb","2010.7.1.0")>  _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationRecordToIndividualRelationshipEditDataForm")>  _
<Designer(GetType(EditFormDesigner))>  _
Public NotInheritable Class OrganizationRecordToIndividualRelationshipEditDataForm
    Inherits EditForm(of OrganizationRecordToIndividualRelationshipEditDataFormData)
    
    Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of Nullable(Of Date))
    Public Property RELATIONSHIPENDDATE As InArgument(Of Nullable(Of Date))
    Public Property ISCONTACT As InArgument(Of Nullable(Of Boolean))
    Public Property ISPRIMARYCONTACT As InArgument(Of Nullable(Of Boolean))
    Public Property CONTACTTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property POSITION As InArgument(Of String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of Nullable(Of Boolean))
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
    Public Property RELATIONADDRESSID As InArgument(Of Nullable(Of Guid))
    Public Property ADDADDRESS As InArgument(Of Nullable(Of Boolean))
    Public Property EDITADDRESS As InArgument(Of Nullable(Of Boolean))
    Public Property ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of Nullable(Of Guid))
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))
    Public Property CART As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property PRIMARY As InArgument(Of Nullable(Of Boolean))
    Public Property DONOTMAIL As InArgument(Of Nullable(Of Boolean))
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Nullable(Of Boolean))
    Public Property OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))
    Public Property COUNTYCODEID As InArgument(Of Nullable(Of Guid))
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property LOCALPRECINCTCODEID As InArgument(Of Nullable(Of Guid))
    Public Property INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
    Public Property REGIONCODEID As InArgument(Of Nullable(Of Guid))
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of Date))
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))
    Public Property UPDATECONTACTS As InArgument(Of Nullable(Of Boolean))
    Public Property DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))
    Public Property INFOSOURCECOMMENTS As InArgument(Of String)
    Public Property COMMENTS As InArgument(Of String)
    Public Property RELATIONPHONEID As InArgument(Of Nullable(Of Guid))
    Public Property ADDPHONE As InArgument(Of Nullable(Of Boolean))
    Public Property EDITPHONE As InArgument(Of Nullable(Of Boolean))
    Public Property PHONETYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property NUMBER As InArgument(Of String)
    Public Property PHONECOUNTRYID As InArgument(Of Nullable(Of Guid))
    Public Property PHONESTARTTIME As InArgument(Of HourMinute)
    Public Property PHONEENDTIME As InArgument(Of HourMinute)
    Public Property PHONESTARTDATE As InArgument(Of Nullable(Of Date))
    Public Property PHONEENDDATE As InArgument(Of Nullable(Of Date))
    Public Property PHONEPRIMARY As InArgument(Of Nullable(Of Boolean))
    Public Property DONOTCALL As InArgument(Of Nullable(Of Boolean))
    Public Property DONOTCALLREASONCODEID As InArgument(Of Nullable(Of Guid))
    Public Property PHONEISCONFIDENTIAL As InArgument(Of Nullable(Of Boolean))
    Public Property PHONEINFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
    Public Property RELATIONEMAILADDRESSID As InArgument(Of Nullable(Of Guid))
    Public Property ADDEMAILADDRESS As InArgument(Of Nullable(Of Boolean))
    Public Property EDITEMAILADDRESS As InArgument(Of Nullable(Of Boolean))
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property EMAILADDRESS As InArgument(Of String)
    Public Property EMAILADDRESSPRIMARY As InArgument(Of Nullable(Of Boolean))
    Public Property DONOTEMAIL As InArgument(Of Nullable(Of Boolean))
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)
    
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext,  ByVal fd As OrganizationRecordToIndividualRelationshipEditDataFormData)
        If (Not Me.RECIPROCALTYPECODEID.Expression Is Nothing) Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        If (Not Me.RELATIONSHIPTYPECODEID.Expression Is Nothing) Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        If (Not Me.RELATIONSHIPSTARTDATE.Expression Is Nothing) Then fd.RELATIONSHIPSTARTDATE = Me.RELATIONSHIPSTARTDATE.Get(context)
        If (Not Me.RELATIONSHIPENDDATE.Expression Is Nothing) Then fd.RELATIONSHIPENDDATE = Me.RELATIONSHIPENDDATE.Get(context)
        If (Not Me.ISCONTACT.Expression Is Nothing) Then fd.ISCONTACT = Me.ISCONTACT.Get(context)
        If (Not Me.ISPRIMARYCONTACT.Expression Is Nothing) Then fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
        If (Not Me.CONTACTTYPECODEID.Expression Is Nothing) Then fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
        If (Not Me.POSITION.Expression Is Nothing) Then fd.POSITION = Me.POSITION.Get(context)
        If (Not Me.ISPRIMARYBUSINESS.Expression Is Nothing) Then fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
        If (Not Me.ISMATCHINGGIFTRELATIONSHIP.Expression Is Nothing) Then fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
        If (Not Me.RELATIONADDRESSID.Expression Is Nothing) Then fd.RELATIONADDRESSID = Me.RELATIONADDRESSID.Get(context)
        If (Not Me.ADDADDRESS.Expression Is Nothing) Then fd.ADDADDRESS = Me.ADDADDRESS.Get(context)
        If (Not Me.EDITADDRESS.Expression Is Nothing) Then fd.EDITADDRESS = Me.EDITADDRESS.Get(context)
        If (Not Me.ADDRESSTYPECODEID.Expression Is Nothing) Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
        If (Not Me.ADDRESSBLOCK.Expression Is Nothing) Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
        If (Not Me.CITY.Expression Is Nothing) Then fd.CITY = Me.CITY.Get(context)
        If (Not Me.STATEID.Expression Is Nothing) Then fd.STATEID = Me.STATEID.Get(context)
        If (Not Me.POSTCODE.Expression Is Nothing) Then fd.POSTCODE = Me.POSTCODE.Get(context)
        If (Not Me.COUNTRYID.Expression Is Nothing) Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
        If (Not Me.CART.Expression Is Nothing) Then fd.CART = Me.CART.Get(context)
        If (Not Me.DPC.Expression Is Nothing) Then fd.DPC = Me.DPC.Get(context)
        If (Not Me.LOT.Expression Is Nothing) Then fd.LOT = Me.LOT.Get(context)
        If (Not Me.STARTDATE.Expression Is Nothing) Then fd.STARTDATE = Me.STARTDATE.Get(context)
        If (Not Me.ENDDATE.Expression Is Nothing) Then fd.ENDDATE = Me.ENDDATE.Get(context)
        If (Not Me.PRIMARY.Expression Is Nothing) Then fd.PRIMARY = Me.PRIMARY.Get(context)
        If (Not Me.DONOTMAIL.Expression Is Nothing) Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
        If (Not Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression Is Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        If (Not Me.OMITFROMVALIDATION.Expression Is Nothing) Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
        If (Not Me.COUNTYCODEID.Expression Is Nothing) Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
        If (Not Me.CONGRESSIONALDISTRICTCODEID.Expression Is Nothing) Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
        If (Not Me.STATEHOUSEDISTRICTCODEID.Expression Is Nothing) Then fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
        If (Not Me.STATESENATEDISTRICTCODEID.Expression Is Nothing) Then fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
        If (Not Me.LOCALPRECINCTCODEID.Expression Is Nothing) Then fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
        If (Not Me.INFOSOURCECODEID.Expression Is Nothing) Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
        If (Not Me.REGIONCODEID.Expression Is Nothing) Then fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
        If (Not Me.LASTVALIDATIONATTEMPTDATE.Expression Is Nothing) Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
        If (Not Me.VALIDATIONMESSAGE.Expression Is Nothing) Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
        If (Not Me.CERTIFICATIONDATA.Expression Is Nothing) Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
        If (Not Me.UPDATECONTACTS.Expression Is Nothing) Then fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
        If (Not Me.DONOTMAILREASONCODEID.Expression Is Nothing) Then fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
        If (Not Me.INFOSOURCECOMMENTS.Expression Is Nothing) Then fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
        If (Not Me.COMMENTS.Expression Is Nothing) Then fd.COMMENTS = Me.COMMENTS.Get(context)
        If (Not Me.RELATIONPHONEID.Expression Is Nothing) Then fd.RELATIONPHONEID = Me.RELATIONPHONEID.Get(context)
        If (Not Me.ADDPHONE.Expression Is Nothing) Then fd.ADDPHONE = Me.ADDPHONE.Get(context)
        If (Not Me.EDITPHONE.Expression Is Nothing) Then fd.EDITPHONE = Me.EDITPHONE.Get(context)
        If (Not Me.PHONETYPECODEID.Expression Is Nothing) Then fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
        If (Not Me.NUMBER.Expression Is Nothing) Then fd.NUMBER = Me.NUMBER.Get(context)
        If (Not Me.PHONECOUNTRYID.Expression Is Nothing) Then fd.PHONECOUNTRYID = Me.PHONECOUNTRYID.Get(context)
        If (Not Me.PHONESTARTTIME.Expression Is Nothing) Then fd.PHONESTARTTIME = Me.PHONESTARTTIME.Get(context)
        If (Not Me.PHONEENDTIME.Expression Is Nothing) Then fd.PHONEENDTIME = Me.PHONEENDTIME.Get(context)
        If (Not Me.PHONESTARTDATE.Expression Is Nothing) Then fd.PHONESTARTDATE = Me.PHONESTARTDATE.Get(context)
        If (Not Me.PHONEENDDATE.Expression Is Nothing) Then fd.PHONEENDDATE = Me.PHONEENDDATE.Get(context)
        If (Not Me.PHONEPRIMARY.Expression Is Nothing) Then fd.PHONEPRIMARY = Me.PHONEPRIMARY.Get(context)
        If (Not Me.DONOTCALL.Expression Is Nothing) Then fd.DONOTCALL = Me.DONOTCALL.Get(context)
        If (Not Me.DONOTCALLREASONCODEID.Expression Is Nothing) Then fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
        If (Not Me.PHONEISCONFIDENTIAL.Expression Is Nothing) Then fd.PHONEISCONFIDENTIAL = Me.PHONEISCONFIDENTIAL.Get(context)
        If (Not Me.PHONEINFOSOURCECODEID.Expression Is Nothing) Then fd.PHONEINFOSOURCECODEID = Me.PHONEINFOSOURCECODEID.Get(context)
        If (Not Me.PHONEINFOSOURCECOMMENTS.Expression Is Nothing) Then fd.PHONEINFOSOURCECOMMENTS = Me.PHONEINFOSOURCECOMMENTS.Get(context)
        If (Not Me.RELATIONEMAILADDRESSID.Expression Is Nothing) Then fd.RELATIONEMAILADDRESSID = Me.RELATIONEMAILADDRESSID.Get(context)
        If (Not Me.ADDEMAILADDRESS.Expression Is Nothing) Then fd.ADDEMAILADDRESS = Me.ADDEMAILADDRESS.Get(context)
        If (Not Me.EDITEMAILADDRESS.Expression Is Nothing) Then fd.EDITEMAILADDRESS = Me.EDITEMAILADDRESS.Get(context)
        If (Not Me.EMAILADDRESSTYPECODEID.Expression Is Nothing) Then fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
        If (Not Me.EMAILADDRESS.Expression Is Nothing) Then fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
        If (Not Me.EMAILADDRESSPRIMARY.Expression Is Nothing) Then fd.EMAILADDRESSPRIMARY = Me.EMAILADDRESSPRIMARY.Get(context)
        If (Not Me.DONOTEMAIL.Expression Is Nothing) Then fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
        If (Not Me.EMAILADDRESSINFOSOURCECODEID.Expression Is Nothing) Then fd.EMAILADDRESSINFOSOURCECODEID = Me.EMAILADDRESSINFOSOURCECODEID.Get(context)
        If (Not Me.EMAILADDRESSINFOSOURCECOMMENTS.Expression Is Nothing) Then fd.EMAILADDRESSINFOSOURCECOMMENTS = Me.EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
    End Sub
    
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext,  ByVal provider As DorveTecWebServiceProvider,  ByVal recordId As String) As OrganizationRecordToIndividualRelationshipEditDataFormData
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.OrganizationRecordToIndividualRelationshipEditDataForm.LoadData(provider, recordId)
    End Function
    
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Organization Record To Individual Relationship Edit Data Form"
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This form is used to edit an organization relationship to an individual/faculty."
        End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Relationship"
        End Get
    End Property
End Class
End Namespace
